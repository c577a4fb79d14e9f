''' <summary>
''' 前回の設定。利用者ごとにユーザープロファイルの user.config へ保存される。
''' </summary>
Friend Module UserConfigModule

    ''' <summary>
    ''' One shared settings object; the tests reset and reload this same instance, so every form
    ''' they open reads it.
    ''' </summary>
    Friend ReadOnly kzUserConfig As New UserConfig

End Module

''' <summary>
''' Each property reads and writes the base indexer under a key equal to its own name; a key with no
''' matching property throws when used.
''' </summary>
Friend NotInheritable Class UserConfig
    Inherits ApplicationSettingsBase

    ''' <summary>
    ''' An empty default means both folder boxes come back blank after Reset.
    ''' </summary>
    <UserScopedSetting(), DefaultSettingValue("")> _
    Public Property 取込元フォルダ() As String
        Get
            Return CStr(Me("取込元フォルダ"))
        End Get
        Set(ByVal value As String)
            Me("取込元フォルダ") = value
        End Set
    End Property

    <UserScopedSetting(), DefaultSettingValue("")> _
    Public Property 取込先フォルダ() As String
        Get
            Return CStr(Me("取込先フォルダ"))
        End Get
        Set(ByVal value As String)
            Me("取込先フォルダ") = value
        End Set
    End Property

    ''' <summary>
    ''' The default is the string "False", converted to Boolean when read.
    ''' </summary>
    <UserScopedSetting(), DefaultSettingValue("False")> _
    Public Property 取込元ファイル削除要否() As Boolean
        Get
            Return CBool(Me("取込元ファイル削除要否"))
        End Get
        Set(ByVal value As Boolean)
            Me("取込元ファイル削除要否") = value
        End Set
    End Property

    <UserScopedSetting(), DefaultSettingValue("False")> _
    Public Property 同名ファイル上書き() As Boolean
        Get
            Return CBool(Me("同名ファイル上書き"))
        End Get
        Set(ByVal value As Boolean)
            Me("同名ファイル上書き") = value
        End Set
    End Property

End Class
