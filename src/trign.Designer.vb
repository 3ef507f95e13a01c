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
        'trign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(198, 78)
        Me.ControlBox = False
        Me.Controls.Add(Me.inv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "trign"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents inv As System.Windows.Forms.CheckBox
End Class
