<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class series
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.sadd = New System.Windows.Forms.Button
        Me.spr = New System.Windows.Forms.Button
        Me.I = New System.Windows.Forms.Button
        Me.Setlv = New System.Windows.Forms.CheckBox
        Me.Sethv = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'sadd
        '
        Me.sadd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sadd.ForeColor = System.Drawing.Color.Blue
        Me.sadd.Location = New System.Drawing.Point(13, 27)
        Me.sadd.Margin = New System.Windows.Forms.Padding(4)
        Me.sadd.Name = "sadd"
        Me.sadd.Size = New System.Drawing.Size(60, 31)
        Me.sadd.TabIndex = 0
        Me.sadd.Text = "SΣ"
        Me.sadd.UseVisualStyleBackColor = True
        '
        'spr
        '
        Me.spr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spr.ForeColor = System.Drawing.Color.Blue
        Me.spr.Location = New System.Drawing.Point(81, 27)
        Me.spr.Margin = New System.Windows.Forms.Padding(4)
        Me.spr.Name = "spr"
        Me.spr.Size = New System.Drawing.Size(60, 31)
        Me.spr.TabIndex = 1
        Me.spr.Text = "SП"
        Me.spr.UseVisualStyleBackColor = True
        '
        'I
        '
        Me.I.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.I.Location = New System.Drawing.Point(148, 27)
        Me.I.Name = "I"
        Me.I.Size = New System.Drawing.Size(44, 30)
        Me.I.TabIndex = 30
        Me.I.TabStop = False
        Me.I.Text = "I"
        Me.I.UseVisualStyleBackColor = True
        '
        'Setlv
        '
        Me.Setlv.AutoSize = True
        Me.Setlv.Location = New System.Drawing.Point(15, 5)
        Me.Setlv.Name = "Setlv"
        Me.Setlv.Size = New System.Drawing.Size(76, 21)
        Me.Setlv.TabIndex = 31
        Me.Setlv.Text = "SetLow"
        Me.Setlv.UseVisualStyleBackColor = True
        '
        'Sethv
        '
        Me.Sethv.AutoSize = True
        Me.Sethv.Location = New System.Drawing.Point(97, 5)
        Me.Sethv.Name = "Sethv"
        Me.Sethv.Size = New System.Drawing.Size(80, 21)
        Me.Sethv.TabIndex = 32
        Me.Sethv.Text = "SetHigh"
        Me.Sethv.UseVisualStyleBackColor = True
        '
        'series
        '
        Me.AccessibleDescription = ""
        Me.AccessibleName = ""
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(198, 78)
        Me.ControlBox = False
        Me.Controls.Add(Me.Sethv)
        Me.Controls.Add(Me.Setlv)
        Me.Controls.Add(Me.I)
        Me.Controls.Add(Me.spr)
        Me.Controls.Add(Me.sadd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumSize = New System.Drawing.Size(200, 80)
        Me.MinimumSize = New System.Drawing.Size(200, 80)
        Me.Name = "series"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents sadd As System.Windows.Forms.Button
    Friend WithEvents spr As System.Windows.Forms.Button
    Friend WithEvents I As System.Windows.Forms.Button
    Friend WithEvents Setlv As System.Windows.Forms.CheckBox
    Friend WithEvents Sethv As System.Windows.Forms.CheckBox
End Class
