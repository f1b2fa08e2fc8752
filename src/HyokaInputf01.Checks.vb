' Validates a patient-assessment entry form and writes patient data to the Data.Mdb database
' through OleDb, using the form's own controls as shared state. The patient-ID check reads one
' tm_KanjaInfo row into the name, birth, sex, age, end and diagnosis fields; in mode 2 it also
' looks up tm_Standard reference values for that sex and age. ValidateEntry checks the date and
' ID, then reads existing records, while pvfnc_ExecuteChk checks the question answers.
' pvfnc_Execute then dispatches to add, update or delete by the mode from pvfnc_SelSwGet, and
' pvfnc_Execute_KanjaUpd writes the diagnosis names back.
Option Explicit On

Imports System.Data.OleDb
Imports ShogaiHyoka.UserCtrl

Partial Public Class HyokaInputf01
    Inherits System.Windows.Forms.Form

    '----- 定数定義 -----------------------------------------------------------------------

    '----- メンバー変数定義 ---------------------------------------------------------------

    '----- コントロール定義 ---------------------------------------------------------------

    '+++++ 関数 +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Function pvfnc_KanjaIdChk() As Boolean

        ' Connection, command and reader are declared outside the Try so the cleanup after it can
        ' release them on every path; bRet means failure, inverted into the return value at the
        ' end.
        Dim oCn As New OleDbConnection
        Dim oCmDB As New OleDbCommand
        Dim oDr As OleDbDataReader = Nothing
        Dim bRet As Boolean = False
        Dim sSql As String = ""
        Dim sSex As String = ""

        '+++++++++++++++++++++++++++
        'テキストチェック
        '   チェックエラーの場合は、ファンクションを終了
        '+++++++++++++++++++++++++++

        If pvfnc_SelSwGet() = 2 Then
            ' Mode 2 (add) validates the survey date and other modes validate the survey year;
            ' either failure skips all database work.
            If pvfnc_ChosaYmdChk() = False Then
                bRet = True
            End If
        Else
            If pvfnc_ChosaNenChk() = False Then
                bRet = True
            End If
        End If

        If bRet = False Then

            '+++++++++++++++++++++++++
            '必須入力項目の内容をチェックする
            '+++++++++++++++++++++++++

            If uctKanjaId.Text = "" Then
                MsgBox("患者ＩＤは省略不可です。", MsgBoxStyle.Critical, "エラーメッセージ")
                bRet = True
            Else

                ' Any exception inside is shown with the formatted message and counted as failure,
                ' so the cleanup below still runs.
                Try

                    'データベース接続
                    '   エラーの場合は、ファンクションを終了
                    If _database.pufnc_DBOpen(oCn, "..\Mdb\Data.Mdb") = False Then
                        bRet = True
                        Exit Try
                    End If

                    'コマンド設定
                    With oCmDB
                        .Connection = oCn
                        .CommandType = CommandType.Text
                    End With

                    'データ抽出用ＳＱＬ作成
                    sSql = "SELECT * FROM tm_KanjaInfo WHERE kanja_id = @kanja_id"

                    'パラメータ削除・設定
                    With oCmDB
                        ' OleDb binds these parameters by position, not by name, so the order of
                        ' Add calls must match the order of placeholders in the SQL.
                        .Parameters.Clear()
                        .CommandText = sSql
                        'パラメータ設定
                        .Parameters.Add("@kanja_id", OleDbType.VarChar, 6) '患者ＩＤ
                        '値の設定
                        .Parameters("@kanja_id").Value = uctKanjaId.Text     '患者ＩＤ
                    End With

                    'データ取得（１レコードのみ）
                    '該当データがあれば、テキストボックスに編集
                    'なければ、該当データなしのメッセージを表示
                    If _database.pufnc_ExecuteReader(oCmDB, "患者IDﾁｪｯｸ", oDr) = False Then
                        bRet = True
                    ElseIf oDr.HasRows = True Then

                        ' Only the first matching row is used; missing columns become empty
                        ' strings or zero through the DBNull helpers.
                        oDr.Read()

                        uctKanjaNm.Text = pvoComProc.pufnc_DBNullToString(oDr("kanja_nm"), "")
                        uctKanjaKana.Text = pvoComProc.pufnc_DBNullToString(oDr("kanja_kana"), "")

                        ' A null birth date gives an empty string from ToString, which fails
                        ' IsDate and clears the control instead of raising an error.
                        If IsDate(oDr("birth_ymd").ToString()) = True Then
                            ucdBirthYmd.ucDate = CDate(oDr("birth_ymd").ToString())
                        Else
                            ucdBirthYmd.Text = ""
                        End If
                        ' The sex code is kept in sSex for the standard-value query below; "1"
                        ' checks the male option, "2" the female option, and any other code leaves
                        ' both options unchanged.
                        sSex = pvoComProc.pufnc_DBNullToString(oDr("seibetsu"), "")
                        If sSex = "1" Then
                            optMan.Checked = True
                        ElseIf sSex = "2" Then
                            optWoman.Checked = True
                        End If
                        ' Age is computed only when the birth date is before the survey date; a
                        ' missing or later birth date shows 0.
                        If IsDate(ucdBirthYmd.ucValueSeireki) = True AndAlso CDate(ucdBirthYmd.ucValueSeireki) < ucdChosaYmd.ucDateTimeValue Then
                            ucnNenrei.Text = CStr(pvoComProc.pufnc_Nenrei(ucdBirthYmd.ucDateTimeValue, ucdChosaYmd.ucDateTimeValue))
                        Else
                            ucnNenrei.Text = CStr(0)
                        End If
                        ' End date and end age are filled only for rows whose end flag is true;
                        ' otherwise those controls keep their current contents.
                        If oDr("end_kbn") = True Then
                            If IsDate(oDr("end_ymd").ToString()) = True Then
                                ucdEndYmd.ucDate = CDate(oDr("end_ymd").ToString())
                            Else
                                ucdEndYmd.Text = ""
                            End If
                            ucnEndNenrei.Text = CStr(pvoComProc.pufnc_DBNullToZero(oDr("end_age")))
                        End If
                        uctByomei.Text = pvoComProc.pufnc_DBNullToString(oDr("byomei"), "")
                        uctShogaimei.Text = pvoComProc.pufnc_DBNullToString(oDr("shogaimei"), "")

                    Else
                        'アラームメッセージ
                        MsgBox("患者ＩＤ：" & uctKanjaId.Text & " は未登録です。", MsgBoxStyle.Critical, "エラーメッセージ")
                        bRet = True
                    End If

                    ' In add mode this lookup runs after the patient read whatever its outcome; an
                    ' earlier failure stays recorded in bRet.
                    If pvfnc_SelSwGet() = 2 Then
                        ' The first reader must be closed before the same connection runs another
                        ' command.
                        If oDr IsNot Nothing Then
                            oDr.Close()
                        End If
                        ' BETWEEN is inclusive, so age 45 matches a row with age_min 40 and
                        ' age_max 49, and also rows whose bounds equal 45.
                        sSql = "SELECT * FROM tm_Standard " & _
                               "WHERE kbn = @kbn AND seibetsu = @seibetsu AND @age Between age_min AND age_max"
                        With oCmDB
                            .Parameters.Clear()
                            .CommandText = sSql
                            'パラメータ設定
                            .Parameters.Add("@kbn", OleDbType.VarChar, 10) '区分
                            .Parameters.Add("@seibetsu", OleDbType.VarChar, 1) '性別
                            .Parameters.Add("@age", OleDbType.Integer) '年齢
                            '値の設定
                            .Parameters("@kbn").Value = BiStandardKind
                            .Parameters("@seibetsu").Value = sSex
                            .Parameters("@age").Value = CInt(ucnNenrei.ucValue)
                        End With
                        If _database.pufnc_ExecuteReader(oCmDB, "標準値取得", oDr) = False Then
                            bRet = True
                        ElseIf oDr.HasRows = True Then
                            oDr.Read()
                            ' Format "#0.0" gives one decimal with at least one integer digit, so
                            ' 5 shows as "5.0" and 12.34 as "12.3".
                            StandardLabel1.Text = Format(oDr("st1"), "#0.0")
                            StandardHighLabel1.Text = Format(oDr("sth1"), "#0.0")
                            StandardLabel2.Text = Format(oDr("st2"), "#0.0")
                            StandardHighLabel2.Text = Format(oDr("sth2"), "#0.0")
                            StandardLabelGroup.Text = Format(oDr("st3"), "#0.0")
                            StandardHighLabelGroup.Text = Format(oDr("sth3"), "#0.0")
                        Else
                            ' With no matching standard row, the labels are blanked so values from
                            ' an earlier patient are not left showing.
                            StandardLabel1.Text = ""
                            StandardHighLabel1.Text = ""
                            StandardLabel2.Text = ""
                            StandardHighLabel2.Text = ""
                            StandardLabelGroup.Text = ""
                            StandardHighLabelGroup.Text = ""
                        End If
                    End If

                Catch ex As Exception
                    'アラームメッセージ
                    MsgBox("患者IDﾁｪｯｸ" & _exceptionFormatter.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
                    bRet = True
                End Try

            End If
        End If

        ' This cleanup runs on every path, including an early validation failure.
        If oDr IsNot Nothing Then
            oDr.Close()
        End If
        oCmDB.Dispose()
        _database.pusub_DBClose(oCn)

        ' On any failure, focus returns to the patient ID with its text selected so the user can
        ' retype it.
        If bRet = True Then
            With uctKanjaId
                .Focus()
                .SelectAll()
            End With
            Return False
        End If

        Return True

    End Function

    Private Function ValidateEntry() As Boolean

        ' Each Exit Function below returns the Boolean default False, so only the final line
        ' reports success.
        Dim bRet As Boolean = False

        '+++++++++++++++++++++++++
        'テキストチェック
        '   チェックエラーの場合は、ファンクションを終了
        '+++++++++++++++++++++++++

        If pvfnc_SelSwGet() = 2 Then
            ' These are the same date or year checks that open the patient-ID check, chosen by the
            ' same mode value.
            If pvfnc_ChosaYmdChk() = False Then
                bRet = True
            End If
        Else
            If pvfnc_ChosaNenChk() = False Then
                bRet = True
            End If
        End If

        If bRet = True Then
            Exit Function
        End If

        '+++++++++++++++++++++++++
        '必須入力項目の内容をチェックする
        '+++++++++++++++++++++++++

        If uctKanjaId.Text = "" Then
            MsgBox("患者ＩＤは省略不可です。", MsgBoxStyle.Critical, "エラーメッセージ")
            uctKanjaId.Focus()
            uctKanjaId.SelectAll()
            bRet = True
            Exit Function
        End If

        '更新モードでカレントデータなしの時は、更新キーエラー
        If pvsShoriMode = "" Then
            ' With an empty processing mode, add mode reads through pvfnc_BiCountRead and other
            ' modes through pvfnc_BiRead; either failure refocuses the ID field.
            If pvfnc_SelSwGet() = 2 Then
                If pvfnc_BiCountRead() = False Then
                    uctKanjaId.Focus()
                    uctKanjaId.SelectAll()
                    Return False
                End If
            Else
                If pvfnc_BiRead() = False Then
                    uctKanjaId.Focus()
                    uctKanjaId.SelectAll()
                    bRet = True
                    Exit Function
                End If
            End If
        Else
            ' With a processing mode set, a failed read returns False without moving focus.
            If pvfnc_BiRead() = False Then
                bRet = True
                Exit Function
            End If
        End If

        If bRet = True Then
            Exit Function
        End If

        Return True

    End Function

    Private Function pvfnc_ByomeiChk() As Boolean

        ' As shown, this check always passes.
        Return True

    End Function

    Private Function pvfnc_ShogaimeiChk() As Boolean

        ' As shown, this check always passes.
        Return True

    End Function

    Private Function ValidateQuestions() As Boolean

        Dim bRet As Boolean = False
        Dim sName As String = ""

        ' Members are reached through late binding on Object, so Name and Text are resolved at run
        ' time for each control in the panel.
        For Each ctrl As Object In tlpQPoint.Controls
            ' Only controls whose fourth character is "Q" are checked; for "lblQ051" index 3 is
            ' "Q".
            If ctrl.Name.ToString.Substring(3, 1) = "Q" Then
                ' A non-numeric label text counts as an unanswered question.
                If Not IsNumeric(ctrl.text) Then
                    Select Case ctrl.name
                        ' An empty lblQ051 is always accepted.
                        Case "lblQ051"
                        Case "lblQ121"
                            ' An empty lblQ121 is accepted unless optQ120_2 is checked.
                            If ucHyokaInputf011.optQ120_2.Checked = True Then
                                bRet = True
                                MsgBox("設問１２'が未回答です", MsgBoxStyle.Critical, "エラーメッセージ")
                                Exit For
                            End If
                        Case Else
                            bRet = True
                            MsgBox("未回答があります", MsgBoxStyle.Critical, "エラーメッセージ")
                            Exit For
                    End Select
                Else
                    If ctrl.Name = "lblQ051" Then
                        ' An answered lblQ051 is rejected when both optQ050_2 and optQ051_2 are
                        ' checked.
                        If ucHyokaInputf011.optQ050_2.Checked = True AndAlso ucHyokaInputf011.optQ051_2.Checked = True Then
                            bRet = True
                            MsgBox("設問５'は「できない」以外を選択して下さい。", MsgBoxStyle.Critical, "エラーメッセージ")
                        End If
                    ElseIf ctrl.Name = "lblQ121" Then
                        ' An answered lblQ121 requires optQ120_2 to be checked.
                        If ucHyokaInputf011.optQ120_2.Checked = False Then
                            bRet = True
                            MsgBox("設問１２'は対象外を選択して下さい。", MsgBoxStyle.Critical, "エラーメッセージ")
                        End If
                    End If
                End If
            End If
            ' This catches errors from the answered-question branch, which does not leave the loop
            ' itself, so only the first error message is shown.
            If bRet = True Then
                Exit For
            End If
        Next

        If bRet = True Then
            Exit Function
        End If

        Return True

    End Function

    Private Function pvfnc_ExecuteChk() As Boolean

        ' The checks run in this order and stop at the first failure; since the two name checks
        ' always pass, the result comes from ValidateQuestions.
        If pvfnc_ByomeiChk() = False Then
            Exit Function
        End If

        If pvfnc_ShogaimeiChk() = False Then
            Exit Function
        End If

        If ValidateQuestions() = False Then
            Exit Function
        End If

        Return True

    End Function

    Private Function pvfnc_Execute() As Boolean

        Dim bRet As Boolean = False

        ' Modes 2, 3 and 4 pick add, update or delete; any other mode leaves bRet False and
        ' reports failure.
        Select Case Me.pvfnc_SelSwGet()
            Case 2  '2:追加
                If pvfnc_Execute_Add() = True Then
                    bRet = True
                End If
            Case 3  '3:更新
                If pvfnc_Execute_Upd() = True Then
                    bRet = True
                End If
            Case 4  '4:削除
                If pvfnc_Execute_Del() = True Then
                    bRet = True
                End If
        End Select

        pvfnc_Execute = bRet

    End Function


    '+++++ 関数（アクション） +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    ''' <summary>
    ''' 患者情報更新処理
    ''' </summary>
    Public Function pvfnc_Execute_KanjaUpd() As Boolean

        ' Updates the diagnosis and disability names of the current patient and stamps the update
        ' date; bRet means failure, as in the patient-ID check.
        Dim oCn As New OleDbConnection()
        Dim oCmDb As New OleDbCommand()
        Dim sSql As String = ""
        Dim iCnt As Integer
        Dim bRet As Boolean = False    '戻り値

        Try

            ' A failed open is reported as failure, with no message in this method.
            If _database.pufnc_DBOpen(oCn, "..\Mdb\Data.Mdb") = False Then
                bRet = True
                Exit Try
            End If

            'コマンド設定
            With oCmDB
                .Connection = oCn
                .CommandType = CommandType.Text
            End With

            'UPDATE文組み立て
            sSql = "UPDATE tm_KanjaInfo" & _
                   " SET" & _
                          " byomei = @byomei," & _
                          "shogaimei = @shogaimei," & _
                          "koshin_ymd = @koshin_ymd" & _
                   " WHERE kanja_id = @kanja_id"

            'パラメータ設定
            With oCmDB
                ' Placeholders are bound by position, so the Add order below must follow byomei,
                ' shogaimei, koshin_ymd, kanja_id as they appear in the SQL.
                .CommandText = sSql
                .Parameters.Add("@byomei", OleDbType.VarChar, 100) '病名
                .Parameters.Add("@shogaimei", OleDbType.VarChar, 100) '障害名
                .Parameters.Add("@koshin_ymd", OleDbType.Date) '更新日付
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6) '患者ＩＤ
                '値の設定
                .Parameters("@byomei").Value = uctByomei.Text    '病名
                .Parameters("@shogaimei").Value = uctShogaimei.Text    '障害名
                ' Now() stores the current date and time, not just the date.
                .Parameters("@koshin_ymd").Value = Now() '更新日付
                .Parameters("@kanja_id").Value = uctKanjaId.Text '患者ＩＤ
            End With
            'Update実行
            If _database.pufnc_ExecuteNonQuery(oCmDB, "患者情報更新", iCnt) = False Then
                bRet = True     'エラーの場合、戻り値にエラー
                Exit Try
            Else
                ' A zero row count means no tm_KanjaInfo row has this ID, so the update is
                ' reported as failed.
                If iCnt = 0 Then
                    MsgBox("患者情報は更新できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                    bRet = True
                    Exit Try
                End If
            End If

        Catch ex As Exception
            'アラームメッセージ
            MsgBox("患者情報更新" & _exceptionFormatter.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            bRet = True     'エラーの場合、戻り値にエラー
        End Try

        ' The command and connection are released whether or not the update succeeded.
        oCmDB.Dispose()

        'データベース関連のオブジェクト破棄
        '　エラーでも処理続行
        _database.pusub_DBClose(oCn)

        If bRet = True Then
            Exit Function
        End If

        Return True

    End Function

End Class
