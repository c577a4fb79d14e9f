' Copies camera images from a source folder into per-day subfolders of a destination folder.
' Settings are restored from kzUserConfig on load and written back on close. 取込元決定 lists the
' source files with their last-write times and records the listed folder in the ListView's Tag. It
' then calls 取込先決定, which groups those list items into a tree keyed "root", then by yyyyMMdd day,
' then by file name. The import button walks that tree to create day folders, copy each file and
' optionally delete the original, so the list must be built before the tree and the tree before
' the import.
Imports System.IO

Public Class FormMain

    ''' <summary>
    ''' Runs on every normal close, so the folder paths and both checkboxes come back on the next
    ''' start.
    ''' </summary>
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' 設定を保存する
        kzUserConfig.取込元フォルダ = 取込元フォルダTextBox.Text
        kzUserConfig.取込先フォルダ = 取込先フォルダTextBox.Text
        kzUserConfig.取込元ファイル削除要否 = 取込元ファイル削除CheckBox.Checked
        kzUserConfig.同名ファイル上書き = 同名ファイル上書きCheckBox.Checked
        kzUserConfig.Save()
    End Sub

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 前回の設定
        Me.取込元フォルダTextBox.Text = kzUserConfig.取込元フォルダ
        Me.取込先フォルダTextBox.Text = kzUserConfig.取込先フォルダ
        Me.取込元ファイル削除CheckBox.Checked = kzUserConfig.取込元ファイル削除要否
        Me.同名ファイル上書きCheckBox.Checked = kzUserConfig.同名ファイル上書き
        ' When the destination box is also filled, 取込元決定 already rebuilds the tree, so the second
        ' call below rebuilds the same tree again.
        If Me.取込元フォルダTextBox.Text <> "" Then
            取込元決定()
        End If
        If Me.取込先フォルダTextBox.Text <> "" Then
            取込先決定()
        End If

        ステータスバークリア()

        設定クリアButton.Visible = False
    End Sub

    Private Sub 取込元フォルダ参照Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 取込元フォルダ参照Button.Click
        Try
            Dim fb As New FolderBrowserDialog
            ' The dialog opens at whatever path is currently typed in the text box.
            fb.SelectedPath = 取込元フォルダTextBox.Text
            If fb.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                取込元フォルダTextBox.Text = fb.SelectedPath
                取込元決定()
            End If
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub 取込元決定Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取込元決定Button.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            取込元決定()
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub 取込開始Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取込開始Button.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' 取込先が未決定なら決定する (できなければ知らせて終わる)
            If Me.取込先TreeView.Nodes("root") Is Nothing AndAlso 取込先決定() = False Then
                Exit Sub
            End If

            Dim msg As String = "取り込みを開始します。よろしいですか？"
            ' Button2 makes No the default, so pressing Enter cancels the import.
            If MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim d As IO.DirectoryInfo

            プログレスバー開始()

            ' Each day node becomes a folder under the root node's text, the destination path
            ' captured when the tree was built.
            For Each n1 As TreeNode In Me.取込先TreeView.Nodes("root").Nodes
                d = New DirectoryInfo(IO.Path.Combine(取込先TreeView.Nodes("root").Text, n1.Text))
                If Not d.Exists Then
                    d.Create()
                End If
                For Each n2 As TreeNode In n1.Nodes
                    プログレスバーインクリメント(n2.Name + "を取り込んでいます...")
                    ' The source path comes from the ListView's Tag, the folder that was actually
                    ' listed, not whatever the text box now holds.
                    Dim srcFileInfo As New System.IO.FileInfo(IO.Path.Combine(CType(取込元ListView.Tag, String), n2.Text))
                    Dim distFileInfo As New System.IO.FileInfo(IO.Path.Combine(d.FullName, n2.Text))
                    ' When overwriting is allowed, an existing file falls through to CopyTo, whose
                    ' True argument replaces it.
                    If distFileInfo.Exists Then
                        ' ファイルが存在する
                        If Me.同名ファイル上書きCheckBox.Checked = False Then
                            ' 同名ファイル上書き不可
                            Dim msg2 As String = "取込先に同名のファイルが存在します。このファイルはスキップします。" + vbCrLf + srcFileInfo.FullName
                            ' OK skips only this file; Cancel reloads the list and ends the whole
                            ' import, leaving files already copied (and originals already deleted)
                            ' as they are.
                            If MessageBox.Show(msg2, Application.ProductName, MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
                                Continue For
                            Else
                                取込元決定()
                                Exit Sub
                            End If
                        End If
                    End If
                    ' ファイル取込
                    srcFileInfo.CopyTo(distFileInfo.FullName, True)
                    ' CopyTo throws on failure, so the original is deleted only after its copy has
                    ' succeeded.
                    If Me.取込元ファイル削除CheckBox.Checked Then
                        srcFileInfo.Delete()
                    End If
                    ' Repaints the form between files so the progress shows during this long loop
                    ' on the UI thread.
                    Refresh()
                Next
            Next

            ステータスバークリア()

            ' リストビュー再読み込み
            取込元決定()

            Dim msg3 As String = "取り込みが完了しました。"
            MessageBox.Show(msg3, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Throw
        Finally
            ステータスバークリア()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub 取込先参照Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 取込先参照Button.Click
        Try
            Dim fb As New FolderBrowserDialog
            fb.SelectedPath = 取込先フォルダTextBox.Text
            If fb.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                取込先フォルダTextBox.Text = fb.SelectedPath
                取込先決定()
            End If
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub 取込先決定Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取込先決定Button.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            取込先決定()
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub 設定クリアButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 設定クリアButton.Click
        ' End stops the program without raising FormClosing, so the reset values are not
        ' overwritten by the save there.
        kzUserConfig.Reset()
        End
    End Sub

    Private Sub 終了ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 終了ToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        Dim dialog As New AboutBox
        dialog.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Returns False after focusing the box and warning when the path is empty or missing;
    ''' otherwise lists only the top-level files and returns True.
    ''' </summary>
    Private Function 取込元決定() As Boolean
        If (Me.取込元フォルダTextBox.Text = "") Then
            ' 取込元情報入力
            Me.取込元フォルダTextBox.Focus()
            Dim msg As String = "デジカメ画像が入ったフォルダを指定してください。"
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Dim srcDirectoryInfo As New System.IO.DirectoryInfo(Me.取込元フォルダTextBox.Text)
        If srcDirectoryInfo.Exists = False Then
            Me.取込元フォルダTextBox.Focus()
            Dim msg As String = "指定されたフォルダが存在しません。" + vbCrLf + srcDirectoryInfo.FullName
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' 取込元を一覧表示
        取込元ListView.Items.Clear()
        For Each fi As FileInfo In srcDirectoryInfo.GetFiles()
            Dim li As ListViewItem = 取込元ListView.Items.Add(fi.Name)
            ' This text is parsed back by Date.Parse in 取込先決定, so the format must stay readable in
            ' the current culture.
            li.SubItems.Add(fi.LastWriteTime.ToString("yyyy/MM/dd HH:mm:ss"))
        Next
        ' The tag is set only after a successful listing, so the import reads from the folder
        ' shown.
        Me.取込元ListView.Tag = Me.取込元フォルダTextBox.Text

        If Me.取込先フォルダTextBox.Text <> "" Then
            取込先決定()
        End If

        Return True
    End Function

    Private Function 取込先決定() As Boolean
        If (Me.取込先フォルダTextBox.Text = "") Then
            ' 取込先情報入力
            Me.取込先フォルダTextBox.Focus()
            Dim msg As String = "取込先のフォルダを指定してください。"
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Dim distDirectoryInfo As New System.IO.DirectoryInfo(Me.取込先フォルダTextBox.Text)
        If distDirectoryInfo.Exists = False Then
            Me.取込先フォルダTextBox.Focus()
            Dim msg As String = "指定されたフォルダが存在しません。" + vbCrLf + distDirectoryInfo.FullName
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' 取込先一覧を更新
        取込先TreeView.Nodes.Clear()
        ' The key "root" is how 取込開始 finds this node; its text is the base path for the day
        ' folders.
        Dim rootNode As TreeNode = Me.取込先TreeView.Nodes.Add("root", 取込先フォルダTextBox.Text)

        ' 取込元のリストから取込先ツリーを作成
        For Each li As ListViewItem In 取込元ListView.Items
            ' The day is the file's last-write time taken from the list, so a file stamped
            ' yyyy/MM/dd 23:59:59 lands in folder yyyyMMdd of that same day.
            Dim strDay As String = Date.Parse(li.SubItems(Me.撮影日ColumnHeader.Index).Text).ToString("yyyyMMdd")
            Dim dayNode As TreeNode = Nothing
            ' Files of the same day share one node, so each day yields exactly one folder.
            If rootNode.Nodes.ContainsKey(strDay) = False Then
                dayNode = rootNode.Nodes.Add(strDay, strDay)
            Else
                dayNode = rootNode.Nodes(strDay)
            End If
            ' The file name is both key and text, which is why the import can show n2.Name and
            ' copy n2.Text.
            dayNode.Nodes.Add(li.SubItems(Me.名前ColumnHeader.Index).Text, li.SubItems(Me.名前ColumnHeader.Index).Text)
        Next
        取込先TreeView.ExpandAll()

        Return True
    End Function

    ''' <summary>
    ''' ステータスバーをクリアする
    ''' </summary>
    Private Function ステータスバークリア()
        ' Also hides the bar, so it appears only while an import runs.
        ToolStripStatusLabel1.Text = ""
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Visible = False
        StatusStrip1.Refresh()
        Return True
    End Function

    Private Function プログレスバー開始()
        ToolStripProgressBar1.Visible = True
        ' The maximum is the listed file count, which matches the number of file nodes when the
        ' tree was built from the current list.
        ToolStripProgressBar1.Maximum = Me.取込元ListView.Items.Count
        Return False
    End Function

    Private Function プログレスバーインクリメント(ByVal msg As String)
        ' Increment runs before the duplicate check, so skipped files still advance the bar.
        ToolStripProgressBar1.Increment(1)
        ' With ten files, the third shows as "3/10" followed by the message.
        ToolStripStatusLabel1.Text = String.Format("{0}/{1} {2}", ToolStripProgressBar1.Value, ToolStripProgressBar1.Maximum, msg)
        StatusStrip1.Refresh()
        Return False
    End Function

    ''' <summary>
    ''' Each panel takes half the width and the destination panel starts 10 pixels after the source
    ''' panel.
    ''' </summary>
    Private Sub Panel3_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Resize
        取込元Panel.Width = CInt(Panel3.Width / 2)
        取込先Panel.Left = 取込元Panel.Left + 取込元Panel.Width + 10
        取込先Panel.Width = CInt(Panel3.Width / 2)
    End Sub
End Class
