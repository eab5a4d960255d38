<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LookUp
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
        Me.lUp = New System.Windows.Forms.WebBrowser
        Me.l1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lUp
        '
        Me.lUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lUp.Location = New System.Drawing.Point(0, 0)
        Me.lUp.MinimumSize = New System.Drawing.Size(20, 20)
        Me.lUp.Name = "lUp"
        Me.lUp.Size = New System.Drawing.Size(292, 266)
        Me.lUp.TabIndex = 0
        '
        'l1
        '
        Me.l1.AutoSize = True
        Me.l1.Location = New System.Drawing.Point(0, 0)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(0, 13)
        Me.l1.TabIndex = 1
        Me.l1.Visible = False
        '
        'LookUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.l1)
        Me.Controls.Add(Me.lUp)
        Me.Name = "LookUp"
        Me.Text = "Look Up"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lUp As System.Windows.Forms.WebBrowser
    Friend WithEvents l1 As System.Windows.Forms.Label
End Class
