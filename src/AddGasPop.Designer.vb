Partial Class AddGasPop
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbMW As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbK As System.Windows.Forms.TextBox
    Friend WithEvents pbAGOK As System.Windows.Forms.Button
    Friend WithEvents pbAGCancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbMW = New System.Windows.Forms.TextBox
        Me.tbK = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.pbAGOK = New System.Windows.Forms.Button
        Me.pbAGCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'tbMW
        '
        Me.tbMW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMW.Location = New System.Drawing.Point(192, 32)
        Me.tbMW.Name = "tbMW"
        Me.tbMW.Size = New System.Drawing.Size(64, 22)
        Me.tbMW.TabIndex = 0
        Me.tbMW.Text = ""
        '
        'tbK
        '
        Me.tbK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbK.Location = New System.Drawing.Point(192, 72)
        Me.tbK.Name = "tbK"
        Me.tbK.Size = New System.Drawing.Size(64, 22)
        Me.tbK.TabIndex = 0
        Me.tbK.Text = ""
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(152, 32)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "Enter Molecular Weight:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 32)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Enter the ratio of Specific Heats:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbAGOK
        '
        Me.pbAGOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbAGOK.Location = New System.Drawing.Point(24, 136)
        Me.pbAGOK.Name = "pbAGOK"
        Me.pbAGOK.Size = New System.Drawing.Size(112, 40)
        Me.pbAGOK.TabIndex = 56
        Me.pbAGOK.Text = "Okay"
        '
        'pbAGCancel
        '
        Me.pbAGCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbAGCancel.Location = New System.Drawing.Point(168, 136)
        Me.pbAGCancel.Name = "pbAGCancel"
        Me.pbAGCancel.Size = New System.Drawing.Size(112, 40)
        Me.pbAGCancel.TabIndex = 56
        Me.pbAGCancel.Text = "Cancel"
        '
        'AddGasPop
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(304, 206)
        Me.Controls.Add(Me.pbAGOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.tbMW)
        Me.Controls.Add(Me.tbK)
        Me.Controls.Add(Me.pbAGCancel)
        Me.Name = "AddGasPop"
        Me.Text = "Add A Gas"
        Me.ResumeLayout(False)

    End Sub

End Class
