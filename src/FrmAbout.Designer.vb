<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lbAboutName As System.Windows.Forms.Label
    Friend WithEvents lbAboutCompany As System.Windows.Forms.Label
    Friend WithEvents pbAboutOK As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbAboutName = New System.Windows.Forms.Label
        Me.lbAboutCompany = New System.Windows.Forms.Label
        Me.pbAboutOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbAboutName
        '
        Me.lbAboutName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAboutName.Location = New System.Drawing.Point(24, 24)
        Me.lbAboutName.Name = "lbAboutName"
        Me.lbAboutName.Size = New System.Drawing.Size(272, 24)
        Me.lbAboutName.TabIndex = 0
        Me.lbAboutName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAboutCompany
        '
        Me.lbAboutCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAboutCompany.Location = New System.Drawing.Point(24, 56)
        Me.lbAboutCompany.Name = "lbAboutCompany"
        Me.lbAboutCompany.Size = New System.Drawing.Size(272, 24)
        Me.lbAboutCompany.TabIndex = 1
        Me.lbAboutCompany.Text = "Sample Fluidics Inc."
        Me.lbAboutCompany.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbAboutOK
        '
        Me.pbAboutOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbAboutOK.Location = New System.Drawing.Point(116, 96)
        Me.pbAboutOK.Name = "pbAboutOK"
        Me.pbAboutOK.Size = New System.Drawing.Size(88, 48)
        Me.pbAboutOK.TabIndex = 2
        Me.pbAboutOK.Text = "OK"
        '
        'FrmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(320, 160)
        Me.Controls.Add(Me.pbAboutOK)
        Me.Controls.Add(Me.lbAboutCompany)
        Me.Controls.Add(Me.lbAboutName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub

End Class
