''' <summary>
''' このプログラムの画面の基本フォーム。画面のフォントはここで決める。
''' </summary>
Public Class BaseForm

End Class
