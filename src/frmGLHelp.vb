Public Class frmGLHelp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub pbGLHClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGLHClose.Click
        Me.Close()
    End Sub

End Class
