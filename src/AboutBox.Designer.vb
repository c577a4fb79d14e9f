<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
    Inherits BaseForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.製品名Label = New System.Windows.Forms.Label
        Me.バージョンLabel = New System.Windows.Forms.Label
        Me.OKButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        '製品名Label
        '
        Me.製品名Label.AutoSize = True
        Me.製品名Label.Location = New System.Drawing.Point(12, 15)
        Me.製品名Label.Name = "製品名Label"
        Me.製品名Label.Size = New System.Drawing.Size(56, 16)
        Me.製品名Label.TabIndex = 0
        Me.製品名Label.Text = "製品名"
        '
        'バージョンLabel
        '
        Me.バージョンLabel.AutoSize = True
        Me.バージョンLabel.Location = New System.Drawing.Point(12, 45)
        Me.バージョンLabel.Name = "バージョンLabel"
        Me.バージョンLabel.Size = New System.Drawing.Size(80, 16)
        Me.バージョンLabel.TabIndex = 1
        Me.バージョンLabel.Text = "バージョン"
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Location = New System.Drawing.Point(232, 85)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(88, 27)
        Me.OKButton.TabIndex = 2
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'AboutBox
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(332, 124)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.バージョンLabel)
        Me.Controls.Add(Me.製品名Label)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 製品名Label As System.Windows.Forms.Label
    Friend WithEvents バージョンLabel As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button

End Class
