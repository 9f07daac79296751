<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UseFont
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnFont = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(240, 12)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(95, 23)
        Me.btnFont.TabIndex = 3
        Me.btnFont.Text = "Đổi  Font ..."
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(212, 238)
        Me.TextBox1.TabIndex = 2
        '
        'UseFont
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 264)
        Me.Controls.Add(Me.btnFont)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "UseFont"
        Me.Text = "UseFont"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
