' Helper routines for this output form: a lookup that reads sex and birth date from tm_KanjaInfo
' and then loads the tm_Standard rows that match a category, that sex and the age on a survey
' date; a fixed-width centring formatter; a save-file picker for a CSV file; an arrow-key preview
' handler; and three launchers for modal input forms. The lookup runs its two queries in sequence
' on one connection and command, and the first query supplies the sex and age parameters of the
' second. The launchers share six form-level fields with the child forms. Each launcher copies the
' fields in before ShowDialog and back afterwards, so edits made in one child carry over to the
' next launch.
Partial Public Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------
    ' 定数定義
    '------------------------------------------------------------

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      :対象の検査/総括表IDに該当する標準値データを返す
    '
    '返り値    :True  = 総括表印字データ取得成功
    '           False = 総括表印字データ取得失敗
    '
    '機能説明  :
    '
    '備考      :
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function pvfnc_HyojunGet(ByVal psKanjaId As String, _
                                    ByVal psKbn As String, _
                                    ByVal poChosaYmd As DateTime, _
                                    ByRef poTbStandard As DataTable) As Boolean
        ' The connection and command are reused for both queries and are released together at
        ' PROC_EXIT, whichever path is taken.
        Dim oSqlCon As New OleDb.OleDbConnection    'SQL実行用オブジェクト
        Dim oSqlCmd As New OleDb.OleDbCommand       'SQL実行用オブジェクト
        Dim oSqlRd As OleDb.OleDbDataReader         'データセット
        ' blRtn is an error flag, so True means failure. This is the reverse of the return value,
        ' which becomes True only if blRtn is still False at the end.
        Dim blRtn As Boolean                        'RTN CODE
        Dim sbSql As String                         'SQL分
        Dim ssEx As Exception                       'EXCEPTION
        Dim oBirthYmd As DateTime
        Dim iAge As Integer
        Dim ssSeibetsu As String

        Const PROC_NAME As String = "標準値取得"

        '変数初期化
        pvfnc_HyojunGet = False
        blRtn = False
        sbSql = ""
        ssSeibetsu = ""

        Try
            ' The table is cleared first so a failed call leaves it empty rather than holding rows
            ' from an earlier call. A Nothing table throws here, and the exception is caught as a
            ' failure.
            poTbStandard.Clear()

            'オープン処理
            If pvoComMdb.pufnc_DBOpen(oSqlCon, PVS_MDB_FILE_NM) = False Then
                blRtn = True
                GoTo PROC_EXIT
            End If

            'コマンドオブジェクト作成
            With oSqlCmd
                .Connection = oSqlCon
                .CommandType = CommandType.Text
            End With

            '患者情報マスタ取得SQL作成
            sbSql = "SELECT * FROM tm_KanjaInfo WHERE " & _
                    "kanja_id = @kanja_id"

            'SQLパラメータセット
            With oSqlCmd
                .Parameters.Clear()
                .CommandText = sbSql
                ' OleDb binds parameters by position, not by name, so the Add order must follow
                ' the placeholder order in the SQL.
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)

                .Parameters("@kanja_id").Value = psKanjaId
            End With

            'クエリ実行
            If pvoComMdb.pufnc_ExecuteReader(oSqlCmd, "患者情報取得", oSqlRd) = False Then
                blRtn = True
            ElseIf oSqlRd.HasRows = True Then
                '処理正常終了
                'データ格納
                oSqlRd.Read()

                '年齢取得
                If IsDate(oSqlRd("birth_ymd").ToString) Then
                    oBirthYmd = CDate(oSqlRd("birth_ymd").ToString)

                    ' The birth date must be strictly earlier than the survey date. A birth date
                    ' on or after it counts as failure rather than producing an age of zero or
                    ' less.
                    If oBirthYmd < poChosaYmd Then
                        iAge = pvoComProc.pufnc_Nenrei(oBirthYmd, poChosaYmd)
                    Else
                        blRtn = True
                    End If
                Else
                    blRtn = True
                End If

                '性別取得
                ssSeibetsu = pvoComProc.pufnc_DBNullToString(oSqlRd("seibetsu"), "")

            Else
                blRtn = True
            End If

            'データリーダークローズ
            If oSqlRd Is Nothing = False Then
                oSqlRd.Close()
            End If

            If blRtn = False Then
                '標準値マスタデータ取得

                '標準値情報取得SQL作成
                sbSql = "SELECT * FROM tm_Standard WHERE " & _
                        "kbn = @kbn AND " & _
                        "seibetsu = @seibetsu AND " & _
                        "@age Between age_min AND age_max"

                'SQLパラメータセット
                With oSqlCmd
                    .Parameters.Clear()
                    .CommandText = sbSql
                    .Parameters.Add("@kbn", OleDb.OleDbType.VarChar, 10)
                    .Parameters.Add("@seibetsu", OleDb.OleDbType.VarChar, 1)
                    ' These are added in the order @kbn, @seibetsu, @age, the same order as in the
                    ' SQL, because binding is positional.
                    .Parameters.Add("@age", OleDb.OleDbType.Integer)

                    .Parameters("@kbn").Value = psKbn
                    .Parameters("@seibetsu").Value = ssSeibetsu
                    .Parameters("@age").Value = iAge
                End With

                'クエリ実行
                If pvoComMdb.pufnc_ExecuteReader(oSqlCmd, PROC_NAME, oSqlRd) = False Then
                    blRtn = True
                ElseIf oSqlRd.HasRows = True Then
                    '処理正常終了
                    'データ格納
                    poTbStandard.Load(oSqlRd)
                Else
                    ' Finding no matching standard row counts as failure.
                    blRtn = True
                End If
            End If

        Catch ssEx
            ' Any exception, including a failed date or type conversion, becomes a plain False,
            ' and the exception itself is not reported.
            blRtn = True
        End Try
' This label is reached both by falling through and by the GoTo after a failed open.
PROC_EXIT:
        'データリーダークローズ
        If oSqlRd Is Nothing = False Then
            oSqlRd.Close()
        End If

        'オブジェクト破棄
        oSqlCmd.Dispose()

        'クローズ処理
        pvoComMdb.pusub_DBClose(oSqlCon)

        If blRtn = True Then
            Exit Function
        End If

        '戻り値設定
        pvfnc_HyojunGet = True
    End Function

    '**************************************************************
    '*機能      :中央ぞろえ処理を行う
    '*
    '*機能説明  :
    '*
    '*戻り値    :
    '*
    '*備考      :
    '**************************************************************
    Private Function pvfnc_StringCenter(ByVal piLength As Integer, _
                            ByVal poText As Object, _
                            Optional ByVal psFormat As String = "") As String
        Dim iLength As Integer                          '文字数

        pvfnc_StringCenter = ""

        ' A DB null gives piLength spaces, so columns stay aligned for empty values.
        If IsDBNull(poText) = True Then
            pvfnc_StringCenter = pvfnc_StringCenter.PadRight(piLength)
            Exit Function
        End If

        If IsNumeric(poText) = True Then
            If psFormat <> "" Then
                ' Numeric input with a format string is converted to Decimal first, so a numeric
                ' string such as "1234" is formatted as well. With "#,##0" it prints with the
                ' current culture's group separator.
                pvfnc_StringCenter = CDec(poText).ToString(psFormat)
            Else
                pvfnc_StringCenter = poText.ToString()
            End If
        Else
            pvfnc_StringCenter = poText.ToString()
        End If

        '文字数を取得
        iLength = pvfnc_StringCenter.Length

        '文字列を最大長の文字列に整える
        If iLength >= piLength Then
            ' Text that is too long is cut at the right, so width 3 and "abcdef" give "abc". A
            ' negative width makes Substring throw.
            pvfnc_StringCenter = pvfnc_StringCenter.Substring(0, piLength)
        Else
            ' The left gets Fix(gap / 2) spaces and the right the rest. Example: width 10, text "abc"
            ' gives 3 + 4 spaces, a 10-character result.
            pvfnc_StringCenter = pvfnc_StringCenter.PadLeft(CInt(pvfnc_StringCenter.Length + Fix((piLength - iLength) / 2)))
            pvfnc_StringCenter = pvfnc_StringCenter.PadRight(piLength)
        End If

        Exit Function

    End Function

    '**************************************************************
    '*機能      :オープンするファイルを選択し、パスを返す
    '*
    '*機能説明  :
    '*
    '*戻り値    :
    '*
    '*備考      :
    '**************************************************************
    Private Sub pvsub_FileNmGet(ByRef psFileNm As String)
        Dim odlg As New SaveFileDialog

        '最初に表示されるファイル名

        odlg.FileName = "障害評価ﾃﾞｰﾀ.csv"

        '最初に表示されるフォルダを指定する
        '指定しない（空の文字列）の時は、デスクトップが表示される
        If psFileNm = "" Then
            '<指定しない>
            odlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Else
            '<指定する>
            odlg.InitialDirectory = psFileNm
        End If

        '[ファイルの種類]ボックス

        odlg.Filter = "CSVﾌｧｲﾙ(*.csv)|*.csv|すべてのファイル(*.*)|*.*"
        '最初に選択されるようにする
        '1番目の[ファイルの種類]が選択される
        odlg.FilterIndex = 1

        'タイトルを設定する
        odlg.Title = "保存先のファイルを選択してください"
        'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
        odlg.RestoreDirectory = True
        '既に存在するファイル名を指定したとき警告する
        'デフォルトでTrueなので指定する必要はない
        odlg.OverwritePrompt = True
        '存在しないパスが指定されたとき警告を表示する
        'デフォルトでTrueなので指定する必要はない
        odlg.CheckPathExists = True

        'ダイアログを表示する
        If odlg.ShowDialog() = DialogResult.OK Then
            ' Only OK changes psFileNm. On cancel it keeps the value passed in, so a caller that
            ' passed a folder gets that same folder back.
            psFileNm = odlg.FileName
        End If
        odlg.Dispose()

    End Sub

    '**************************************************************
    '*機能      :ボタン押下処理
    '*
    '*機能説明  :
    '*
    '*戻り値    :
    '*
    '*備考      :
    '**************************************************************
    Private Sub pvsub_ButtonKeyStop(ByVal poSender As Object, _
                                  ByVal poE As System.Windows.Forms.PreviewKeyDownEventArgs)

        Select Case poE.KeyCode
            ' Marking arrow keys as input keys lets the control receive them in its key events,
            ' instead of the form using them to move focus between controls.
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                '左上右下の場合、True
                poE.IsInputKey = True
        End Select

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      :評価入力画面を表示する
    '
    '機能説明  :
    '
    '備考      :
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub pvsub_Bi()
        Dim obj As New HyokaInputf01

        With obj
            ' If start-up fails, the form is closed without exchanging any fields, so the shared
            ' fields keep their current values.
            If .pufnc_Start = False Then
                .Close()
            Else
                ' The six shared fields are copied into the child before ShowDialog, which blocks
                ' until the child closes. Reading them back afterwards picks up whatever the child
                ' changed.
                .pJiShori = pvsJiShori
                .pShoriMode = pvsShoriMode
                .pChosaYmd = pvoChosaYmd
                .pChosaNen = pviChosaNen
                .pKanjaId = pvsKanjaId
                .pEdaNo = pviEdaNo
                .ShowDialog()
                pvsJiShori = .pJiShori
                pvsShoriMode = .pShoriMode
                pvoChosaYmd = .pChosaYmd
                pviChosaNen = .pChosaNen
                pvsKanjaId = .pKanjaId
                pviEdaNo = .pEdaNo
                ' pusub_End runs while the form object is still alive, before Close and Dispose.
                .pusub_End()
                .Close()
                .Dispose()
            End If
        End With
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      :評価入力画面を表示する
    '
    '機能説明  :
    '
    '備考      :
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub pvsub_Fai()
        ' This launcher follows the same start, exchange and teardown sequence as pvsub_Bi, using
        ' HyokaInputf02.
        Dim obj As New HyokaInputf02

        With obj
            If .pufnc_Start = False Then
                .Close()
            Else
                .pJiShori = pvsJiShori
                .pShoriMode = pvsShoriMode
                .pChosaYmd = pvoChosaYmd
                .pChosaNen = pviChosaNen
                .pKanjaId = pvsKanjaId
                .pEdaNo = pviEdaNo
                .ShowDialog()
                pvsJiShori = .pJiShori
                pvsShoriMode = .pShoriMode
                pvoChosaYmd = .pChosaYmd
                pviChosaNen = .pChosaNen
                pvsKanjaId = .pKanjaId
                pviEdaNo = .pEdaNo
                .pusub_End()
                .Close()
                .Dispose()
            End If
        End With
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      :評価入力画面を表示する
    '
    '機能説明  :
    '
    '備考      :
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub pvsub_Sdl()
        ' This launcher repeats the sequence with HyokaInputf03. A change to the exchanged fields
        ' has to be made in all three launchers.
        Dim obj As New HyokaInputf03

        With obj
            If .pufnc_Start = False Then
                .Close()
            Else
                .pJiShori = pvsJiShori
                .pShoriMode = pvsShoriMode
                .pChosaYmd = pvoChosaYmd
                .pChosaNen = pviChosaNen
                .pKanjaId = pvsKanjaId
                .pEdaNo = pviEdaNo
                .ShowDialog()
                pvsJiShori = .pJiShori
                pvsShoriMode = .pShoriMode
                pvoChosaYmd = .pChosaYmd
                pviChosaNen = .pChosaNen
                pvsKanjaId = .pKanjaId
                pviEdaNo = .pEdaNo
                .pusub_End()
                .Close()
                .Dispose()
            End If
        End With
    End Sub

End Class
