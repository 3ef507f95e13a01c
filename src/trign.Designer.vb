<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class trign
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
        Me.inv = New System.Windows.Forms.CheckBox()
        Me.sinbut = New System.Windows.Forms.Button()
        Me.cosbut = New System.Windows.Forms.Button()
        Me.tanbut = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'inv
        '
        Me.inv.AutoSize = True
        Me.inv.Location = New System.Drawing.Point(15, 5)
        Me.inv.Name = "inv"
        Me.inv.Size = New System.Drawing.Size(48, 21)
        Me.inv.TabIndex = 0
        Me.inv.Text = "inv"
        Me.inv.UseVisualStyleBackColor = True
        '
        'sinbut
        '
        Me.sinbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sinbut.ForeColor = System.Drawing.Color.Blue
        Me.sinbut.Location = New System.Drawing.Point(13, 27)
        Me.sinbut.Margin = New System.Windows.Forms.Padding(4)
        Me.sinbut.Name = "sinbut"
        Me.sinbut.Size = New System.Drawing.Size(56, 31)
        Me.sinbut.TabIndex = 1
        Me.sinbut.Text = "sin"
        Me.sinbut.UseVisualStyleBackColor = True
        '
        'cosbut
        '
        Me.cosbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cosbut.ForeColor = System.Drawing.Color.Blue
        Me.cosbut.Location = New System.Drawing.Point(73, 27)
        Me.cosbut.Margin = New System.Windows.Forms.Padding(4)
        Me.cosbut.Name = "cosbut"
        Me.cosbut.Size = New System.Drawing.Size(56, 31)
        Me.cosbut.TabIndex = 2
        Me.cosbut.Text = "cos"
        Me.cosbut.UseVisualStyleBackColor = True
        '
        'tanbut
        '
        Me.tanbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tanbut.ForeColor = System.Drawing.Color.Blue
        Me.tanbut.Location = New System.Drawing.Point(133, 27)
        Me.tanbut.Margin = New System.Windows.Forms.Padding(4)
        Me.tanbut.Name = "tanbut"
        Me.tanbut.Size = New System.Drawing.Size(56, 31)
        Me.tanbut.TabIndex = 3
        Me.tanbut.Text = "tan"
        Me.tanbut.UseVisualStyleBackColor = True
        '
        'trign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(198, 78)
        Me.ControlBox = False
        Me.Controls.Add(Me.tanbut)
        Me.Controls.Add(Me.cosbut)
        Me.Controls.Add(Me.sinbut)
        Me.Controls.Add(Me.inv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "trign"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents inv As System.Windows.Forms.CheckBox
    Friend WithEvents sinbut As System.Windows.Forms.Button
    Friend WithEvents cosbut As System.Windows.Forms.Button
    Friend WithEvents tanbut As System.Windows.Forms.Button
End Class
