' Loads saved evaluation data for the patient ID, survey year and branch number shown on the form.
' It does this through three OleDb read routines, each of which opens its own connection, runs one
' parameterised query keyed on those three controls and reports success as a Boolean. The FAI
' routine fills fifteen four-choice option groups and the computed age, then uses the age and the
' selected sex to fetch reference values into twelve labels. The BI and SDL routines only check
' whether a matching row exists. Each routine sends every outcome, exceptions included, through
' its own END_PROC label, which closes the reader, disposes the command and closes the connection
' before the flag becomes the result.
Partial Public Class HyokaInputf02
    Inherits System.Windows.Forms.Form

#Region "定数"
#End Region

#Region "インスタンス変数"
    '---共通クラス化対応--2007.07.06---------------------------↓
    '---共通クラス化対応--2007.07.06---------------------------↑
#End Region

#Region "コントロール"
#End Region

#Region "FAIﾃﾞｰﾀ取得"
    ''' <summary>
    ''' FAIﾃﾞｰﾀ、標準値を画面に表示する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function pvfnc_FaiRead() As Boolean
        'コネクションオブジェクト
        Dim loConn As New OleDb.OleDbConnection

        'コマンドオブジェクト
        Dim loCmd As New OleDb.OleDbCommand

        'データリーダーオブジェクト
        Dim loDr As OleDb.OleDbDataReader

        ' Returns True after the FAI row has been shown. With no row, it returns True only when
        ' pvsShoriMode = "" and pvfnc_SelSwGet returns 2. In every other case it returns False: a
        ' failed open or read, an exception, a missing row under another mode, or after the
        ' "未登録です。" message.
        Dim lblnErrFlg As Boolean                   'ｴﾗｰﾌﾗｸﾞ
        ' Holds the FAI query first, then is overwritten with the standard-value query once the
        ' first reader has been consumed.
        Dim lsSql As String                         'SQL世紀文字列

        'ｴﾗｰﾌﾗｸﾞをFalseに初期化
        lblnErrFlg = False

        'SQL文の初期値を設定
        lsSql = ""

        ' An exception anywhere in this block goes to the Catch, which shows a message and sets
        ' the flag, so the caller gets False instead of the exception.
        Try
            'データベースのオープン
            If _database.pufnc_DBOpen(loConn, "..\Mdb\Data.Mdb") = False Then

                'エラーフラグをTRUEに設定
                lblnErrFlg = True

                'プロシージャを抜ける
                GoTo END_PROC
            End If

            'コマンドオブジェクトの設定
            With loCmd
                ' The connection opened by pufnc_DBOpen above is attached here, and this same
                ' command object is reused later for the standard-value query.
                .Connection = loConn
                .CommandType = CommandType.Text
            End With

            'SQL文の設定
            lsSql = "SELECT * FROM td_Fai " & _
                    "WHERE chosa_nen = @chosa_nen " & _
                    "AND kanja_id = @kanja_id AND eda_no = @eda_no"

            ' OleDb binds parameters by position, not by name, so the Add calls must follow the
            ' order of the placeholders in the SQL: year, patient ID, branch number.
            With loCmd
                'SQL文の設定
                .CommandText = lsSql

                'ﾊﾟﾗﾒｰﾀ調査年の設定
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)

                '---外字対応--2007.06.25-----------------------------------------↓
                'ﾊﾟﾗﾒｰﾀ患者IDの設定
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                '---外字対応--2007.06.25-----------------------------------------↑
                'ﾊﾟﾗﾒｰﾀ枝番の設定
                .Parameters.Add("@eda_no", OleDb.OleDbType.Integer)

                ' パラメータの値を設定
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                ' The patient ID parameter was declared as VarChar with a size of 6.
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                ' The year text and this branch value are converted to the Integer parameter type
                ' when the command runs; a value that can't be converted ends in the Catch.
                .Parameters("@eda_no").Value = ucnEdaNo.ucValue
            End With

            '患者票データの読み込み
            If _database.pufnc_ExecuteReader(loCmd, "FAIﾃﾞｰﾀ取得", loDr) = False Then

                'エラーフラグをTRUEに設定
                lblnErrFlg = True

                'プロシージャを抜ける
                GoTo END_PROC
            End If

            ' HasRows is tested before Read. Only the first matching row is used, and the Else
            ' branches below decide whether a missing row counts as failure.
            If loDr.HasRows() = True Then

                '取得したデータを画面に設定する
                loDr.Read()

                '調査日を設定
                If IsDBNull(loDr.Item("chosa_ymd")) = False Then
                    ' A null survey date leaves the control's earlier date in place, and the age
                    ' calculation below then uses that earlier date.
                    ucdChosaYmd.ucDate = loDr.Item("chosa_ymd")
                End If

                '年齢の計算
                If IsDate(ucdBirthYmd.ucValueSeireki) = True AndAlso _
                        ucdBirthYmd.ucValueSeireki < ucdChosaYmd.ucDateTimeValue Then

                    ' Age is computed only when the birth date is a valid date and falls before
                    ' the survey date; the result becomes the @age parameter of the standard-value
                    ' lookup.
                    ucnNenrei.Text = pvoComProc.pufnc_Nenrei(ucdBirthYmd.ucDateTimeValue, ucdChosaYmd.ucDateTimeValue)
                Else
                    ' An invalid birth date, or one not before the survey date, gives age 0, so
                    ' the lookup below searches the 0-year age range.
                    ucnNenrei.Text = 0
                End If

                'Q10～Q150までの設定
                With ucHyokaInputf021
                    ' pufnc_DBNullToZero turns a null column into 0, so a null answer checks
                    ' option _0. Each column qNNNkbn maps to optQNNN_k; for example, q010kbn = 2
                    ' checks optQ010_2. A value outside 0–3 checks nothing and leaves that group
                    ' as it was.
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q010kbn"))
                        Case 0
                            .optQ010_0.Checked = True
                        Case 1
                            .optQ010_1.Checked = True
                        Case 2
                            .optQ010_2.Checked = True
                        Case 3
                            .optQ010_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q020kbn"))
                        Case 0
                            .optQ020_0.Checked = True
                        Case 1
                            .optQ020_1.Checked = True
                        Case 2
                            .optQ020_2.Checked = True
                        Case 3
                            .optQ020_3.Checked = True
                    End Select
                    ' The same 0–3 mapping is repeated for each of the fifteen questions, Q010
                    ' through Q150 in steps of 10.
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q030kbn"))
                        Case 0
                            .optQ030_0.Checked = True
                        Case 1
                            .optQ030_1.Checked = True
                        Case 2
                            .optQ030_2.Checked = True
                        Case 3
                            .optQ030_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q040kbn"))
                        Case 0
                            .optQ040_0.Checked = True
                        Case 1
                            .optQ040_1.Checked = True
                        Case 2
                            .optQ040_2.Checked = True
                        Case 3
                            .optQ040_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q050kbn"))
                        Case 0
                            .optQ050_0.Checked = True
                        Case 1
                            .optQ050_1.Checked = True
                        Case 2
                            .optQ050_2.Checked = True
                        Case 3
                            .optQ050_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q060kbn"))
                        Case 0
                            .optQ060_0.Checked = True
                        Case 1
                            .optQ060_1.Checked = True
                        Case 2
                            .optQ060_2.Checked = True
                        Case 3
                            .optQ060_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q070kbn"))
                        Case 0
                            .optQ070_0.Checked = True
                        Case 1
                            .optQ070_1.Checked = True
                        Case 2
                            .optQ070_2.Checked = True
                        Case 3
                            .optQ070_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q080kbn"))
                        Case 0
                            .optQ080_0.Checked = True
                        Case 1
                            .optQ080_1.Checked = True
                        Case 2
                            .optQ080_2.Checked = True
                        Case 3
                            .optQ080_3.Checked = True
                    End Select
                    ' Any new answer value would need a matching Case in every group, because
                    ' unmatched values are silently ignored.
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q090kbn"))
                        Case 0
                            .optQ090_0.Checked = True
                        Case 1
                            .optQ090_1.Checked = True
                        Case 2
                            .optQ090_2.Checked = True
                        Case 3
                            .optQ090_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q100kbn"))
                        Case 0
                            .optQ100_0.Checked = True
                        Case 1
                            .optQ100_1.Checked = True
                        Case 2
                            .optQ100_2.Checked = True
                        Case 3
                            .optQ100_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q110kbn"))
                        Case 0
                            .optQ110_0.Checked = True
                        Case 1
                            .optQ110_1.Checked = True
                        Case 2
                            .optQ110_2.Checked = True
                        Case 3
                            .optQ110_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q120kbn"))
                        Case 0
                            .optQ120_0.Checked = True
                        Case 1
                            .optQ120_1.Checked = True
                        Case 2
                            .optQ120_2.Checked = True
                        Case 3
                            .optQ120_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q130kbn"))
                        Case 0
                            .optQ130_0.Checked = True
                        Case 1
                            .optQ130_1.Checked = True
                        Case 2
                            .optQ130_2.Checked = True
                        Case 3
                            .optQ130_3.Checked = True
                    End Select
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q140kbn"))
                        Case 0
                            .optQ140_0.Checked = True
                        Case 1
                            .optQ140_1.Checked = True
                        Case 2
                            .optQ140_2.Checked = True
                        Case 3
                            .optQ140_3.Checked = True
                    End Select
                    ' Last of the fifteen groups; after it, nothing more is read from the FAI row.
                    Select Case pvoComProc.pufnc_DBNullToZero(loDr.Item("q150kbn"))
                        Case 0
                            .optQ150_0.Checked = True
                        Case 1
                            .optQ150_1.Checked = True
                        Case 2
                            .optQ150_2.Checked = True
                        Case 3
                            .optQ150_3.Checked = True
                    End Select
                End With

                'データリーダーのクローズ
                If Not loDr Is Nothing Then
                    ' The reader has to be closed before the same connection runs the next
                    ' ExecuteReader, because an OleDb connection allows only one open data reader
                    ' at a time.
                    loDr.Close()
                End If

                '取り込みの標準値を取得
                'SQL文の設定
                lsSql = "SELECT * FROM tm_Standard " & _
                        "WHERE kbn = @kbn AND seibetsu = @seibetsu " & _
                        "AND @age Between age_min AND age_max"

                ' The second query reuses the command, connection and loDr variable, so the
                ' END_PROC cleanup applies to the standard-value reader as well.
                With loCmd
                    'SQL文の設定
                    .Parameters.Clear()
                    ' Parameters.Clear above removes the three FAI parameters; without it they
                    ' would stay first in the collection and positional binding would feed them
                    ' into @kbn, @seibetsu and @age.
                    .CommandText = lsSql

                    '区分の設定
                    .Parameters.Add("@kbn", OleDb.OleDbType.VarChar, 10)

                    '性別の設定
                    .Parameters.Add("@seibetsu", OleDb.OleDbType.VarChar, 1)

                    '年齢の設定
                    .Parameters.Add("@age", OleDb.OleDbType.Integer)

                    '区分の設定
                    .Parameters("@kbn").Value = FaiKbnCode

                    '性別の設定
                    If optMan.Checked = True Then
                        ' Sex is sent as "1" when optMan is checked.
                        .Parameters("@seibetsu").Value = "1"
                    Else
                        ' Any other state, including no sex option checked, sends "2".
                        .Parameters("@seibetsu").Value = "2"
                    End If

                    '年齢の設定
                    .Parameters("@age").Value = CInt(ucnNenrei.ucValue)
                End With

                '標準値の読み込み
                If _database.pufnc_ExecuteReader(loCmd, "標準値取得", loDr) = False Then

                    'エラーフラグをTRUEに設定
                    lblnErrFlg = True

                    'プロシージャを抜ける
                    GoTo END_PROC
                End If

                ' The age matches every row whose inclusive age_min–age_max range contains it.
                ' Only the first returned row is read, so with overlapping ranges the result
                ' depends on row order.
                If loDr.HasRows() = True Then

                    '取得したデータを画面に設定する
                    loDr.Read()

                    ' Format "#0.0" gives exactly one decimal; for example, 7 shows as "7.0" and
                    ' 12.34 as "12.3".
                    StandardLabel1.Text = Format(loDr.Item("st1"), "#0.0")
                    StandardHighLabel1.Text = Format(loDr.Item("sth1"), "#0.0")
                    StandardLabel2.Text = Format(loDr.Item("st2"), "#0.0")
                    StandardHighLabel2.Text = Format(loDr.Item("sth2"), "#0.0")
                    StandardLabel3.Text = Format(loDr.Item("st3"), "#0.0")
                    StandardHighLabel3.Text = Format(loDr.Item("sth3"), "#0.0")
                    StandardLabel4.Text = Format(loDr.Item("st4"), "#0.0")
                    StandardHighLabel4.Text = Format(loDr.Item("sth4"), "#0.0")
                    StandardLabel5.Text = Format(loDr.Item("st5"), "#0.0")
                    StandardHighLabel5.Text = Format(loDr.Item("sth5"), "#0.0")
                    ' Columns st6 and sth6 go to the group labels, while st1–st5 and sth1–sth5 go
                    ' to the numbered labels.
                    StandardLabelGroup.Text = Format(loDr.Item("st6"), "#0.0")
                    StandardHighLabelGroup.Text = Format(loDr.Item("sth6"), "#0.0")
                Else

                    'テキストを空にする
                    StandardLabel1.Text = ""
                    ' All twelve labels are cleared when no standard row matches, so values from a
                    ' previous patient or age aren't left on screen.
                    StandardHighLabel1.Text = ""
                    StandardLabel2.Text = ""
                    StandardHighLabel2.Text = ""
                    StandardLabel3.Text = ""
                    StandardHighLabel3.Text = ""
                    StandardLabel4.Text = ""
                    StandardHighLabel4.Text = ""
                    StandardLabel5.Text = ""
                    StandardHighLabel5.Text = ""
                    StandardLabelGroup.Text = ""
                    ' Clearing covers the same twelve labels that the branch above fills.
                    StandardHighLabelGroup.Text = ""
                End If

            ElseIf pvsShoriMode = "" Then

                '登録処理の場合、患者データからのコピーでない場合

                '処理選択区分の取得
                If pvfnc_SelSwGet() <> 2 Then

                    'メッセージを表示
                    MsgBox("未登録です。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "エラーメッセージ")

                    'エラーフラグをTRUEに設定
                    lblnErrFlg = True

                    'プロシージャを抜ける
                    GoTo END_PROC
                End If
            Else

                'エラーフラグをTRUEに設定
                lblnErrFlg = True

                'プロシージャを抜ける
                GoTo END_PROC
            End If
        Catch loExcept As Exception
            '例外が発生した時の処理

            'ｴﾗｰﾒｯｾｰｼﾞの表示
            MsgBox("患者IDﾁｪｯｸ" & _exceptionEditor.pufnc_ExceptionEdit(loExcept), MsgBoxStyle.Critical, "System Error")

            'エラーフラグをTRUEに設定
            lblnErrFlg = True

            'プロシージャを抜ける
            GoTo END_PROC
        End Try

' Every path arrives here: normal completion, each GoTo and the Catch. loDr is still Nothing if
' the database never opened or the first read did not return a reader.
END_PROC:

        'ﾃﾞｰﾀﾘｰﾀﾞｰのｸﾛｰｽﾞ
        If Not loDr Is Nothing Then
            ' On the FAI path the first reader was already closed above; this closes whichever
            ' reader loDr refers to last.
            loDr.Close()
        End If

        'コマンドオブジェクトの開放
        loCmd.Dispose()

        'データベースのクローズ
        _database.pusub_DBClose(loConn)

        'ﾘﾀｰﾝコードの設定
        If lblnErrFlg = True Then
            ' The function's name is assigned to set the return value, so the flag set on any path
            ' decides the result here.
            pvfnc_FaiRead = False
        Else
            ' True is returned only when no path set the error flag.
            pvfnc_FaiRead = True
        End If
    End Function
#End Region

#Region "BIﾃﾞｰﾀ取得"
    ''' <summary>
    ''' BIﾃﾞｰﾀの存在確認
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function pvfnc_BiRead() As Boolean
        'コネクションオブジェクト
        Dim loConn As New OleDb.OleDbConnection
        'コマンドオブジェクト
        Dim loCmd As New OleDb.OleDbCommand
        'データリーダーオブジェクト
        Dim loDr As OleDb.OleDbDataReader

        ' pvfnc_BiRead fails on a database or read error, on an exception, or when no td_Bi row
        ' exists while pvfnc_SelSwGet returns 6 or 4. With any other selection, a missing row
        ' still returns True.
        Dim lblnErrFlg As Boolean                   'ｴﾗｰﾌﾗｸﾞ
        ' Only the one BI query is built, so the string is never reused here.
        Dim lsSql As String                         'SQL世紀文字列

        'ｴﾗｰﾌﾗｸﾞをFalseに初期化
        lblnErrFlg = False

        'SQL文の初期値を設定
        lsSql = ""

        ' The Catch shows the same "患者IDﾁｪｯｸ" message prefix that the FAI routine uses.
        Try
            'データベースのオープン
            If _database.pufnc_DBOpen(loConn, "..\Mdb\Data.Mdb") = False Then

                'エラーフラグをTRUEに設定
                lblnErrFlg = True

                'プロシージャを抜ける
                GoTo END_PROC
            End If

            'コマンドオブジェクトの設定
            With loCmd
                .Connection = loConn
                ' Only the key columns are selected, because the code checks whether a row exists
                ' and never reads any column.
                .CommandType = CommandType.Text
            End With

            'SQL文の設定
            lsSql = "SELECT chosa_nen,kanja_id,eda_no FROM td_Bi " & _
                    "WHERE chosa_nen = @chosa_nen " & _
                    "AND kanja_id = @kanja_id AND eda_no = @eda_no"

            ' Parameters are added in the order the placeholders appear, as OleDb's positional
            ' binding needs.
            With loCmd
                'SQL文の設定
                .CommandText = lsSql

                'ﾊﾟﾗﾒｰﾀ調査年の設定
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)

                '---外字対応--2007.06.25-----------------------------------------↓
                'ﾊﾟﾗﾒｰﾀ患者IDの設定
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                '---外字対応--2007.06.25-----------------------------------------↑
                'ﾊﾟﾗﾒｰﾀ枝番の設定
                .Parameters.Add("@eda_no", OleDb.OleDbType.Integer)

                ' パラメータの値を設定
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                ' These are the same three key controls the FAI and SDL reads use, so all three
                ' routines check the same record key.
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                ' The branch number comes from ucValue, while the year and ID come from Text
                ' properties.
                .Parameters("@eda_no").Value = ucnEdaNo.ucValue
            End With

            '患者票データの読み込み
            If _database.pufnc_ExecuteReader(loCmd, "BIﾃﾞｰﾀ取得", loDr) = False Then

                'エラーフラグをTRUEに設定
                lblnErrFlg = True

                'プロシージャを抜ける
                GoTo END_PROC
            End If

            ' Read is never called; HasRows alone decides the outcome.
            If loDr.HasRows() = False Then
                ' pvfnc_SelSwGet can be called twice here, once for the 6 test and again for the 4
                ' test; any value other than these two accepts a missing row.
                If pvfnc_SelSwGet() = 6 _
                    OrElse pvfnc_SelSwGet() = 4 Then

                    'エラーフラグをTRUEに設定
                    lblnErrFlg = True

                    'プロシージャを抜ける
                    GoTo END_PROC
                End If
            End If


        Catch loExcept As Exception
            '例外が発生した時の処理

            'ｴﾗｰﾒｯｾｰｼﾞの表示
            MsgBox("患者IDﾁｪｯｸ" & _exceptionEditor.pufnc_ExceptionEdit(loExcept), MsgBoxStyle.Critical, "System Error")

            'エラーフラグをTRUEに設定
            lblnErrFlg = True

            'プロシージャを抜ける
            GoTo END_PROC
        End Try

' The reader is Nothing only if the open or the read failed before a reader was assigned.
END_PROC:

        'ﾃﾞｰﾀﾘｰﾀﾞｰのｸﾛｰｽﾞ
        If Not loDr Is Nothing Then
            ' Closing here also covers the success path, since this routine never closes the
            ' reader anywhere else.
            loDr.Close()
        End If

        'コマンドオブジェクトの開放
        loCmd.Dispose()

        'データベースのクローズ
        _database.pusub_DBClose(loConn)

        'ﾘﾀｰﾝコードの設定
        If lblnErrFlg = True Then
            ' False reaches the caller for a missing row under selections 6 or 4 as well as for
            ' real errors, so the caller can't tell those cases apart.
            pvfnc_BiRead = False
        Else
            ' A found row and a missing row under any other selection both return True.
            pvfnc_BiRead = True
        End If
    End Function
#End Region

#Region "SDLﾃﾞｰﾀ取得"
    ''' <summary>
    ''' SDLﾃﾞｰﾀの存在確認
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function pvfnc_SdlRead() As Boolean
        'コネクションオブジェクト
        Dim loConn As New OleDb.OleDbConnection
        'コマンドオブジェクト
        Dim loCmd As New OleDb.OleDbCommand
        'データリーダーオブジェクト
        Dim loDr As OleDb.OleDbDataReader

        ' pvfnc_SdlRead runs the BI existence check against td_Sdl: it returns False on error, or
        ' on a missing row when pvfnc_SelSwGet returns 6 or 4.
        Dim lblnErrFlg As Boolean                   'ｴﾗｰﾌﾗｸﾞ
        Dim lsSql As String                         'SQL世紀文字列

        'ｴﾗｰﾌﾗｸﾞをFalseに初期化
        lblnErrFlg = False

        'SQL文の初期値を設定
        lsSql = ""

        ' Each routine opens and closes its own connection, so the three reads can run in any
        ' order without sharing state.
        Try
            'データベースのオープン
            If _database.pufnc_DBOpen(loConn, "..\Mdb\Data.Mdb") = False Then

                'エラーフラグをTRUEに設定
                lblnErrFlg = True

                'プロシージャを抜ける
                GoTo END_PROC
            End If

            'コマンドオブジェクトの設定
            With loCmd
                .Connection = loConn
                ' The command text is plain SQL with placeholders, not a stored query name.
                .CommandType = CommandType.Text
            End With

            'SQL文の設定
            lsSql = "SELECT chosa_nen,kanja_id,eda_no FROM td_Sdl " & _
                    "WHERE chosa_nen = @chosa_nen " & _
                    "AND kanja_id = @kanja_id AND eda_no = @eda_no"

            ' The placeholder order in lsSql (year, ID, branch) must match the order of the Add
            ' calls.
            With loCmd
                'SQL文の設定
                .CommandText = lsSql

                'ﾊﾟﾗﾒｰﾀ調査年の設定
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)

                '---外字対応--2007.06.25-----------------------------------------↓
                'ﾊﾟﾗﾒｰﾀ患者IDの設定
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                '---外字対応--2007.06.25-----------------------------------------↑
                'ﾊﾟﾗﾒｰﾀ枝番の設定
                .Parameters.Add("@eda_no", OleDb.OleDbType.Integer)

                ' パラメータの値を設定
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                ' The patient ID is bound as VarChar with a size of 6, as in the other two reads.
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                ' The values come straight from the form controls, so the query uses whatever the
                ' controls hold when this method runs.
                .Parameters("@eda_no").Value = ucnEdaNo.ucValue
            End With

            'SDLﾃﾞｰﾀの読み込み
            If _database.pufnc_ExecuteReader(loCmd, "SDLﾃﾞｰﾀ取得", loDr) = False Then

                'エラーフラグをTRUEに設定
                lblnErrFlg = True

                'プロシージャを抜ける
                GoTo END_PROC
            End If

            ' Only whether any row exists is checked; no column is read.
            If loDr.HasRows() = False Then
                ' The same 6-or-4 rule as in pvfnc_BiRead decides when a missing SDL row is an
                ' error.
                If pvfnc_SelSwGet() = 6 _
                    OrElse pvfnc_SelSwGet() = 4 Then

                    'エラーフラグをTRUEに設定
                    lblnErrFlg = True

                    'プロシージャを抜ける
                    GoTo END_PROC
                End If
            End If


        Catch loExcept As Exception
            '例外が発生した時の処理

            'ｴﾗｰﾒｯｾｰｼﾞの表示
            MsgBox("患者IDﾁｪｯｸ" & _exceptionEditor.pufnc_ExceptionEdit(loExcept), MsgBoxStyle.Critical, "System Error")

            'エラーフラグをTRUEに設定
            lblnErrFlg = True

            'プロシージャを抜ける
            GoTo END_PROC
        End Try

' The cleanup order is the same in all three routines: reader, command, connection.
END_PROC:

        'ﾃﾞｰﾀﾘｰﾀﾞｰのｸﾛｰｽﾞ
        If Not loDr Is Nothing Then
            ' The Nothing check keeps Close from being called when no reader was ever assigned.
            loDr.Close()
        End If

        'コマンドオブジェクトの開放
        loCmd.Dispose()

        'データベースのクローズ
        _database.pusub_DBClose(loConn)

        'ﾘﾀｰﾝコードの設定
        If lblnErrFlg = True Then
            ' A False result gives no message from this routine unless an exception was caught.
            pvfnc_SdlRead = False
        Else
            ' True means either that a row exists or that the current selection doesn't require
            ' one.
            pvfnc_SdlRead = True
        End If
    End Function
#End Region

End Class
