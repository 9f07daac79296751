<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFileWatcher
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
        Me.btnTracing = New System.Windows.Forms.Button
        Me.tnStop = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(381, 215)
        Me.TextBox1.TabIndex = 0
        '
        'btnTracing
        '
        Me.btnTracing.Location = New System.Drawing.Point(213, 231)
        Me.btnTracing.Name = "btnTracing"
        Me.btnTracing.Size = New System.Drawing.Size(75, 23)
        Me.btnTracing.TabIndex = 1
        Me.btnTracing.Text = "Theo dõi"
        Me.btnTracing.UseVisualStyleBackColor = True
        '
        'tnStop
        '
        Me.tnStop.Location = New System.Drawing.Point(294, 231)
        Me.tnStop.Name = "tnStop"
        Me.tnStop.Size = New System.Drawing.Size(75, 23)
        Me.tnStop.TabIndex = 2
        Me.tnStop.Text = "Ngưng"
        Me.tnStop.UseVisualStyleBackColor = True
        '
        'FormFileWatcher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(381, 266)
        Me.Controls.Add(Me.tnStop)
        Me.Controls.Add(Me.btnTracing)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "FormFileWatcher"
        Me.Text = "File Wacher"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnTracing As System.Windows.Forms.Button
    Friend WithEvents tnStop As System.Windows.Forms.Button

End Class
