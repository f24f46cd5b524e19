Public Class FRMIntro
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Close disposes this form unless it was opened with ShowDialog.
    ''' </summary>
    Private Sub pbIntroOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbIntroOK.Click
        Me.Close()
    End Sub
End Class
