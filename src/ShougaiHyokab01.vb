''' <summary>
''' 起動時の設定読込み。読み込む設定はまだ無い。
''' </summary>
Module ShougaiHyokab01

    ''' <summary>
    ''' Always returns True, since no settings are read yet.
    ''' </summary>
    Public Function pufnc_GetIniInfo() As Boolean
        Return True
    End Function

End Module
