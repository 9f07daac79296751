<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpenFileForm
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
        Me.Btn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Btn
        '
        Me.Btn.Location = New System.Drawing.Point(141, 12)
        Me.Btn.Name = "Btn"
        Me.Btn.Size = New System.Drawing.Size(99, 23)
        Me.Btn.TabIndex = 0
        Me.Btn.Text = "Chọn File  ..."
        Me.Btn.UseVisualStyleBackColor = True
        '
        'OpenFileForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 100)
        Me.Controls.Add(Me.Btn)
        Me.Name = "OpenFileForm"
        Me.Text = "Open Dialog File"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn As System.Windows.Forms.Button

End Class
