''' <summary>
''' On load, shows the product name in the title and a label, and the assembly version in another
''' label.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 製品名とバージョンはアセンブリの情報から取る
        Me.Text = Application.ProductName + " のバージョン情報"
        Me.製品名Label.Text = Application.ProductName
        Me.バージョンLabel.Text = "バージョン " + My.Application.Info.Version.ToString()
    End Sub

End Class
