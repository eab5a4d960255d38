<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SPQUIZ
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.score = New System.Windows.Forms.Label
        Me.stat = New System.Windows.Forms.Label
        Me.rightword = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(24, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(126, 35)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Pronounce Word"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(24, 89)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(246, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(34, 135)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 34)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Check"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'score
        '
        Me.score.AutoSize = True
        Me.score.Location = New System.Drawing.Point(36, 211)
        Me.score.Name = "score"
        Me.score.Size = New System.Drawing.Size(13, 13)
        Me.score.TabIndex = 3
        Me.score.Text = "0"
        '
        'stat
        '
        Me.stat.AutoSize = True
        Me.stat.Location = New System.Drawing.Point(36, 186)
        Me.stat.Name = "stat"
        Me.stat.Size = New System.Drawing.Size(0, 13)
        Me.stat.TabIndex = 4
        '
        'rightword
        '
        Me.rightword.AutoSize = True
        Me.rightword.Location = New System.Drawing.Point(58, 243)
        Me.rightword.Name = "rightword"
        Me.rightword.Size = New System.Drawing.Size(0, 13)
        Me.rightword.TabIndex = 5
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(156, 27)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(114, 35)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Repeat Word"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'SPQUIZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.rightword)
        Me.Controls.Add(Me.stat)
        Me.Controls.Add(Me.score)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "SPQUIZ"
        Me.Text = "Spelling Test"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents score As System.Windows.Forms.Label
    Friend WithEvents stat As System.Windows.Forms.Label
    Friend WithEvents rightword As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
