<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FontInfo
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
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.btnFont = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(5, 41)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(325, 171)
        Me.TextBox1.TabIndex = 0
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(5, 12)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(115, 23)
        Me.btnFont.TabIndex = 1
        Me.btnFont.Text = "Thông tin Font ..."
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'FontInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 215)
        Me.Controls.Add(Me.btnFont)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "FontInfo"
        Me.Text = "Font Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnFont As System.Windows.Forms.Button

End Class
