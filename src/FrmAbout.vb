Public Class FrmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'The program's name and version come from its assembly.
        Dim info As New ApplicationServices.AssemblyInfo(Me.GetType().Assembly)
        Me.lbAboutName.Text = info.Title & " Version " & info.Version.ToString()
    End Sub

    Private Sub pbAboutOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAboutOK.Click
        Me.Close()
    End Sub
End Class
