Public Class frmLLHelp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' A ShowDialog caller must dispose this form after it closes.
    ''' </summary>
    Private Sub pbLLHClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLLHClose.Click
        Me.Close()
    End Sub

End Class
