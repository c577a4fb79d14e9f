<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Xvfb の上に本物の FormMain を出し、ボタンとメニューから各機能を動かす
''' </summary>
Public Class FormMainTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path, holding the source and
    ''' destination, so tests never share files.
    ''' </summary>
    Private ReadOnly 作業 As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly 取込元 As String = Path.Combine(作業, "DCIM")
    Private ReadOnly 取込先 As String = Path.Combine(作業, "写真")
    ''' <summary>
    ''' Every form opened through 開く is kept here so Dispose can release it even when an assertion
    ''' fails midway.
    ''' </summary>
    Private ReadOnly 開いた画面 As New List(Of FormMain)

    Private Const 開始確認 As String = "取り込みを開始します。よろしいですか？"
    Private Const 完了 As String = "取り込みが完了しました。"

    Public Sub New()
        Directory.CreateDirectory(取込元)
        Directory.CreateDirectory(取込先)
        ' 前のテストの設定を読み込まない
        kzUserConfig.Reset()
    End Sub

    ''' <summary>
    ''' Disposes every opened form, then resets the shared settings and deletes the whole work
    ''' folder recursively.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In 開いた画面
            f.Dispose()
        Next
        kzUserConfig.Reset()
        Directory.Delete(作業, True)
    End Sub

    Private Function 開く() As FormMain
        Dim f As New FormMain
        開いた画面.Add(f)
        ' Show raises Load, so the form fills its controls from the saved settings before the test
        ' touches them.
        f.Show()
        Return f
    End Function

    Private Sub 写真を置く(ByVal 名前 As String, ByVal 日時 As Date)
        ' The file's text is its own name, so a copied file is told apart by content; the write
        ' time picks its date folder.
        File.WriteAllText(Path.Combine(取込元, 名前), 名前)
        File.SetLastWriteTime(Path.Combine(取込元, 名前), 日時)
    End Sub

    ''' <summary>
    ''' 取込元と取込先を入れて取込元を決定する (取込先が入っていればツリーもできる)
    ''' </summary>
    Private Function 両方決定した画面() As FormMain
        Dim f = 開く()
        f.取込元フォルダTextBox.Text = 取込元
        f.取込先フォルダTextBox.Text = 取込先
        f.取込元決定Button.PerformClick()
        Return f
    End Function

    Private Function 同名メッセージ(ByVal 名前 As String) As String
        ' Matches the skip notice exactly, including the CRLF and the full source path.
        Return "取込先に同名のファイルが存在します。このファイルはスキップします。" + vbCrLf + Path.Combine(取込元, 名前)
    End Function

    Private Function 一覧(ByVal f As FormMain) As String()
        ' Names are sorted so the check does not depend on the list's display order.
        Return f.取込元ListView.Items.Cast(Of ListViewItem)().Select(Function(li) li.Text).OrderBy(Function(s) s).ToArray()
    End Function

    <Fact>
    Public Sub 取込元決定_ファイルを名前と更新日時で一覧する()
        写真を置く("IMG_0001.JPG", #5/1/2024 10:00:00 AM#)
        Dim f = 開く()
        f.取込元フォルダTextBox.Text = 取込元
        f.取込元決定Button.PerformClick()

        Assert.Equal(1, f.取込元ListView.Items.Count)
        Assert.Equal("IMG_0001.JPG", f.取込元ListView.Items(0).Text)
        ' The second column shows the last write time as yyyy/MM/dd HH:mm:ss in 24-hour form.
        Assert.Equal("2024/05/01 10:00:00", f.取込元ListView.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub 取込元決定_空欄と無いフォルダは知らせて一覧しない()
        Dim f = 開く()
        ' With the box still empty, the click brings up exactly one notice, answered with OK.
        Assert.Equal({"デジカメ画像が入ったフォルダを指定してください。"}, 答えながら(AddressOf f.取込元決定Button.PerformClick, OK))

        Dim 無い = Path.Combine(作業, "無い")
        f.取込元フォルダTextBox.Text = 無い
        Assert.Equal({"指定されたフォルダが存在しません。" + vbCrLf + 無い}, 答えながら(AddressOf f.取込元決定Button.PerformClick, OK))
        Assert.Equal(0, f.取込元ListView.Items.Count)
    End Sub

    <Fact>
    Public Sub 取込先決定_取込先の下に日ごとのノードを作る()
        写真を置く("IMG_0001.JPG", #5/1/2024 10:00:00 AM#)
        写真を置く("IMG_0002.JPG", #5/1/2024 11:00:00 PM#)
        写真を置く("IMG_0003.JPG", #5/2/2024 8:00:00 AM#)
        Dim f = 開く()
        f.取込元フォルダTextBox.Text = 取込元
        f.取込元決定Button.PerformClick()
        f.取込先フォルダTextBox.Text = 取込先
        f.取込先決定Button.PerformClick()

        Dim root = f.取込先TreeView.Nodes("root")
        Assert.Equal(取込先, root.Text)
        ' IMG_0002, written at 11 PM on May 1, still lands in 20240501, so each day node is named
        ' by the write date as yyyyMMdd.
        Assert.Equal({"20240501", "20240502"}, root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).OrderBy(Function(s) s))
        Assert.Equal({"IMG_0001.JPG", "IMG_0002.JPG"}, root.Nodes("20240501").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).OrderBy(Function(s) s))
        Assert.Equal({"IMG_0003.JPG"}, root.Nodes("20240502").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub 取込開始_日付フォルダへコピーし取込元を削除して一覧を読み直す()
        写真を置く("IMG_0001.JPG", #5/1/2024 10:00:00 AM#)
        写真を置く("IMG_0002.JPG", #5/1/2024 11:00:00 AM#)
        写真を置く("IMG_0003.JPG", #5/2/2024 8:00:00 AM#)
        Dim f = 両方決定した画面()
        f.取込元ファイル削除CheckBox.Checked = True
        Dim 進捗 As New List(Of String)
        ' Records the first space-separated word of each non-empty status text, which is expected
        ' to be a count such as 2/3.
        AddHandler f.ToolStripStatusLabel1.TextChanged, Sub() If f.ToolStripStatusLabel1.Text <> "" Then 進捗.Add(f.ToolStripStatusLabel1.Text.Split(" "c)(0))

        ' Yes answers the start confirmation and OK the completion notice; the returned texts
        ' prove both appeared in that order.
        Assert.Equal({開始確認, 完了}, 答えながら(AddressOf f.取込開始Button.PerformClick, はい, OK))

        ' Three files give 1/3, 2/3, 3/3, so progress is reported once per file out of the total.
        Assert.Equal({"1/3", "2/3", "3/3"}, 進捗)
        Assert.Equal("IMG_0002.JPG", File.ReadAllText(Path.Combine(取込先, "20240501", "IMG_0002.JPG")))
        Assert.True(File.Exists(Path.Combine(取込先, "20240502", "IMG_0003.JPG")))
        ' With deletion checked, each copied source file is removed, and the list and tree are
        ' rebuilt empty afterwards.
        Assert.Empty(Directory.GetFiles(取込元))
        Assert.Empty(一覧(f))
        Assert.Equal(0, f.取込先TreeView.Nodes("root").Nodes.Count)
    End Sub

    <Fact>
    Public Sub 取込開始_同名ファイルは上書きしなければスキップし上書きすれば置き換える()
        写真を置く("IMG_0001.JPG", #5/1/2024 10:00:00 AM#)
        写真を置く("IMG_0002.JPG", #5/1/2024 11:00:00 AM#)
        Directory.CreateDirectory(Path.Combine(取込先, "20240501"))
        Dim 既存 = Path.Combine(取込先, "20240501", "IMG_0001.JPG")
        File.WriteAllText(既存, "前の取込")
        Dim f = 両方決定した画面()

        ' Without overwrite, the clash raises one extra notice, answered with OK, and the run
        ' still copies IMG_0002.
        Assert.Equal({開始確認, 同名メッセージ("IMG_0001.JPG"), 完了}, 答えながら(AddressOf f.取込開始Button.PerformClick, はい, OK, OK))
        Assert.Equal("前の取込", File.ReadAllText(既存))
        Assert.True(File.Exists(Path.Combine(取込先, "20240501", "IMG_0002.JPG")))
        Assert.Equal({"IMG_0001.JPG", "IMG_0002.JPG"}, 一覧(f))

        f.同名ファイル上書きCheckBox.Checked = True
        Assert.Equal({開始確認, 完了}, 答えながら(AddressOf f.取込開始Button.PerformClick, はい, OK))
        ' A second run with overwrite on replaces the old text with the source content and raises
        ' no clash notice.
        Assert.Equal("IMG_0001.JPG", File.ReadAllText(既存))
    End Sub

    <Fact>
    Public Sub 取込開始_同名でキャンセルすると終わる前に一覧を読み直す()
        写真を置く("IMG_0001.JPG", #5/1/2024 10:00:00 AM#)
        写真を置く("IMG_0002.JPG", #5/1/2024 11:00:00 AM#)
        写真を置く("IMG_0003.JPG", #5/2/2024 8:00:00 AM#)
        Dim f = 両方決定した画面()
        f.取込元ファイル削除CheckBox.Checked = True
        ' 最後に取り込まれるファイルを取込先に置いておく
        Dim 日 = f.取込先TreeView.Nodes("root").LastNode
        Directory.CreateDirectory(Path.Combine(取込先, 日.Text))
        File.WriteAllText(Path.Combine(取込先, 日.Text, 日.LastNode.Text), "前の取込")

        ' Cancel on the clash notice ends the run with no completion notice; the earlier files are
        ' already copied and deleted, and the reloaded list shows only the remaining one.
        Assert.Equal({開始確認, 同名メッセージ(日.LastNode.Text)}, 答えながら(AddressOf f.取込開始Button.PerformClick, はい, キャンセル))
        Assert.Equal({日.LastNode.Text}, 一覧(f))
        Assert.Equal({日.LastNode.Text}, Directory.GetFiles(取込元).Select(Function(p) Path.GetFileName(p)))
    End Sub

    <Fact>
    Public Sub 取込開始_取込先が未決定なら指定を求め空の取込元は何もせず完了する()
        Dim 未決定 = 開く()
        ' A form with no destination asks for one before any confirmation.
        Assert.Equal({"取込先のフォルダを指定してください。"}, 答えながら(AddressOf 未決定.取込開始Button.PerformClick, OK))

        Dim f = 両方決定した画面()
        Assert.Equal({開始確認, 完了}, 答えながら(AddressOf f.取込開始Button.PerformClick, はい, OK))
        ' An empty source still needs both answers and creates nothing in the destination, not
        ' even a date folder.
        Assert.Empty(Directory.GetFileSystemEntries(取込先))
    End Sub

    <Fact>
    Public Sub 設定_終了で保存して次の起動で戻しリセットで空に戻る()
        写真を置く("IMG_0001.JPG", #5/1/2024 10:00:00 AM#)
        Dim f = 両方決定した画面()
        f.取込元ファイル削除CheckBox.Checked = True
        f.同名ファイル上書きCheckBox.Checked = True
        ' Exit closes and disposes the form; the values read back after Reload show it also saved
        ' the settings.
        f.終了ToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)

        ' ユーザープロファイルから読み直してから次の起動
        kzUserConfig.Reload()
        Dim 次 = 開く()
        Assert.Equal(取込元, 次.取込元フォルダTextBox.Text)
        Assert.Equal(取込先, 次.取込先フォルダTextBox.Text)
        Assert.True(次.取込元ファイル削除CheckBox.Checked)
        Assert.True(次.同名ファイル上書きCheckBox.Checked)
        ' The new form lists the source and builds the tree at start, with no click.
        Assert.Equal({"IMG_0001.JPG"}, 一覧(次))
        Assert.Equal(1, 次.取込先TreeView.Nodes("root").Nodes.Count)
        次.Close()

        ' 設定クリアと同じく Reset して、閉じずに次の起動
        kzUserConfig.Reset()
        kzUserConfig.Reload()
        ' After Reset and Reload every setting is at its default, so the form opens blank with
        ' nothing listed.
        Dim 空 = 開く()
        Assert.Equal("", 空.取込元フォルダTextBox.Text)
        Assert.Equal("", 空.取込先フォルダTextBox.Text)
        Assert.False(空.取込元ファイル削除CheckBox.Checked)
        Assert.False(空.同名ファイル上書きCheckBox.Checked)
        Assert.Empty(一覧(空))
    End Sub

    <Fact>
    Public Sub バージョン情報_製品名とバージョンを出しOKで閉じる()
        Dim f = 開く()
        Dim 製品名 As String = Nothing, バージョン As String = Nothing
        ' The about box is answered by an action that reads its labels and clicks its OK button.
        Dim 表示 = 答えながら(AddressOf f.バージョン情報ToolStripMenuItem.PerformClick,
                              Sub(d)
                                  Dim about = DirectCast(d, AboutBox)
                                  製品名 = about.製品名Label.Text
                                  バージョン = about.バージョンLabel.Text
                                  about.OKButton.PerformClick()
                              End Sub)

        ' The about box is not a message box, so the text recorded for it is its window title.
        Assert.Equal({"kzFileImport のバージョン情報"}, 表示)
        Assert.Equal("kzFileImport", 製品名)
        Assert.Equal("バージョン " + GetType(AboutBox).Assembly.GetName().Version.ToString(), バージョン)
    End Sub

End Class
