' Loads one assessment record for the key shown on the form (survey year, patient ID and branch
' number) from three Access tables through OleDb. The SDL reader fills the survey date, the age,
' the eleven answer option groups and six pairs of standard-value labels. It runs a second query
' on the same command and connection after closing the first reader. The BI and FAI readers only
' test whether a matching row exists. All three share one pattern: the function-name variable
' starts False and is set True as an error flag, every path reaches the cleanup after End Try, and
' the flag is inverted on return so True means success.
Option Explicit On

Partial Public Class HyokaInputf03
    Inherits System.Windows.Forms.Form

#Region "SDL"
    '********************************************************************************
    '機能      :データベースからSDLの情報を読み込む
    '返り値    :True  = 読込成功
    '　　　    :False = 読込失敗
    '機能説明  :データベースからデータの読み込みを行います。
    '********************************************************************************
    Private Function pvfnc_SdlRead() As Boolean

        ' Stays Nothing until pufnc_ExecuteReader hands back a reader, so the cleanup after End
        ' Try can tell whether there is anything to close.
        Dim voSqlReader As OleDb.OleDbDataReader

        Dim voDbConnect As OleDb.OleDbConnection
        Dim voDbCommand As OleDb.OleDbCommand

        'インスタンス生成
        voDbConnect = New OleDb.OleDbConnection
        voDbCommand = New OleDb.OleDbCommand

        ' The function-name variable is an error flag here, not the result: True marks a failure,
        ' and the If at the end turns it into a False return.
        pvfnc_SdlRead = False

        Try
            'データベース接続オープン
            If _comDatabase.pufnc_DBOpen(voDbConnect, "..\Mdb\Data.Mdb") = False Then
                ' A failed open jumps past the query, and Exit Try still lets the reader, command
                ' and connection cleanup after End Try run.
                pvfnc_SdlRead = True
                Exit Try
            End If

            'コマンドオブジェクトのプロパティを設定
            With voDbCommand
                .Connection = voDbConnect
                .CommandType = CommandType.Text
            End With

            'データ取得SQL文
            Dim vpsSQLText As String = ""

            'データ取得SQL文
            vpsSQLText = "SELECT "
            vpsSQLText = vpsSQLText + "* "
            vpsSQLText = vpsSQLText + "FROM td_Sdl "
            ' The OleDb provider binds these @ markers by position, not by name, so the
            ' Parameters.Add calls below must keep the same order as the markers in this text.
            vpsSQLText = vpsSQLText + "WHERE chosa_nen = @chosa_nen "
            vpsSQLText = vpsSQLText + "AND kanja_id = @kanja_id "
            vpsSQLText = vpsSQLText + "AND eda_no = @eda_no"

            With voDbCommand
                .CommandText = vpsSQLText

                'パラメータを追加
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDb.OleDbType.Integer)

                ' Values are taken straight from the key controls, so the row read is the one
                ' whose key is on screen at the moment of the call.
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                .Parameters("@eda_no").Value = ucnEdaNo.ucValue

            End With

            ' A False return from the helper counts as a failure, and no further message is shown
            ' here.
            If _comDatabase.pufnc_ExecuteReader(voDbCommand, "SDLﾃﾞｰﾀ取得", voSqlReader) = False Then
                pvfnc_SdlRead = True
                Exit Try
            End If

            With voSqlReader
                If .HasRows = True Then

                    ' Only the first matching row is read; any further rows for the same key are
                    ' ignored.
                    .Read()

                    ' A null survey date leaves ucdChosaYmd as it was, and the age calculation
                    ' below then uses that earlier date.
                    If IsDBNull(voSqlReader.Item("chosa_ymd")) = False Then
                        ucdChosaYmd.ucDate = voSqlReader.Item("chosa_ymd")
                    End If

                    '年齢計算
                    If IsDate(ucdBirthYmd.ucValueSeireki) AndAlso CDate(ucdBirthYmd.ucValueSeireki) < ucdChosaYmd.ucDateTimeValue Then
                        ' Age is computed only when the birth date parses as a date and is
                        ' strictly earlier than the survey date; AndAlso keeps CDate from running
                        ' on an unparsable value.
                        ucnNenrei.Text = CStr(pvoComProc.pufnc_Nenrei(ucdBirthYmd.ucDateTimeValue, ucdChosaYmd.ucDateTimeValue))
                    Else
                        ' Fallback age 0 for a blank, invalid or not-earlier birth date. This age
                        ' also selects the standard-value band below, so an age of 0 looks up the
                        ' band that contains 0.
                        ucnNenrei.Text = CStr(0)
                    End If

                    ' Each answer column q010kbn to q110kbn checks one of five radio buttons, 0 to
                    ' 4, on the embedded control. pufnc_DBNullToZero turns a null into 0, so an
                    ' unanswered question shows option 0 checked. A value outside 0 to 4 matches
                    ' no Case and leaves that question's buttons unchanged.
                    With ucHyokaInputf031
                        '問1
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q010kbn"))
                            Case 0
                                .optQ010_0.Checked = True
                            Case 1
                                .optQ010_1.Checked = True
                            Case 2
                                .optQ010_2.Checked = True
                            Case 3
                                .optQ010_3.Checked = True
                            Case 4
                                .optQ010_4.Checked = True
                        End Select

                        '問2
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q020kbn"))
                            Case 0
                                .optQ020_0.Checked = True
                            Case 1
                                .optQ020_1.Checked = True
                            Case 2
                                .optQ020_2.Checked = True
                            Case 3
                                .optQ020_3.Checked = True
                            Case 4
                                .optQ020_4.Checked = True
                        End Select

                        '問3
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q030kbn"))
                            Case 0
                                .optQ030_0.Checked = True
                            Case 1
                                .optQ030_1.Checked = True
                            Case 2
                                .optQ030_2.Checked = True
                            Case 3
                                .optQ030_3.Checked = True
                            Case 4
                                .optQ030_4.Checked = True
                        End Select

                        '問4
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q040kbn"))
                            Case 0
                                .optQ040_0.Checked = True
                            Case 1
                                .optQ040_1.Checked = True
                            Case 2
                                .optQ040_2.Checked = True
                            Case 3
                                .optQ040_3.Checked = True
                            Case 4
                                .optQ040_4.Checked = True
                        End Select

                        '問5
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q050kbn"))
                            Case 0
                                .optQ050_0.Checked = True
                            Case 1
                                .optQ050_1.Checked = True
                            Case 2
                                .optQ050_2.Checked = True
                            Case 3
                                .optQ050_3.Checked = True
                            Case 4
                                .optQ050_4.Checked = True
                        End Select

                        '問6
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q060kbn"))
                            Case 0
                                .optQ060_0.Checked = True
                            Case 1
                                .optQ060_1.Checked = True
                            Case 2
                                .optQ060_2.Checked = True
                            Case 3
                                .optQ060_3.Checked = True
                            Case 4
                                .optQ060_4.Checked = True
                        End Select

                        '問7
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q070kbn"))
                            Case 0
                                .optQ070_0.Checked = True
                            Case 1
                                .optQ070_1.Checked = True
                            Case 2
                                .optQ070_2.Checked = True
                            Case 3
                                .optQ070_3.Checked = True
                            Case 4
                                .optQ070_4.Checked = True
                        End Select

                        '問8
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q080kbn"))
                            Case 0
                                .optQ080_0.Checked = True
                            Case 1
                                .optQ080_1.Checked = True
                            Case 2
                                .optQ080_2.Checked = True
                            Case 3
                                .optQ080_3.Checked = True
                            Case 4
                                .optQ080_4.Checked = True
                        End Select

                        '問9
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q090kbn"))
                            Case 0
                                .optQ090_0.Checked = True
                            Case 1
                                .optQ090_1.Checked = True
                            Case 2
                                .optQ090_2.Checked = True
                            Case 3
                                .optQ090_3.Checked = True
                            Case 4
                                .optQ090_4.Checked = True
                        End Select

                        '問10
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q100kbn"))
                            Case 0
                                .optQ100_0.Checked = True
                            Case 1
                                .optQ100_1.Checked = True
                            Case 2
                                .optQ100_2.Checked = True
                            Case 3
                                .optQ100_3.Checked = True
                            Case 4
                                .optQ100_4.Checked = True
                        End Select

                        '問11
                        Select Case pvoComProc.pufnc_DBNullToZero(voSqlReader.Item("q110kbn"))
                            ' Question 11 is the last group read; a new question needs its own
                            ' column and another Select Case in the same pattern.
                            Case 0
                                .optQ110_0.Checked = True
                            Case 1
                                .optQ110_1.Checked = True
                            Case 2
                                .optQ110_2.Checked = True
                            Case 3
                                .optQ110_3.Checked = True
                            Case 4
                                .optQ110_4.Checked = True
                        End Select
                    End With

                    ' The first reader must be closed before the same command and connection run
                    ' the standard-value query, because an OleDb connection allows only one open
                    ' data reader at a time.
                    If Not voSqlReader Is Nothing Then
                        voSqlReader.Close()
                    End If

                    '標準値取得
                    vpsSQLText = "SELECT "
                    vpsSQLText = vpsSQLText + "* "
                    vpsSQLText = vpsSQLText + "FROM tm_Standard "
                    vpsSQLText = vpsSQLText + "WHERE kbn = @kbn "
                    vpsSQLText = vpsSQLText + "AND seibetsu = @seibetsu "
                    ' BETWEEN includes both ends, so a row with age_min 65 and age_max 69 matches
                    ' ages 65 through 69.
                    vpsSQLText = vpsSQLText + "AND @age Between age_min AND age_max"

                    With voDbCommand
                        ' Clearing drops the three key parameters of the first query. If they
                        ' stayed, they would be bound by position to the new markers and shift
                        ' every value.
                        .Parameters.Clear()
                        .CommandText = vpsSQLText

                        'パラメータを追加
                        .Parameters.Add("@kbn", OleDb.OleDbType.VarChar, 10)
                        .Parameters.Add("@seibetsu", OleDb.OleDbType.VarChar, 1)
                        .Parameters.Add("@age", OleDb.OleDbType.Integer)

                        .Parameters("@kbn").Value = SelectDataKind

                        ' Sex code "1" is sent only when optMan is checked; every other state,
                        ' including neither option checked, sends "2".
                        If optMan.Checked = True Then
                            .Parameters("@seibetsu").Value = "1"
                        Else
                            .Parameters("@seibetsu").Value = "2"
                        End If

                        .Parameters("@age").Value = CInt(ucnNenrei.ucValue)
                    End With

                    ' A failure here marks the whole read as failed, even though the date, age and
                    ' answer fields have already been filled on screen.
                    If _comDatabase.pufnc_ExecuteReader(voDbCommand, _
                                                    "標準値取得", _
                                                    voSqlReader) = False Then
                        pvfnc_SdlRead = True
                        Exit Try
                    End If

                    With voSqlReader
                        If .HasRows = True Then
                            .Read()

                            ' Each st/sth value is shown with one decimal place and at least one
                            ' digit before the point: 12.345 gives "12.3", 0.5 gives "0.5" and 7
                            ' gives "7.0".
                            StandardValue1Label.Text = Format(voSqlReader.Item("st1"), "#0.0")
                            StandardHighValue1Label.Text = Format(voSqlReader.Item("sth1"), "#0.0")
                            StandardValue2Label.Text = Format(voSqlReader.Item("st2"), "#0.0")
                            StandardHighValue2Label.Text = Format(voSqlReader.Item("sth2"), "#0.0")
                            StandardValue3Label.Text = Format(voSqlReader.Item("st3"), "#0.0")
                            StandardHighValue3Label.Text = Format(voSqlReader.Item("sth3"), "#0.0")
                            StandardValue4Label.Text = Format(voSqlReader.Item("st4"), "#0.0")
                            StandardHighValue4Label.Text = Format(voSqlReader.Item("sth4"), "#0.0")
                            StandardValue5Label.Text = Format(voSqlReader.Item("st5"), "#0.0")
                            StandardHighValue5Label.Text = Format(voSqlReader.Item("sth5"), "#0.0")
                            StandardValue6Label.Text = Format(voSqlReader.Item("st6"), "#0.0")
                            StandardHighValue6Label.Text = Format(voSqlReader.Item("sth6"), "#0.0")

                        Else
                            ' When no band matches the kind, sex and age, all twelve labels are
                            ' blanked so values from an earlier record do not remain; this is not
                            ' treated as a failure.
                            StandardValue1Label.Text = ""
                            StandardHighValue1Label.Text = ""
                            StandardValue2Label.Text = ""
                            StandardHighValue2Label.Text = ""
                            StandardValue3Label.Text = ""
                            StandardHighValue3Label.Text = ""
                            StandardValue4Label.Text = ""
                            StandardHighValue4Label.Text = ""
                            StandardValue5Label.Text = ""
                            StandardHighValue5Label.Text = ""
                            StandardValue6Label.Text = ""
                            StandardHighValue6Label.Text = ""

                        End If
                    End With

                Else
                    ' No SDL row. When pvsShoriMode is empty, a pvfnc_SelSwGet result of 2 is
                    ' accepted silently and the controls are left as they were. Any other result
                    ' shows the not-registered message and fails. When pvsShoriMode is set, the
                    ' read fails with no message.
                    If pvsShoriMode = "" Then
                        If pvfnc_SelSwGet() <> 2 Then
                            MsgBox("未登録です。", MsgBoxStyle.Critical, "エラーメッセージ")
                            pvfnc_SdlRead = True
                        End If
                    Else
                        pvfnc_SdlRead = True
                    End If
                End If
            End With

        Catch voExcept As Exception

            ' Any exception in the body ends here with a message built from pufnc_ExceptionEdit
            ' and a failure result; the cleanup after End Try still runs.
            MsgBox("患者IDﾁｪｯｸ" & _comExecutor.pufnc_ExceptionEdit(voExcept), _
                                  MsgBoxStyle.Critical, _
                                  "System Error")

            pvfnc_SdlRead = True

        End Try

        ' Cleanup shared by every path, whether the body finished, left through Exit Try or went
        ' through Catch. It closes whichever reader the variable holds last.
        If Not voSqlReader Is Nothing Then
            voSqlReader.Close()
        End If

        ' The command is disposed first, and then the connection is closed through the shared
        ' database helper.
        voDbCommand.Dispose()
        _comDatabase.pusub_DBClose(voDbConnect)

        ' Inverts the error flag, so a True flag from the body becomes a False return, meaning the
        ' read failed.
        If pvfnc_SdlRead = True Then
            Return False
        End If

        Return True

    End Function
#End Region

#Region "BI"
    '********************************************************************************
    '機能      :データベースからBIの情報を読み込む
    '返り値    :True  = 読込成功
    '　　　    :False = 読込失敗
    '機能説明  :データベースからデータの読み込みを行います。
    '********************************************************************************
    Private Function pvfnc_BiRead() As Boolean

        Dim voSqlReader As OleDb.OleDbDataReader

        Dim voDbConnect As OleDb.OleDbConnection
        Dim voDbCommand As OleDb.OleDbCommand

        'インスタンス生成
        voDbConnect = New OleDb.OleDbConnection
        voDbCommand = New OleDb.OleDbCommand

        ' Same inverted error flag as the SDL read: True marks failure, and the function then
        ' returns False.
        pvfnc_BiRead = False

        Try
            'データベース接続オープン
            If _comDatabase.pufnc_DBOpen(voDbConnect, "..\Mdb\Data.Mdb") = False Then
                ' A failed open skips the query but still reaches the cleanup after End Try.
                pvfnc_BiRead = True
                Exit Try
            End If

            'コマンドオブジェクトのプロパティを設定
            With voDbCommand
                .Connection = voDbConnect
                .CommandType = CommandType.Text
            End With

            'データ取得SQL文
            Dim vpsSQLText As String = ""

            'データ取得SQL文
            vpsSQLText = "SELECT chosa_nen,kanja_id,eda_no "
            ' Only the key columns are selected, because this function checks nothing but whether
            ' the row exists.
            vpsSQLText = vpsSQLText + "FROM td_Bi "
            vpsSQLText = vpsSQLText + "WHERE chosa_nen = @chosa_nen "
            vpsSQLText = vpsSQLText + "AND kanja_id = @kanja_id "
            vpsSQLText = vpsSQLText + "AND eda_no = @eda_no"

            With voDbCommand
                .CommandText = vpsSQLText

                'パラメータを追加
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDb.OleDbType.Integer)

                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                ' Same positional binding as the SDL query: the Add order must match the marker
                ' order in the SQL text.
                .Parameters("@eda_no").Value = ucnEdaNo.ucValue

            End With

            If _comDatabase.pufnc_ExecuteReader(voDbCommand, "BIﾃﾞｰﾀ取得", voSqlReader) = False Then
                pvfnc_BiRead = True
                Exit Try
            End If

            With voSqlReader
                ' A matching row needs no further work; its existence alone counts as success.
                If .HasRows = True Then

                Else

                    ' With no row, pvfnc_SelSwGet results 6 and 4 make the read fail without a
                    ' message here, and any other result succeeds. OrElse calls pvfnc_SelSwGet a
                    ' second time only when the first call did not return 6.
                    If pvfnc_SelSwGet() = 6 OrElse pvfnc_SelSwGet() = 4 Then
                        pvfnc_BiRead = True
                    End If

                End If

            End With

        Catch voExcept As Exception

            MsgBox("患者IDﾁｪｯｸ" & _comExecutor.pufnc_ExceptionEdit(voExcept), _
                                  MsgBoxStyle.Critical, _
                                  "System Error")

            ' Any exception is reported, and the read fails; the cleanup below still runs.
            pvfnc_BiRead = True

        End Try

        ' Only one reader is opened in this function, so this closes it when ExecuteReader has
        ' supplied one.
        If Not voSqlReader Is Nothing Then
            voSqlReader.Close()
        End If

        voDbCommand.Dispose()
        _comDatabase.pusub_DBClose(voDbConnect)

        ' True from the body becomes a False return; only an untouched flag gives True.
        If pvfnc_BiRead = True Then
            Return False
        End If

        Return True

    End Function
#End Region

#Region "FAI"
    '********************************************************************************
    '機能      :データベースからFAIの情報を読み込む
    '返り値    :True  = 読込成功
    '　　　    :False = 読込失敗
    '機能説明  :データベースからデータの読み込みを行います。
    '********************************************************************************
    Private Function pvfnc_FaiRead() As Boolean

        Dim voSqlReader As OleDb.OleDbDataReader

        Dim voDbConnect As OleDb.OleDbConnection
        Dim voDbCommand As OleDb.OleDbCommand

        'インスタンス生成
        voDbConnect = New OleDb.OleDbConnection
        voDbCommand = New OleDb.OleDbCommand

        ' Error flag as in the other readers: it starts False, and any failure sets it True.
        pvfnc_FaiRead = False

        Try
            'データベース接続オープン
            If _comDatabase.pufnc_DBOpen(voDbConnect, "..\Mdb\Data.Mdb") = False Then
                pvfnc_FaiRead = True
                Exit Try
            End If

            'コマンドオブジェクトのプロパティを設定
            With voDbCommand
                .Connection = voDbConnect
                .CommandType = CommandType.Text
            End With

            'データ取得SQL文
            Dim vpsSQLText As String = ""

            'データ取得SQL文
            vpsSQLText = "SELECT chosa_nen,kanja_id,eda_no "
            ' Existence check on td_Fai, so only the key columns are read.
            vpsSQLText = vpsSQLText + "FROM td_Fai "
            vpsSQLText = vpsSQLText + "WHERE chosa_nen = @chosa_nen "
            vpsSQLText = vpsSQLText + "AND kanja_id = @kanja_id "
            vpsSQLText = vpsSQLText + "AND eda_no = @eda_no"


            With voDbCommand
                .CommandText = vpsSQLText

                'パラメータを追加
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDb.OleDbType.Integer)

                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                ' The three key values come from the same controls as the other two reads, so all
                ' three functions look up the same record key.
                .Parameters("@eda_no").Value = ucnEdaNo.ucValue

            End With

            If _comDatabase.pufnc_ExecuteReader(voDbCommand, "FAIﾃﾞｰﾀ取得", voSqlReader) = False Then
                pvfnc_FaiRead = True
                Exit Try
            End If

            With voSqlReader
                ' A found row is success with nothing else to load.
                If .HasRows = True Then

                Else
                    ' A missing row fails only for pvfnc_SelSwGet results 6 or 4, matching the BI
                    ' rule; for any other result the absence is accepted.
                    If pvfnc_SelSwGet() = 6 OrElse pvfnc_SelSwGet() = 4 Then
                        pvfnc_FaiRead = True
                    End If

                End If
            End With

        Catch voExcept As Exception

            MsgBox("患者IDﾁｪｯｸ" & _comExecutor.pufnc_ExceptionEdit(voExcept), _
                                  MsgBoxStyle.Critical, _
                                  "System Error")

            ' An exception always ends as a failed read after the message box.
            pvfnc_FaiRead = True

        End Try

        ' Closes the reader if one was obtained, whichever way the Try was left.
        If Not voSqlReader Is Nothing Then
            voSqlReader.Close()
        End If

        voDbCommand.Dispose()
        _comDatabase.pusub_DBClose(voDbConnect)

        If pvfnc_FaiRead = True Then
            Return False
        End If

        ' Reached only when the error flag stayed False on every path above.
        Return True

    End Function
#End Region

End Class
