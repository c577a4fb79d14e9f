<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits BaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.取込元決定Button = New System.Windows.Forms.Button
        Me.取込元フォルダ参照Button = New System.Windows.Forms.Button
        Me.取込元フォルダTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.取込先フォルダTextBox = New System.Windows.Forms.TextBox
        Me.取込先決定Button = New System.Windows.Forms.Button
        Me.取込先参照Button = New System.Windows.Forms.Button
        Me.取込開始Button = New System.Windows.Forms.Button
        Me.設定クリアButton = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.取込元ListView = New System.Windows.Forms.ListView
        Me.名前ColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.撮影日ColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.取込先TreeView = New System.Windows.Forms.TreeView
        Me.取込元ファイル削除CheckBox = New System.Windows.Forms.CheckBox
        Me.同名ファイル上書きCheckBox = New System.Windows.Forms.CheckBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.取込元Panel = New System.Windows.Forms.Panel
        Me.取込先Panel = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.取込元Panel.SuspendLayout()
        Me.取込先Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.取込元決定Button)
        Me.GroupBox1.Controls.Add(Me.取込元フォルダ参照Button)
        Me.GroupBox1.Controls.Add(Me.取込元フォルダTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(768, 63)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "取込元フォルダ選択"
        '
        '取込元決定Button
        '
        Me.取込元決定Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込元決定Button.Location = New System.Drawing.Point(622, 27)
        Me.取込元決定Button.Name = "取込元決定Button"
        Me.取込元決定Button.Size = New System.Drawing.Size(136, 23)
        Me.取込元決定Button.TabIndex = 2
        Me.取込元決定Button.Text = "決定"
        Me.取込元決定Button.UseVisualStyleBackColor = True
        '
        '取込元フォルダ参照Button
        '
        Me.取込元フォルダ参照Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込元フォルダ参照Button.Location = New System.Drawing.Point(554, 27)
        Me.取込元フォルダ参照Button.Name = "取込元フォルダ参照Button"
        Me.取込元フォルダ参照Button.Size = New System.Drawing.Size(62, 23)
        Me.取込元フォルダ参照Button.TabIndex = 1
        Me.取込元フォルダ参照Button.Text = "参照..."
        Me.取込元フォルダ参照Button.UseVisualStyleBackColor = True
        '
        '取込元フォルダTextBox
        '
        Me.取込元フォルダTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込元フォルダTextBox.Location = New System.Drawing.Point(10, 27)
        Me.取込元フォルダTextBox.Name = "取込元フォルダTextBox"
        Me.取込元フォルダTextBox.Size = New System.Drawing.Size(538, 23)
        Me.取込元フォルダTextBox.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.取込先フォルダTextBox)
        Me.GroupBox2.Controls.Add(Me.取込先決定Button)
        Me.GroupBox2.Controls.Add(Me.取込先参照Button)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 108)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(768, 63)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "取込先フォルダ選択"
        '
        '取込先フォルダTextBox
        '
        Me.取込先フォルダTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込先フォルダTextBox.Location = New System.Drawing.Point(10, 26)
        Me.取込先フォルダTextBox.Name = "取込先フォルダTextBox"
        Me.取込先フォルダTextBox.Size = New System.Drawing.Size(538, 23)
        Me.取込先フォルダTextBox.TabIndex = 0
        '
        '取込先決定Button
        '
        Me.取込先決定Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込先決定Button.Location = New System.Drawing.Point(622, 26)
        Me.取込先決定Button.Name = "取込先決定Button"
        Me.取込先決定Button.Size = New System.Drawing.Size(136, 23)
        Me.取込先決定Button.TabIndex = 2
        Me.取込先決定Button.Text = "決定"
        Me.取込先決定Button.UseVisualStyleBackColor = True
        '
        '取込先参照Button
        '
        Me.取込先参照Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込先参照Button.Location = New System.Drawing.Point(554, 26)
        Me.取込先参照Button.Name = "取込先参照Button"
        Me.取込先参照Button.Size = New System.Drawing.Size(62, 23)
        Me.取込先参照Button.TabIndex = 1
        Me.取込先参照Button.Text = "参照..."
        Me.取込先参照Button.UseVisualStyleBackColor = True
        '
        '取込開始Button
        '
        Me.取込開始Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込開始Button.Location = New System.Drawing.Point(614, 518)
        Me.取込開始Button.Name = "取込開始Button"
        Me.取込開始Button.Size = New System.Drawing.Size(166, 23)
        Me.取込開始Button.TabIndex = 4
        Me.取込開始Button.Text = "取込開始"
        Me.取込開始Button.UseVisualStyleBackColor = True
        '
        '設定クリアButton
        '
        Me.設定クリアButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.設定クリアButton.Location = New System.Drawing.Point(12, 518)
        Me.設定クリアButton.Name = "設定クリアButton"
        Me.設定クリアButton.Size = New System.Drawing.Size(166, 23)
        Me.設定クリアButton.TabIndex = 5
        Me.設定クリアButton.Text = "設定クリア"
        Me.設定クリアButton.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.終了ToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        '終了ToolStripMenuItem
        '
        Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
        Me.終了ToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.終了ToolStripMenuItem.Text = "終了(&X)"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報ToolStripMenuItem})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報(&A)..."
        '
        '取込元ListView
        '
        Me.取込元ListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込元ListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.名前ColumnHeader, Me.撮影日ColumnHeader})
        Me.取込元ListView.Location = New System.Drawing.Point(0, 28)
        Me.取込元ListView.Name = "取込元ListView"
        Me.取込元ListView.Size = New System.Drawing.Size(388, 304)
        Me.取込元ListView.TabIndex = 7
        Me.取込元ListView.UseCompatibleStateImageBehavior = False
        Me.取込元ListView.View = System.Windows.Forms.View.Details
        '
        '名前ColumnHeader
        '
        Me.名前ColumnHeader.Text = "名前"
        Me.名前ColumnHeader.Width = 186
        '
        '撮影日ColumnHeader
        '
        Me.撮影日ColumnHeader.Text = "撮影日"
        Me.撮影日ColumnHeader.Width = 172
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "取込元"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "取込先"
        '
        '取込先TreeView
        '
        Me.取込先TreeView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込先TreeView.Location = New System.Drawing.Point(0, 28)
        Me.取込先TreeView.Name = "取込先TreeView"
        Me.取込先TreeView.Size = New System.Drawing.Size(374, 304)
        Me.取込先TreeView.TabIndex = 10
        '
        '取込元ファイル削除CheckBox
        '
        Me.取込元ファイル削除CheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.取込元ファイル削除CheckBox.AutoSize = True
        Me.取込元ファイル削除CheckBox.Location = New System.Drawing.Point(200, 521)
        Me.取込元ファイル削除CheckBox.Name = "取込元ファイル削除CheckBox"
        Me.取込元ファイル削除CheckBox.Size = New System.Drawing.Size(203, 20)
        Me.取込元ファイル削除CheckBox.TabIndex = 11
        Me.取込元ファイル削除CheckBox.Text = "取込元のファイルを削除する"
        Me.取込元ファイル削除CheckBox.UseVisualStyleBackColor = True
        '
        '同名ファイル上書きCheckBox
        '
        Me.同名ファイル上書きCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.同名ファイル上書きCheckBox.AutoSize = True
        Me.同名ファイル上書きCheckBox.Location = New System.Drawing.Point(409, 521)
        Me.同名ファイル上書きCheckBox.Name = "同名ファイル上書きCheckBox"
        Me.同名ファイル上書きCheckBox.Size = New System.Drawing.Size(199, 20)
        Me.同名ファイル上書きCheckBox.TabIndex = 12
        Me.同名ファイル上書きCheckBox.Text = "同名のファイルを上書きする"
        Me.同名ファイル上書きCheckBox.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(570, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ToolStripProgressBar1.Step = 1
        '
        '取込元Panel
        '
        Me.取込元Panel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.取込元Panel.Controls.Add(Me.取込元ListView)
        Me.取込元Panel.Controls.Add(Me.Label1)
        Me.取込元Panel.Location = New System.Drawing.Point(0, 0)
        Me.取込元Panel.Name = "取込元Panel"
        Me.取込元Panel.Size = New System.Drawing.Size(391, 335)
        Me.取込元Panel.TabIndex = 14
        '
        '取込先Panel
        '
        Me.取込先Panel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.取込先Panel.Controls.Add(Me.Label2)
        Me.取込先Panel.Controls.Add(Me.取込先TreeView)
        Me.取込先Panel.Location = New System.Drawing.Point(394, 0)
        Me.取込先Panel.Name = "取込先Panel"
        Me.取込先Panel.Size = New System.Drawing.Size(374, 335)
        Me.取込先Panel.TabIndex = 15
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.取込元Panel)
        Me.Panel3.Controls.Add(Me.取込先Panel)
        Me.Panel3.Location = New System.Drawing.Point(12, 177)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(768, 335)
        Me.Panel3.TabIndex = 16
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.同名ファイル上書きCheckBox)
        Me.Controls.Add(Me.取込元ファイル削除CheckBox)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.設定クリアButton)
        Me.Controls.Add(Me.取込開始Button)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "kzデジカメ画像取込ツール.NET"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.取込元Panel.ResumeLayout(False)
        Me.取込元Panel.PerformLayout()
        Me.取込先Panel.ResumeLayout(False)
        Me.取込先Panel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents 取込元フォルダTextBox As System.Windows.Forms.TextBox
    Friend WithEvents 取込元決定Button As System.Windows.Forms.Button
    Friend WithEvents 取込元フォルダ参照Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents 取込先フォルダTextBox As System.Windows.Forms.TextBox
    Friend WithEvents 取込先決定Button As System.Windows.Forms.Button
    Friend WithEvents 取込開始Button As System.Windows.Forms.Button
    Friend WithEvents 取込先参照Button As System.Windows.Forms.Button
    Friend WithEvents 設定クリアButton As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 取込元ListView As System.Windows.Forms.ListView
    Friend WithEvents 取込先TreeView As System.Windows.Forms.TreeView
    Friend WithEvents 名前ColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents 撮影日ColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents 取込元ファイル削除CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 同名ファイル上書きCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents 取込元Panel As System.Windows.Forms.Panel
    Friend WithEvents 取込先Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel

End Class
