<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGLHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents pbGLHClose As System.Windows.Forms.Button
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.pbGLHClose = New System.Windows.Forms.Button
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(8, 8)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.Size = New System.Drawing.Size(288, 152)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = "Directions:" & Global.Microsoft.VisualBasic.ChrW(10) & "1.  Select gas.  " & Global.Microsoft.VisualBasic.ChrW(10) & "2.  Select unit" & _
            "s." & Global.Microsoft.VisualBasic.ChrW(10) & "3.  Select variable for which to solve." & Global.Microsoft.VisualBasic.ChrW(10) & "4.  Enter in" & _
            " numeric data." & Global.Microsoft.VisualBasic.ChrW(10) & "6.  Click Calculate." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Changing any " & _
            "parameters will require the solution to be recalculated."
        '
        'pbGLHClose
        '
        Me.pbGLHClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbGLHClose.Location = New System.Drawing.Point(96, 288)
        Me.pbGLHClose.Name = "pbGLHClose"
        Me.pbGLHClose.Size = New System.Drawing.Size(120, 48)
        Me.pbGLHClose.TabIndex = 52
        Me.pbGLHClose.Text = "Close"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(8, 192)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox2.Size = New System.Drawing.Size(288, 80)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = "Warning!!  Gas flow calculations may be subject to significant error when the gas" & _
            " temperature is near or below the critical temperature and the supply pressure i" & _
            "s near the critical pressure."
        '
        'frmGLHelp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(304, 350)
        Me.Controls.Add(Me.pbGLHClose)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.RichTextBox2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGLHelp"
        Me.ShowInTaskbar = False
        Me.Text = "Gas Lohms Help"
        Me.ResumeLayout(False)

    End Sub

End Class
