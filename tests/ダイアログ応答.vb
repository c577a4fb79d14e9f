''' <summary>
''' 操作が開くモーダルのダイアログに、開いた順に答える。
''' Windows Forms のタイマーがモーダルのループの中で開いたダイアログを探す。
''' </summary>
Friend Module ダイアログ応答

    ''' <summary>
    ''' Each answer sets DialogResult, which closes a modal form and returns that result to whoever
    ''' opened it.
    ''' </summary>
    Friend ReadOnly はい As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Friend ReadOnly OK As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK
    Friend ReadOnly キャンセル As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Cancel

    ''' <summary>
    ''' 答えたダイアログのメッセージ (メッセージボックスでなければタイトル) を順に返す
    ''' </summary>
    Friend Function 答えながら(ByVal 操作 As Action, ByVal ParamArray 答え() As Action(Of Form)) As List(Of String)
        Dim 答えたもの As New List(Of Form)
        Dim メッセージ As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, so it still runs inside the modal loop
        ' that blocks 操作.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' 閉じると OpenForms が変わるので写してから回す
                For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                    ' Only modal forms not yet recorded are handled, so a dialog still closing at
                    ' the next tick is not answered twice.
                    If f.Modal AndAlso Not 答えたもの.Contains(f) Then
                        ' Mono のメッセージボックスは本文を msgbox_text に持つ
                        Dim 本文 = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        メッセージ.Add(If(本文 Is Nothing, f.Text, CStr(本文.GetValue(f))))
                        答えたもの.Add(f)
                        ' 思わぬダイアログはキャンセルで閉じ、テストを止めない
                        If 答えたもの.Count <= 答え.Length Then 答え(答えたもの.Count - 1)(f) Else キャンセル(f)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            操作()
        Finally
            ' Stopped in Finally so a failing action never leaves the timer answering dialogs of
            ' later tests.
            timer.Stop()
            timer.Dispose()
        End Try
        Return メッセージ
    End Function

End Module
