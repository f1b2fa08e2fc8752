Imports System.Data.OleDb

Partial Public Class HyokaInputf01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Proposes the next record number for the entered survey year and patient. On any failure it
    ''' returns False and puts focus back on the patient ID with the text selected for re-entry.
    ''' </summary>
    Private Function pvfnc_BiCountRead() As Boolean
        ' The connection, command and reader are declared before the Try so that the cleanup after
        ' End Try can reach them on every path, including the early exit when the database does
        ' not open.
        Dim objConne As New OleDbConnection
        Dim objComme As New OleDbCommand
        Dim objReade As OleDbDataReader = Nothing
        ' Failures set bolEndFlag instead of returning at once, so control always reaches the
        ' cleanup block and the connection is closed before the result is decided.
        Dim bolEndFlag As Boolean

        bolEndFlag = False

        Dim strSql As String = ""
        Try
            'DBオープン
            If _database.pufnc_DBOpen(objConne, "..\Mdb\Data.Mdb") = False Then
                bolEndFlag = True
                ' Exit Try jumps straight to the cleanup with the flag set. The reader is still
                ' Nothing at this point, so only the command and the connection are released.
                Exit Try
            End If

            'コマンド設定
            With objComme
                .Connection = objConne
                .CommandType = CommandType.Text
            End With

            'コマンドテキスト設定
            strSql = "SELECT MAX(eda_no) as eda_no " &
                     "FROM td_Bi " &
                     "GROUP BY chosa_nen, kanja_id " &
                     "HAVING chosa_nen = @chosa_nen AND kanja_id = @kanja_id"
            ' The rows are grouped by year and patient and then filtered with HAVING, so the query
            ' returns one row holding the highest number when that pair has records, and no row at
            ' all when it has none. HasRows below chooses between those two cases.
            With objComme
                .CommandText = strSql
                ' OleDb binds parameters by position, not by name, so these Add calls must stay in
                ' the same order as the placeholders in the SQL.
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                ' The patient parameter is declared as six-character VarChar, matching the length
                ' used for the same key in the other queries in this class.
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                ' Year text is sent to an Integer parameter, so non-numeric text fails when the
                ' command runs and ends in the catch below.
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                .Parameters("@kanja_id").Value = uctKanjaId.Text
            End With

            'データ取得
            If _database.pufnc_ExecuteReader(objComme, "BIﾃﾞｰﾀ件数取得", objReade) = False Then
                ' A False result from the helper only sets the flag, and this branch shows no
                ' message of its own.
                bolEndFlag = True
            Else
                If objReade.HasRows = True Then
                    ' Read is called once because the grouped query can yield at most one row for
                    ' a single year and patient pair.
                    objReade.Read()

                    ' The proposed record number is the highest number plus one, e.g. rows 1 and 3
                    ' give 4.
                    ucnEdaNo.Text = pvoComProc.pufnc_DBNullToZero(objReade("eda_no")) + 1
                Else
                    ' A year and patient pair with no earlier record starts numbering at 1.
                    ucnEdaNo.Text = 1
                End If
            End If
        Catch ex As Exception
            ' Any exception, such as year text that cannot bind to the Integer parameter, shows
            ' the formatted exception text and marks failure. Execution then continues to the
            ' cleanup rather than leaving the function.
            MsgBox("BIﾃﾞｰﾀ件数取得" & _exceptionFormatter.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            bolEndFlag = True
        End Try

        'DB切断
        If Not objReade Is Nothing Then
            ' The reader is closed first, then the command is disposed, and the connection is
            ' closed last through the shared helper, so nothing stays open after a success or a
            ' failure.
            objReade.Close()
        End If
        objComme.Dispose()
        _database.pusub_DBClose(objConne)

        If bolEndFlag = True Then
            ' On failure, focus returns to the patient ID field, which together with the year is
            ' the input this lookup depends on.
            With uctKanjaId
                .Focus()
                .SelectAll()
            End With
            ' False tells the caller that no record number was proposed, and ucnEdaNo may still
            ' show its earlier value.
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Loads the BI record for the year, patient and record number. It fills the survey date, age
    ''' and answers, then shows the standard values for the sex and age. It returns False on a
    ''' database error, an exception, or a missing record under the rules below.
    ''' </summary>
    Private Function pvfnc_BiRead() As Boolean
        ' This follows the same open, query, flag and cleanup pattern as the record-number lookup,
        ' but it uses a second query on the same command once the record is found.
        Dim objConne As New OleDbConnection
        Dim objComme As New OleDbCommand
        Dim objReade As OleDbDataReader = Nothing
        Dim bolEndFlag As Boolean

        bolEndFlag = False

        Dim strSql As String = ""
        Try
            'DBオープン
            If _database.pufnc_DBOpen(objConne, "..\Mdb\Data.Mdb") = False Then
                bolEndFlag = True
                ' The early exit leaves the reader as Nothing, so the cleanup skips closing it.
                Exit Try
            End If

            'コマンド設定
            With objComme
                .Connection = objConne
                .CommandType = CommandType.Text
            End With

            'コマンドテキスト設定
            strSql = "SELECT * FROM td_Bi " & _
                     "WHERE chosa_nen = @chosa_nen AND kanja_id = @kanja_id AND eda_no = @eda_no"
            ' The three parameters are added in the order year, patient, record number, which is
            ' the order of the placeholders in the WHERE clause.
            With objComme
                .CommandText = strSql
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDbType.Integer)
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                ' The record number comes from the control's ucValue, while the year and patient
                ' are taken from the Text of their fields.
                .Parameters("@eda_no").Value = ucnEdaNo.ucValue
            End With

            'データ取得
            If _database.pufnc_ExecuteReader(objComme, "BIﾃﾞｰﾀ取得", objReade) = False Then
                bolEndFlag = True
            Else
                If objReade.HasRows = True Then
                    ' Only the first returned row is read, and its answer columns fill the
                    ' question control.
                    objReade.Read()
                    ' A null survey date leaves the control's previous date in place, and the age
                    ' is then computed from that date.
                    If IsDBNull(objReade("chosa_ymd")) = False Then
                        ' The survey date is set before the age is computed, because the age check
                        ' on the next line compares against ucdChosaYmd.
                        ucdChosaYmd.ucDate = CDate(objReade("chosa_ymd"))
                    End If
                    '年齢
                    If IsDate(ucdBirthYmd.ucValueSeireki) = True AndAlso CDate(ucdBirthYmd.ucValueSeireki) < ucdChosaYmd.ucDateTimeValue Then
                        ' The age is computed only when the birth date parses as a date and falls
                        ' before the survey date. Otherwise it is set to 0, and that 0 is the age
                        ' sent to the standard-value query below.
                        ucnNenrei.Text = pvoComProc.pufnc_Nenrei(ucdBirthYmd.ucDateTimeValue, ucdChosaYmd.ucDateTimeValue)
                    Else
                        ucnNenrei.Text = 0
                    End If
                    With ucHyokaInputf011
                        ' A null answer reads as 0 and selects option 0. A value outside 0 to 2
                        ' leaves the buttons as they were.
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q010kbn"))
                            ' Each answer code from 0 to 2 checks the option button with the same
                            ' suffix, e.g. q010kbn = 1 checks optQ010_1.
                            Case 0
                                .optQ010_0.Checked = True
                            Case 1
                                .optQ010_1.Checked = True
                            Case 2
                                .optQ010_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q020kbn"))
                            Case 0
                                .optQ020_0.Checked = True
                            Case 1
                                .optQ020_1.Checked = True
                            Case 2
                                .optQ020_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q030kbn"))
                            Case 0
                                .optQ030_0.Checked = True
                            Case 1
                                .optQ030_1.Checked = True
                            Case 2
                                .optQ030_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q040kbn"))
                            Case 0
                                .optQ040_0.Checked = True
                            Case 1
                                .optQ040_1.Checked = True
                            Case 2
                                .optQ040_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q050kbn"))
                            Case 0
                                .optQ050_0.Checked = True
                            Case 1
                                .optQ050_1.Checked = True
                            Case 2
                                .optQ050_2.Checked = True
                        End Select
                        ' Unlike the other questions, q051 and q121 clear option 0 explicitly
                        ' before setting 1 or 2; keep that when editing these cases.
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q051kbn"))
                            ' For q051, code 0 checks optQ051_0 just like the other questions do.
                            ' Only codes 1 and 2 take the extra step noted above.
                            Case 0
                                .optQ051_0.Checked = True
                            Case 1
                                .optQ051_0.Checked = False
                                .optQ051_1.Checked = True
                            Case 2
                                .optQ051_0.Checked = False
                                .optQ051_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q060kbn"))
                            Case 0
                                .optQ060_0.Checked = True
                            Case 1
                                .optQ060_1.Checked = True
                            Case 2
                                .optQ060_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q070kbn"))
                            Case 0
                                .optQ070_0.Checked = True
                            Case 1
                                .optQ070_1.Checked = True
                            Case 2
                                .optQ070_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q080kbn"))
                            Case 0
                                .optQ080_0.Checked = True
                            Case 1
                                .optQ080_1.Checked = True
                            Case 2
                                .optQ080_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q090kbn"))
                            Case 0
                                .optQ090_0.Checked = True
                            Case 1
                                .optQ090_1.Checked = True
                            Case 2
                                .optQ090_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q100kbn"))
                            Case 0
                                .optQ100_0.Checked = True
                            Case 1
                                .optQ100_1.Checked = True
                            Case 2
                                .optQ100_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q110kbn"))
                            Case 0
                                .optQ110_0.Checked = True
                            Case 1
                                .optQ110_1.Checked = True
                            Case 2
                                .optQ110_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q120kbn"))
                            Case 0
                                .optQ120_0.Checked = True
                            Case 1
                                .optQ120_1.Checked = True
                            Case 2
                                .optQ120_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q121kbn"))
                            Case 0
                                .optQ121_0.Checked = True
                            Case 1
                                .optQ121_0.Checked = False
                                .optQ121_1.Checked = True
                            Case 2
                                .optQ121_0.Checked = False
                                .optQ121_2.Checked = True
                        End Select
                        Select Case pvoComProc.pufnc_DBNullToZero(objReade("q130kbn"))
                            Case 0
                                .optQ130_0.Checked = True
                            Case 1
                                .optQ130_1.Checked = True
                            Case 2
                                .optQ130_2.Checked = True
                        End Select
                    End With

                    'リーダー閉じる
                    If Not objReade Is Nothing Then
                        ' An OleDb connection allows only one open reader at a time, so the record
                        ' reader is closed before the same command and connection run the
                        ' standard-value query.
                        objReade.Close()
                    End If

                    '標準値取得
                    strSql = "SELECT * FROM tm_Standard " & _
                             "WHERE kbn = @kbn AND seibetsu = @seibetsu AND @age Between age_min AND age_max"
                    With objComme
                        ' Clear the year, patient and number parameters from the first query,
                        ' otherwise they would bind by position to the new placeholders.
                        .Parameters.Clear()

                        ' The command is reused with new text on the still-open connection, so no
                        ' second connection is opened.
                        .CommandText = strSql
                        .Parameters.Add("@kbn", OleDbType.VarChar, 10)
                        .Parameters.Add("@seibetsu", OleDbType.VarChar, 1)
                        .Parameters.Add("@age", OleDbType.Integer)
                        ' The kind, the sex and the age together pick a row whose age_min to
                        ' age_max range contains the age. Between includes both ends, so an age of
                        ' 65 matches a row with the range 65 to 69.
                        .Parameters("@kbn").Value = BiStandardKind
                        ' Anything other than the male option being checked, including neither
                        ' option checked, is sent as "2".
                        If optMan.Checked = True Then
                            .Parameters("@seibetsu").Value = "1"
                        Else
                            .Parameters("@seibetsu").Value = "2"
                        End If
                        ' The age goes through CInt, so the value in ucnNenrei must convert to a
                        ' whole number, or the conversion error lands in the catch below.
                        .Parameters("@age").Value = CInt(ucnNenrei.ucValue)
                    End With

                    'データ取得
                    If _database.pufnc_ExecuteReader(objComme, "標準値取得", objReade) = False Then
                        ' A failed standard-value query marks failure even though the record
                        ' itself was already loaded into the controls.
                        bolEndFlag = True
                    Else
                        If objReade.HasRows = True Then
                            ' If more than one standard row matches, only the first one is shown.
                            objReade.Read()
                            ' Values are shown with one decimal, e.g. 7 shows as "7.0".
                            StandardLabel1.Text = Format(objReade("st1"), "#0.0")
                            StandardHighLabel1.Text = Format(objReade("sth1"), "#0.0")
                            StandardLabel2.Text = Format(objReade("st2"), "#0.0")
                            StandardHighLabel2.Text = Format(objReade("sth2"), "#0.0")
                            StandardLabelGroup.Text = Format(objReade("st3"), "#0.0")
                            StandardHighLabelGroup.Text = Format(objReade("sth3"), "#0.0")
                        Else
                            ' When no standard row matches, all six labels are cleared so that
                            ' values from a previous lookup do not stay on screen.
                            StandardLabel1.Text = ""
                            StandardHighLabel1.Text = ""
                            StandardLabel2.Text = ""
                            StandardHighLabel2.Text = ""
                            StandardLabelGroup.Text = ""
                            StandardHighLabelGroup.Text = ""
                        End If
                    End If
                Else
                    ' A missing record with an empty processing mode is an error unless the
                    ' selection is 2. With any other mode it fails without a message.
                    If pvsShoriMode = "" Then
                        ' When the selection is 2, a missing record passes with the flag still
                        ' clear. The answer buttons and standard labels then keep whatever they
                        ' showed before.
                        If pvfnc_SelSwGet() <> 2 Then
                            MsgBox("未登録です。", MsgBoxStyle.Critical, "エラーメッセージ")
                            bolEndFlag = True
                        End If
                    Else
                        ' In this case the caller gets False with no message from this function.
                        bolEndFlag = True
                    End If
                End If
            End If
        Catch ex As Exception
            ' Exceptions from either query, including the date and age conversions, end here and
            ' mark failure before the cleanup runs.
            MsgBox("患者IDﾁｪｯｸ" & _exceptionFormatter.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            bolEndFlag = True
        End Try

        'DB切断
        If Not objReade Is Nothing Then
            ' This closes whichever reader objReade refers to at this point. On a normal success
            ' that is the standard-value reader, and after an early error it may be the record
            ' reader.
            objReade.Close()
        End If
        objComme.Dispose()
        _database.pusub_DBClose(objConne)

        If bolEndFlag = True Then
            ' False covers a database error, an exception, a failed standard-value query, and a
            ' missing record under the rules above.
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Checks that a td_Fai record exists for the same year, patient and record number. A missing
    ''' record is a failure only when the selection is 6 or 4; otherwise it passes.
    ''' </summary>
    Private Function pvfnc_FaiRead() As Boolean
        ' This uses the same open, query and cleanup pattern as the BI reads, but it only tests
        ' whether a matching row exists and reads no columns.
        Dim objConne As New OleDbConnection
        Dim objComme As New OleDbCommand
        Dim objReade As OleDbDataReader = Nothing
        Dim bolEndFlag As Boolean

        bolEndFlag = False

        Dim strSql As String = ""
        Try
            'DBオープン
            If _database.pufnc_DBOpen(objConne, "..\Mdb\Data.Mdb") = False Then
                bolEndFlag = True
                Exit Try
            End If

            'コマンド設定
            With objComme
                .Connection = objConne
                .CommandType = CommandType.Text
            End With

            'コマンドテキスト設定
            strSql = "SELECT chosa_nen,kanja_id,eda_no FROM td_Fai " & _
                     "WHERE chosa_nen = @chosa_nen AND kanja_id = @kanja_id AND eda_no = @eda_no"
            ' The parameters follow the placeholder order of year, patient, record number, and the
            ' values come from the same fields used by pvfnc_BiRead.
            With objComme
                .CommandText = strSql
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDbType.Integer)
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                .Parameters("@eda_no").Value = ucnEdaNo.ucValue
            End With

            'データ取得
            If _database.pufnc_ExecuteReader(objComme, "FAIﾃﾞｰﾀ取得", objReade) = False Then
                bolEndFlag = True
            Else
                ' Existence is judged only by HasRows, so Read is never called on this reader.
                If objReade.HasRows = False Then
                    ' pvfnc_SelSwGet can be called twice here, because OrElse skips the second
                    ' call only when the first returns 6. For a selection of 4, both calls run,
                    ' and the second one matches.
                    If pvfnc_SelSwGet() = 6 OrElse pvfnc_SelSwGet() = 4 Then
                        ' No message is shown for the missing record, so the caller sees only
                        ' False.
                        bolEndFlag = True
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("患者IDﾁｪｯｸ" & _exceptionFormatter.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            ' An exception shows its text and marks failure, and then the usual cleanup runs.
            bolEndFlag = True
        End Try

        'DB切断
        If Not objReade Is Nothing Then
            objReade.Close()
        End If
        objComme.Dispose()
        _database.pusub_DBClose(objConne)

        ' With any selection other than 6 or 4, a missing td_Fai row still reaches Return True.
        If bolEndFlag = True Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Checks that a td_Sdl record exists for the same year, patient and record number. A missing
    ''' record is a failure only when the selection is 6 or 4; otherwise it passes.
    ''' </summary>
    Private Function pvfnc_SdlRead() As Boolean
        ' This checks td_Sdl in the same way as the td_Fai check: same key, same existence test
        ' and same selection rule.
        Dim objConne As New OleDbConnection
        Dim objComme As New OleDbCommand
        Dim objReade As OleDbDataReader = Nothing
        Dim bolEndFlag As Boolean

        bolEndFlag = False

        Dim strSql As String = ""
        Try
            'DBオープン
            If _database.pufnc_DBOpen(objConne, "..\Mdb\Data.Mdb") = False Then
                bolEndFlag = True
                Exit Try
            End If

            'コマンド設定
            With objComme
                .Connection = objConne
                .CommandType = CommandType.Text
            End With

            'コマンドテキスト設定
            strSql = "SELECT chosa_nen,kanja_id,eda_no FROM td_Sdl " & _
                     "WHERE chosa_nen = @chosa_nen AND kanja_id = @kanja_id AND eda_no = @eda_no"
            ' The key parameters are bound in placeholder order from the year, patient and
            ' record-number fields.
            With objComme
                .CommandText = strSql
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDbType.Integer)
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                .Parameters("@eda_no").Value = ucnEdaNo.ucValue
            End With

            'データ取得
            If _database.pufnc_ExecuteReader(objComme, "SDLﾃﾞｰﾀ取得", objReade) = False Then
                bolEndFlag = True
            Else
                ' Only the presence of a row matters, and a found row passes whatever the
                ' selection is.
                If objReade.HasRows = False Then
                    ' A missing row fails only for selection 6 or 4. As in the td_Fai check, the
                    ' selection may be read twice.
                    If pvfnc_SelSwGet() = 6 OrElse pvfnc_SelSwGet() = 4 Then
                        bolEndFlag = True
                    End If
                End If
            End If
        Catch ex As Exception
            ' An exception shows its message, marks failure and falls through to the cleanup.
            MsgBox("患者IDﾁｪｯｸ" & _exceptionFormatter.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            bolEndFlag = True
        End Try

        'DB切断
        If Not objReade Is Nothing Then
            objReade.Close()
        End If
        objComme.Dispose()
        ' The connection is closed through the same helper that opened it, whatever the outcome
        ' was.
        _database.pusub_DBClose(objConne)

        If bolEndFlag = True Then
            Return False
        End If

        ' True means either that a matching td_Sdl row exists, or that the selection allows the
        ' row to be missing.
        Return True
    End Function
End Class
