<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLLHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pbLLHClose As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.pbLLHClose = New System.Windows.Forms.Button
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
        Me.RichTextBox1.Size = New System.Drawing.Size(360, 240)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = "Directions:" & Global.Microsoft.VisualBasic.ChrW(10) & "1.  Select liquid.  " & _
            Global.Microsoft.VisualBasic.ChrW(10) & "2.  Select units." & Global.Microsoft.VisualBasic.ChrW(10) & "3.  If th" & _
            "e software should determine the Viscosity Correction Factor, select calculate.  O" & _
            "therwise, enter it in manually. *" & Global.Microsoft.VisualBasic.ChrW(10) & "" & _
            "4.  Select the variable for which to solve." & Global.Microsoft.VisualBasic.ChrW(10) & "5.  Enter in numeric " & _
            "data." & Global.Microsoft.VisualBasic.ChrW(10) & "6.  Click Calculate." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "" & _
            "Changing any parameters will require the solution to be recalculated." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "*Use" & _
            " the calculated value unless it varies from The Hydraulic Handbook v10.3, pg M-1" & _
            "3."
        '
        'pbLLHClose
        '
        Me.pbLLHClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbLLHClose.Location = New System.Drawing.Point(128, 256)
        Me.pbLLHClose.Name = "pbLLHClose"
        Me.pbLLHClose.Size = New System.Drawing.Size(120, 48)
        Me.pbLLHClose.TabIndex = 52
        Me.pbLLHClose.Text = "Close"
        '
        'frmLLHelp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 310)
        Me.Controls.Add(Me.pbLLHClose)
        Me.Controls.Add(Me.RichTextBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLLHelp"
        Me.ShowInTaskbar = False
        Me.Text = "Liquid Lohms Help"
        Me.ResumeLayout(False)

    End Sub

End Class
