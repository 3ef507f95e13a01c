<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calculator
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PolarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Angle = New System.Windows.Forms.ComboBox()
        Me.expression = New System.Windows.Forms.TextBox()
        Me.L = New System.Windows.Forms.Button()
        Me.eqls = New System.Windows.Forms.Button()
        Me.value = New System.Windows.Forms.TextBox()
        Me.comment = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PolarToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(440, 28)
        Me.MenuStrip1.TabIndex = 0
        '
        'PolarToolStripMenuItem
        '
        Me.PolarToolStripMenuItem.CheckOnClick = True
        Me.PolarToolStripMenuItem.Name = "PolarToolStripMenuItem"
        Me.PolarToolStripMenuItem.Size = New System.Drawing.Size(56, 24)
        Me.PolarToolStripMenuItem.Text = "Polar"
        '
        'Angle
        '
        Me.Angle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Angle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Angle.Items.AddRange(New Object() {"radian", "degree", "grade"})
        Me.Angle.Location = New System.Drawing.Point(16, 40)
        Me.Angle.Name = "Angle"
        Me.Angle.Size = New System.Drawing.Size(121, 26)
        Me.Angle.TabIndex = 1
        '
        'expression
        '
        Me.expression.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.expression.Location = New System.Drawing.Point(16, 80)
        Me.expression.Name = "expression"
        Me.expression.Size = New System.Drawing.Size(408, 30)
        Me.expression.TabIndex = 2
        '
        'L
        '
        Me.L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L.ForeColor = System.Drawing.Color.Blue
        Me.L.Location = New System.Drawing.Point(16, 122)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(45, 34)
        Me.L.TabIndex = 3
        Me.L.Text = "∠"
        Me.L.UseVisualStyleBackColor = True
        '
        'eqls
        '
        Me.eqls.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eqls.Location = New System.Drawing.Point(379, 122)
        Me.eqls.Name = "eqls"
        Me.eqls.Size = New System.Drawing.Size(45, 34)
        Me.eqls.TabIndex = 4
        Me.eqls.Text = "="
        Me.eqls.UseVisualStyleBackColor = True
        '
        'value
        '
        Me.value.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.value.Location = New System.Drawing.Point(16, 168)
        Me.value.Name = "value"
        Me.value.ReadOnly = True
        Me.value.Size = New System.Drawing.Size(408, 30)
        Me.value.TabIndex = 5
        Me.value.TabStop = False
        '
        'comment
        '
        Me.comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comment.Location = New System.Drawing.Point(16, 210)
        Me.comment.Name = "comment"
        Me.comment.Size = New System.Drawing.Size(408, 60)
        Me.comment.TabIndex = 6
        '
        'calculator
        '
        Me.AcceptButton = Me.eqls
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 330)
        Me.Controls.Add(Me.comment)
        Me.Controls.Add(Me.value)
        Me.Controls.Add(Me.eqls)
        Me.Controls.Add(Me.L)
        Me.Controls.Add(Me.expression)
        Me.Controls.Add(Me.Angle)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "calculator"
        Me.Text = "Einstein Scientific Calculator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PolarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Angle As System.Windows.Forms.ComboBox
    Friend WithEvents expression As System.Windows.Forms.TextBox
    Friend WithEvents L As System.Windows.Forms.Button
    Friend WithEvents eqls As System.Windows.Forms.Button
    Friend WithEvents value As System.Windows.Forms.TextBox
    Friend WithEvents comment As System.Windows.Forms.Label
End Class
