Namespace MainLogic

    ''' <summary>システム共通の定数</summary>
    Public Class SystemConst

        ''' <summary>ComInputHandler.pufnc_FctrlTreatGet の処理内容</summary>
        Public Enum enmFctrlTreat
            ''' <summary>
            ''' Enter, Tab and ShiftTab are given the fixed values 0, 1 and 2 explicitly.
            ''' </summary>
            Enter = 0
            Tab = 1
            ShiftTab = 2
        End Enum

    End Class

    ''' <summary>ＦＡＩ入力画面の定数</summary>
    Public Class HyokaInputf02Const

        'ツールバーのボタン位置
        Public Const SEL_ADD As Integer = 2     '追加
        ''' <summary>
        ''' Values are toolbar button positions; position 5 is left unassigned between 削除 and 照会.
        ''' </summary>
        Public Const SEL_UPD As Integer = 3     '更新
        Public Const SEL_DEL As Integer = 4     '削除
        Public Const SEL_SEL As Integer = 6     '照会

    End Class

End Namespace
