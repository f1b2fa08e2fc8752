' Saves and deletes one SDL result row in the td_Sdl table of the Access file ..\Mdb\Data.Mdb, and
' suggests the next entry number for a survey year and patient ID. Each of the three methods opens
' its own connection through _comDatabase and runs one statement. Each binds its key from
' uctChosaNen and uctKanjaId, plus ucnEdaNo when it touches a single row, then disposes the
' command and closes the connection before reporting. The update first calls
' pvfnc_Execute_KanjaUpd and stops if that returns False; it then takes eleven scores from the
' lblQ labels and eleven answer choices from the option buttons on ucHyokaInputf031. Exceptions
' raised inside each Try are shown in a message box and become a False result instead of
' propagating.
Partial Public Class HyokaInputf03
    Inherits System.Windows.Forms.Form

    '========================================================================================
    '外部変数宣言
    '========================================================================================

    Public Function pvfnc_Execute_Upd() As Boolean

        ' The connection and command are created before the Try so that the cleanup after End Try
        ' can reach them on every path, including an early Exit Try or an exception.
        Dim ocnDB As New OleDb.OleDbConnection
        Dim ocmDB As New OleDb.OleDbCommand
        Dim rtn As Integer
        Dim SQLtxt As String = ""
        Dim ExErr As Exception
        ' blnErr gathers failure from every step. Each failing path sets it and leaves the Try by
        ' Exit Try or through the Catch, so one cleanup block and one return check serve all of
        ' them.
        Dim blnErr As Boolean

        blnErr = False

        Try
            ' This runs before this method opens its own connection, and nothing here undoes its
            ' work if the SDL update below then fails. A False from it ends the method with no SDL
            ' update attempted.
            If pvfnc_Execute_KanjaUpd() = False Then
                blnErr = True
                Exit Try
            End If

            'DBをオープン
            If _comDatabase.pufnc_DBOpen(ocnDB, "..\Mdb\Data.Mdb") = False Then
                blnErr = True
                Exit Try
            End If

            '接続を定義
            With ocmDB
                .Connection = ocnDB

                'SQL文を定義
                .CommandType = CommandType.Text


                'SDL結果を更新
                SQLtxt = "UPDATE td_Sdl " & _
                         "SET    q010 = @q010, " & _
                         "       q020 = @q020, " & _
                         "       q030 = @q030, " & _
                         "       q040 = @q040, " & _
                         "       q050 = @q050, " & _
                         "       q060 = @q060, " & _
                         "       q070 = @q070, " & _
                         "       q080 = @q080, " & _
                         "       q090 = @q090, " & _
                         "       q100 = @q100, " & _
                         "       q110 = @q110, " & _
                         "       q010kbn = @q010kbn, " & _
                         "       q020kbn = @q020kbn, " & _
                         "       q030kbn = @q030kbn, " & _
                         "       q040kbn = @q040kbn, " & _
                         "       q050kbn = @q050kbn, " & _
                         "       q060kbn = @q060kbn, " & _
                         "       q070kbn = @q070kbn, " & _
                         "       q080kbn = @q080kbn, " & _
                         "       q090kbn = @q090kbn, " & _
                         "       q100kbn = @q100kbn, " & _
                         "       q110kbn = @q110kbn, " & _
                         "       koshin_ymd = @koshin_ymd " & _
                         " WHERE chosa_nen = @chosa_nen " & _
                         " AND   kanja_id = @kanja_id " & _
                         " AND   eda_no = @eda_no"

                ' The statement sets eleven scores, eleven choice codes and the update time on the
                ' single row whose survey year, patient ID and entry number all match.
                .CommandText = SQLtxt

                'パラメータの定義
                .Parameters.Add("@q010", OleDb.OleDbType.Integer)
                .Parameters.Add("@q020", OleDb.OleDbType.Integer)
                .Parameters.Add("@q030", OleDb.OleDbType.Integer)
                .Parameters.Add("@q040", OleDb.OleDbType.Integer)
                .Parameters.Add("@q050", OleDb.OleDbType.Integer)
                .Parameters.Add("@q060", OleDb.OleDbType.Integer)
                .Parameters.Add("@q070", OleDb.OleDbType.Integer)
                .Parameters.Add("@q080", OleDb.OleDbType.Integer)
                .Parameters.Add("@q090", OleDb.OleDbType.Integer)
                .Parameters.Add("@q100", OleDb.OleDbType.Integer)
                .Parameters.Add("@q110", OleDb.OleDbType.Integer)
                .Parameters.Add("@q010kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q020kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q030kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q040kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q050kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q060kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q070kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q080kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q090kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q100kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q110kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@koshin_ymd", OleDb.OleDbType.Date)
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDb.OleDbType.Integer)

                'パラメータへ値を設定
                .Parameters("@q010").Value = CInt(lblQ010.Text)
                .Parameters("@q020").Value = CInt(lblQ020.Text)
                .Parameters("@q030").Value = CInt(lblQ030.Text)
                .Parameters("@q040").Value = CInt(lblQ040.Text)
                .Parameters("@q050").Value = CInt(lblQ050.Text)
                .Parameters("@q060").Value = CInt(lblQ060.Text)
                .Parameters("@q070").Value = CInt(lblQ070.Text)
                .Parameters("@q080").Value = CInt(lblQ080.Text)
                .Parameters("@q090").Value = CInt(lblQ090.Text)
                .Parameters("@q100").Value = CInt(lblQ100.Text)
                .Parameters("@q110").Value = CInt(lblQ110.Text)

                ' CInt(True) is -1 in Visual Basic, so Math.Abs turns each checked button into 1
                ' and each unchecked one into 0. Multiplying by the button position and summing
                ' gives the chosen position. For example, with only optQ010_3 checked the sum is
                ' 0+0+3+0 = 3. With no button checked the code is 0.
                .Parameters("@q010kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ010_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ010_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ010_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ010_4.Checked)) * 4
                .Parameters("@q020kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ020_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ020_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ020_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ020_4.Checked)) * 4
                .Parameters("@q030kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ030_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ030_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ030_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ030_4.Checked)) * 4
                .Parameters("@q040kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ040_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ040_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ040_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ040_4.Checked)) * 4
                .Parameters("@q050kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ050_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ050_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ050_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ050_4.Checked)) * 4
                .Parameters("@q060kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ060_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ060_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ060_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ060_4.Checked)) * 4
                .Parameters("@q070kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ070_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ070_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ070_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ070_4.Checked)) * 4
                .Parameters("@q080kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ080_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ080_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ080_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ080_4.Checked)) * 4
                .Parameters("@q090kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ090_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ090_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ090_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ090_4.Checked)) * 4
                .Parameters("@q100kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ100_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ100_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ100_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ100_4.Checked)) * 4
                .Parameters("@q110kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ110_1.Checked)) * 1 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ110_2.Checked)) * 2 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ110_3.Checked)) * 3 _
                                            + Math.Abs(CInt(ucHyokaInputf031.optQ110_4.Checked)) * 4
                ' The update time is taken from the local clock at the moment the parameters are
                ' filled, not from the database.
                .Parameters("@koshin_ymd").Value = Now
                .Parameters("@chosa_nen").Value = CInt(uctChosaNen.Text)
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                ' The entry number comes from ucValue on the numeric control, whereas the survey
                ' year is converted from the text of uctChosaNen. Both conversions raise an
                ' exception on text that is not a number.
                .Parameters("@eda_no").Value = CInt(ucnEdaNo.ucValue)

                'SQL文の実行
                If _comDatabase.pufnc_ExecuteNonQuery(ocmDB, "SDL結果更新", rtn) = False Then
                    blnErr = True
                    Exit Try
                Else
                    ' A call that succeeds but reports 0 through rtn means no row matched the
                    ' three key values. This is reported as its own error, separately from a
                    ' failing call.
                    If rtn = 0 Then
                        MsgBox("ＳＤＬ結果は更新できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                        blnErr = True
                        Exit Try
                    End If
                End If

            End With

        Catch Ex As Exception
            ExErr = Ex
            MsgBox("SDL結果更新" & _comExecutor.pufnc_ExceptionEdit(ExErr), MsgBoxStyle.Critical, "System Error")
            blnErr = True
        End Try

        ' Cleanup runs after the Try on both success and failure paths, so the connection is
        ' handed back to _comDatabase before any completion message is shown.
        ocmDB.Dispose()
        _comDatabase.pusub_DBClose(ocnDB)

        If blnErr = True Then Return False

        ' The completion message appears only when every step above succeeded, and it names the
        ' patient by the ID currently in uctKanjaId.
        MsgBox("患者ＩＤ：" & uctKanjaId.Text & " のＳＤＬ結果を更新しました。", MsgBoxStyle.Information, "完了メッセージ")

        Return True

    End Function

    ''' <summary>
    ''' Removes the td_Sdl row that matches the survey year, patient ID and entry number on the
    ''' form. Unlike the update, it does not call pvfnc_Execute_KanjaUpd first. Its connection
    ''' handling, error handling and message pattern otherwise match the update method.
    ''' </summary>
    Public Function pvfnc_Execute_Del() As Boolean

        Dim ocnDB As New OleDb.OleDbConnection
        Dim ocmDB As New OleDb.OleDbCommand
        Dim rtn As Integer
        Dim SQLtxt As String = ""
        Dim ExErr As Exception
        Dim blnErr As Boolean

        blnErr = False

        Try
            'DBをオープン
            If _comDatabase.pufnc_DBOpen(ocnDB, "..\Mdb\Data.Mdb") = False Then
                blnErr = True
                Exit Try
            End If

            '接続を定義
            With ocmDB
                .Connection = ocnDB

                'SQL文を定義
                .CommandType = CommandType.Text

                'SDLを削除
                SQLtxt = "DELETE FROM td_Sdl " & _
                         " WHERE chosa_nen = @chosa_nen " & _
                         " AND   kanja_id = @kanja_id " & _
                         " AND   eda_no = @eda_no"
                ' All three key columns are in the WHERE clause, so other entry numbers for the
                ' same patient and year are left in place.
                .CommandText = SQLtxt

                'パラメータの定義
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDb.OleDbType.Integer)

                'パラメータへ値を設定
                .Parameters("@chosa_nen").Value = CInt(uctChosaNen.Text)
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                .Parameters("@eda_no").Value = CInt(ucnEdaNo.ucValue)

                'SQL文の実行
                If _comDatabase.pufnc_ExecuteNonQuery(ocmDB, "SDL結果削除", rtn) = False Then
                    blnErr = True
                    Exit Try
                Else
                    ' As in the update, rtn of 0 means no row had the given key. The user is told
                    ' that nothing was deleted, and the method returns False.
                    If rtn = 0 Then
                        MsgBox("ＳＤＬ結果は削除できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                        blnErr = True
                        Exit Try
                    End If
                End If
            End With

        Catch Ex As Exception
            ExErr = Ex
            MsgBox("SDL結果削除" & _comExecutor.pufnc_ExceptionEdit(ExErr), MsgBoxStyle.Critical, "System Error")
            blnErr = True
        End Try

        ' The same cleanup as in the update runs whether the delete succeeded or not.
        ocmDB.Dispose()
        _comDatabase.pusub_DBClose(ocnDB)

        If blnErr = True Then Return False

        MsgBox("患者ＩＤ：" & uctKanjaId.Text & " のＳＤＬ結果を削除しました。", MsgBoxStyle.Information, "完了メッセージ")

        Return True

    End Function

    ''' <summary>
    ''' Reads the highest entry number stored for the survey year and patient ID on the form and
    ''' writes that number plus one into ucnEdaNo. On failure it returns False and puts the cursor
    ''' back in the patient ID box.
    ''' </summary>
    Private Function pvfnc_SdlCountRead() As Boolean

        Dim ocnDB As New OleDb.OleDbConnection
        Dim ocmDB As New OleDb.OleDbCommand
        Dim ordDB As OleDb.OleDbDataReader = Nothing
        Dim blnErr As Boolean
        Dim ExErr As Exception
        Dim SQLtxt As String = ""

        blnErr = False

        Try
            'DBをオープン
            If _comDatabase.pufnc_DBOpen(ocnDB, "..\Mdb\Data.Mdb") = False Then
                blnErr = True
                Exit Try
            End If

            '接続を定義
            With ocmDB
                .Connection = ocnDB

                'SQL文を定義
                .CommandType = CommandType.Text

                'SDL件数を取得
                SQLtxt = "SELECT MAX(eda_no) as eda_no " & _
                         "FROM td_Sdl " & _
                         "GROUP BY chosa_nen, kanja_id " & _
                         "HAVING chosa_nen = @chosa_nen " & _
                         "AND kanja_id = @kanja_id"
                ' The query takes the highest number per survey year and patient. HAVING keeps only the group
                ' for the given pair, so the result has at most one row.
                .CommandText = SQLtxt

                'パラメータの定義
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)

                'パラメータへ値を設定
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                .Parameters("@kanja_id").Value = uctKanjaId.Text

                'SQL文の実行
                If _comDatabase.pufnc_ExecuteReader(ocmDB, "SDLﾃﾞｰﾀ件数取得", ordDB) = False Then
                    blnErr = True
                    Exit Try
                End If

                'レコードがない場合は初期値1を設定
                If ordDB.HasRows = True Then
                    ' Only one row is read, because the HAVING filter leaves at most one group.
                    ordDB.Read()
                    ' The suggested entry number is the highest number plus one. For example, rows
                    ' 1 and 3 give 4. A null is read as 0, giving 1.
                    ucnEdaNo.Text = pvoComProc.pufnc_DBNullToZero(ordDB.Item("eda_no")) + 1
                Else
                    ucnEdaNo.Text = 1
                End If

            End With

        Catch Ex As Exception
            ExErr = Ex
            MsgBox("SDLﾃﾞｰﾀ件数取得" & _comExecutor.pufnc_ExceptionEdit(ExErr), MsgBoxStyle.Critical, "System Error")
            blnErr = True
        End Try

        ' ordDB stays Nothing when the database fails to open or an error occurs before the reader
        ' is obtained. The check keeps cleanup from raising a second exception in those cases.
        If ordDB IsNot Nothing Then
            ordDB.Close()
        End If
        ocmDB.Dispose()
        _comDatabase.pusub_DBClose(ocnDB)

        If blnErr = True Then
            ' On any failure, focus returns to the patient ID box with its text selected, so the
            ' user can correct the ID and try again.
            With uctKanjaId
                .Focus()
                .SelectAll()
            End With
            Return False
        End If

        Return True

    End Function


End Class
