Public Class frmGLHelp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Handler keeps the liquid help name; it only closes this dialog.
    ''' </summary>
    Private Sub pbLLHClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLLHClose.Click
        Me.Close()
    End Sub

End Class
