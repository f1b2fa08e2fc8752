' Exports the rows ticked in the form's grid to a Shift_JIS CSV file: one line per patient with
' basic details, then the BI, FAI and SDL survey dates, the age at each survey and the item
' scores. pvfnc_CsvSave commits any pending grid edit and filters pvoDataTable on its sel column.
' It then asks pvsub_FileNmGet for a path, starting from the last one kept in pvsFileNm, and
' writes a 70-column header followed by one line per selected row. Text columns pass through
' pvfnc_CsvText for quoting, while dates, ages, years and scores are written bare. Each age comes
' from pvoComProc.pufnc_Nenrei, with the birth date as the first argument.
Partial Public Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 選択行をCSVに書き込む
    ''' </summary>
    ''' <returns>true:書込成功/false:書込失敗</returns>
    Private Function pvfnc_CsvSave() As Boolean

        Dim wkToolBar As System.Windows.Forms.ToolBar

        ' Reused for all four ages on each line (at output time, BI, FAI and SDL), so each branch
        ' must assign it before it is written.
        Dim nenrei As Integer = 0

        ' Holds the chosen file name first, then the header, then each data line in turn.
        Dim str_out As String = ""
        Dim fs As System.IO.StreamWriter


        'フォーカス取得(エンターを押下時，編集中の値をデータグリッドに反映するため)
        wkToolBar = Me.tbaMenu
        ' Moving focus off the grid commits the value being edited, so a tick the user has just
        ' made counts in the Select below.
        tbaMenu.Focus()
        ' Mono leaves the current row's edit open after the focus moves; ending it puts the
        ' tick into the table.
        pvoBindingSource.EndEdit()

        Dim dRow() As System.Data.DataRow
        ' Only rows whose sel column is True are exported; their order is whatever
        ' DataTable.Select returns, not necessarily the grid's display order.
        dRow = pvoDataTable.Select("sel = True")
        ' With no ticked rows no file dialog is shown and nothing is written; the error message
        ' below is shown and False is returned.
        If dRow.Length > 0 Then

            str_out = pvsFileNm
            ' The current value of pvsFileNm is passed in as the starting name, and the result is
            ' read back from str_out; an empty result means no file was chosen, and the method
            ' returns False without opening a file.
            Call pvsub_FileNmGet(str_out)
            If str_out = "" Then
                Return False
            End If
            ' Kept so that the next export proposes the same path.
            pvsFileNm = str_out

            ''2007.12.12 障害006 文字コードをShiftJISに設定
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

            ' The second argument False overwrites an existing file rather than appending to it.
            fs = New System.IO.StreamWriter(pvsFileNm, False, enc)


            ' Every header name is quoted, and the order here must match the field order built in
            ' the loop: 8 basic columns, 20 BI, 23 FAI and 19 SDL, 70 in all. FAI趣味, FAI仕事 and
            ' SDL社会的交流 appear twice, so consumers cannot tell columns apart by name alone.
            str_out = """" & "患者ID" & """"
            str_out = str_out + ",""" & "枝番" & """"
            str_out = str_out + ",""" & "氏名" & """"
            str_out = str_out + ",""" & "性別" & """"
            str_out = str_out + ",""" & "出力時年齢" & """"
            str_out = str_out + ",""" & "調査年度" & """"
            str_out = str_out + ",""" & "病名" & """"
            str_out = str_out + ",""" & "障害名" & """"
            str_out = str_out + ",""" & "BI調査日" & """"
            str_out = str_out + ",""" & "BI調査時年齢" & """"
            str_out = str_out + ",""" & "BI食事" & """"
            str_out = str_out + ",""" & "BI整容" & """"
            str_out = str_out + ",""" & "BI入浴" & """"
            str_out = str_out + ",""" & "BI上半身更衣" & """"
            str_out = str_out + ",""" & "BI下半身更衣" & """"
            str_out = str_out + ",""" & "BI装具義肢装着" & """"
            str_out = str_out + ",""" & "BIトイレ動作" & """"
            str_out = str_out + ",""" & "BI排尿管理" & """"
            str_out = str_out + ",""" & "BI排便管理" & """"
            str_out = str_out + ",""" & "BI椅子移乗" & """"
            str_out = str_out + ",""" & "BI便器移乗" & """"
            str_out = str_out + ",""" & "BI浴槽の出入り" & """"
            str_out = str_out + ",""" & "BI平行歩行" & """"
            str_out = str_out + ",""" & "BI車椅子駆動" & """"
            str_out = str_out + ",""" & "BI階段昇降" & """"
            str_out = str_out + ",""" & "BIセルフケア" & """"
            str_out = str_out + ",""" & "BI移動" & """"
            str_out = str_out + ",""" & "BI合計" & """"
            str_out = str_out + ",""" & "FAI調査日" & """"
            str_out = str_out + ",""" & "FAI調査時年齢" & """"
            str_out = str_out + ",""" & "FAI食事・用意" & """"
            str_out = str_out + ",""" & "FAI食事後片付け" & """"
            str_out = str_out + ",""" & "FAI洗濯" & """"
            str_out = str_out + ",""" & "FAI掃除・整頓" & """"
            str_out = str_out + ",""" & "FAI力仕事" & """"
            str_out = str_out + ",""" & "FAI買い物" & """"
            str_out = str_out + ",""" & "FAI外出" & """"
            str_out = str_out + ",""" & "FAI屋外歩行" & """"
            str_out = str_out + ",""" & "FAI趣味" & """"
            str_out = str_out + ",""" & "FAI交通手段" & """"
            str_out = str_out + ",""" & "FAI旅行" & """"
            str_out = str_out + ",""" & "FAI庭仕事" & """"
            str_out = str_out + ",""" & "FAI家・車の手入れ" & """"
            str_out = str_out + ",""" & "FAI読書" & """"
            str_out = str_out + ",""" & "FAI仕事" & """"
            str_out = str_out + ",""" & "FAI屋内家事" & """"
            str_out = str_out + ",""" & "FAI屋外家事" & """"
            str_out = str_out + ",""" & "FAI戸外活動" & """"
            str_out = str_out + ",""" & "FAI趣味" & """"
            str_out = str_out + ",""" & "FAI仕事" & """"
            str_out = str_out + ",""" & "FAI合計" & """"
            str_out = str_out + ",""" & "SDL調査日" & """"
            str_out = str_out + ",""" & "SDL調査時年齢" & """"
            str_out = str_out + ",""" & "SDL体の健康" & """"
            str_out = str_out + ",""" & "SDL心の状態" & """"
            str_out = str_out + ",""" & "SDL身の回り" & """"
            str_out = str_out + ",""" & "SDL移動" & """"
            str_out = str_out + ",""" & "SDL家事" & """"
            str_out = str_out + ",""" & "SDL住居" & """"
            str_out = str_out + ",""" & "SDL家族関係" & """"
            str_out = str_out + ",""" & "SDL趣味・レクリエーション" & """"
            str_out = str_out + ",""" & "SDL社会的交流" & """"
            str_out = str_out + ",""" & "SDL年金・補償・蓄え" & """"
            str_out = str_out + ",""" & "SDL職業" & """"
            str_out = str_out + ",""" & "SDL健康障害" & """"
            str_out = str_out + ",""" & "SDL生活活動と環境" & """"
            str_out = str_out + ",""" & "SDL社会経済状況" & """"
            str_out = str_out + ",""" & "SDL精神的安定" & """"
            str_out = str_out + ",""" & "SDL社会的交流" & """"
            str_out = str_out + ",""" & "SDL合計" & """" + vbCrLf

            fs.Write(str_out)

            ' Each pass builds one full line in str_out and writes it, so a line is either fully
            ' written or not written at all.
            For idx As Integer = 0 To dRow.Length - 1

                str_out = pvfnc_CsvText(dRow(idx).Item("kanja_id"))
                ' Bare fields rely on VB string concatenation, which turns a DBNull into an empty
                ' string, so a missing value leaves an empty field and the column count is
                ' unchanged.
                str_out += "," & dRow(idx).Item("eda_no")
                str_out += "," & pvfnc_CsvText(dRow(idx).Item("kanja_nm"))
                str_out += "," & pvfnc_CsvText(dRow(idx).Item("seibetsu_nm"))

                ' The age at output time is written only when the birth date is a real date before
                ' now; a missing, invalid or future birth date leaves the field empty. For
                ' example, a person born 1950/06/01 gets the age that pufnc_Nenrei returns for
                ' that date and today.
                If IsDBNull(dRow(idx).Item("birth_ymd")) = False AndAlso _
                            IsDate(dRow(idx).Item("birth_ymd")) = True AndAlso _
                            dRow(idx).Item("birth_ymd") < Now() Then
                    nenrei = pvoComProc.pufnc_Nenrei(dRow(idx).Item("birth_ymd"), Now())
                    str_out = str_out & "," & CStr(nenrei)
                Else
                    str_out = str_out & ","
                End If


                str_out += "," & dRow(idx).Item("chosa_nen")
                str_out += "," & pvfnc_CsvText(dRow(idx).Item("byomei"))
                str_out += "," & pvfnc_CsvText(dRow(idx).Item("shogaimei"))

                'BI
                If IsDBNull(dRow(idx).Item("bi_chosa_ymd")) = False AndAlso _
                           IsDate(dRow(idx).Item("bi_chosa_ymd")) = True Then
                    ' The survey date is reformatted as yyyy/MM/dd; a null or unparsable date
                    ' leaves the field empty.
                    str_out = str_out & "," & CType(dRow(idx).Item("bi_chosa_ymd"), Date).ToString("yyyy/MM/dd")
                Else
                    str_out = str_out & ","
                End If

                ' The age at the BI survey needs both a valid survey date and a birth date
                ' strictly earlier than it; any other case still writes one comma, so the column
                ' stays in place.
                If IsDBNull(dRow(idx).Item("bi_chosa_ymd")) = False AndAlso _
                            IsDate(dRow(idx).Item("bi_chosa_ymd")) = True Then
                    If IsDBNull(dRow(idx).Item("birth_ymd")) = False AndAlso _
                                IsDate(dRow(idx).Item("birth_ymd")) = True AndAlso _
                                dRow(idx).Item("birth_ymd") < dRow(idx).Item("bi_chosa_ymd") Then
                        nenrei = pvoComProc.pufnc_Nenrei(dRow(idx).Item("birth_ymd"), dRow(idx).Item("bi_chosa_ymd"))
                        str_out = str_out & "," & CStr(nenrei)
                    Else
                        str_out = str_out & ","
                    End If
                Else
                    str_out = str_out & ","
                End If

                ' These 15 item scores plus bi_1, bi_2 and bi_g give the 18 BI columns from BI食事
                ' to BI合計.
                str_out += "," & dRow(idx).Item("bi_q010")
                str_out += "," & dRow(idx).Item("bi_q020")
                str_out += "," & dRow(idx).Item("bi_q030")
                str_out += "," & dRow(idx).Item("bi_q040")
                str_out += "," & dRow(idx).Item("bi_q050")
                str_out += "," & dRow(idx).Item("bi_q051")
                str_out += "," & dRow(idx).Item("bi_q060")
                str_out += "," & dRow(idx).Item("bi_q070")
                str_out += "," & dRow(idx).Item("bi_q080")
                str_out += "," & dRow(idx).Item("bi_q090")
                str_out += "," & dRow(idx).Item("bi_q100")
                str_out += "," & dRow(idx).Item("bi_q110")
                str_out += "," & dRow(idx).Item("bi_q120")
                str_out += "," & dRow(idx).Item("bi_q121")
                str_out += "," & dRow(idx).Item("bi_q130")
                str_out += "," & dRow(idx).Item("bi_1")
                str_out += "," & dRow(idx).Item("bi_2")
                str_out += "," & dRow(idx).Item("bi_g")


                '調査日・年齢
                If IsDBNull(dRow(idx).Item("fai_chosa_ymd")) = False AndAlso _
                           IsDate(dRow(idx).Item("fai_chosa_ymd")) = True Then
                    str_out = str_out & "," & CType(dRow(idx).Item("fai_chosa_ymd"), Date).ToString("yyyy/MM/dd")
                Else
                    str_out = str_out & ","
                End If

                ' Same rule as for BI, with the FAI survey date as the reference.
                If IsDBNull(dRow(idx).Item("fai_chosa_ymd")) = False AndAlso _
                            IsDate(dRow(idx).Item("fai_chosa_ymd")) = True Then
                    If IsDBNull(dRow(idx).Item("birth_ymd")) = False AndAlso _
                                IsDate(dRow(idx).Item("birth_ymd")) = True AndAlso _
                                dRow(idx).Item("birth_ymd") < dRow(idx).Item("fai_chosa_ymd") Then
                        nenrei = pvoComProc.pufnc_Nenrei(dRow(idx).Item("birth_ymd"), dRow(idx).Item("fai_chosa_ymd"))
                        str_out = str_out & "," & CStr(nenrei)
                    Else
                        str_out = str_out & ","
                    End If
                Else
                    str_out = str_out & ","
                End If

                ' These 15 items plus fai_1 to fai_5 and fai_g map onto the 21 FAI headers from
                ' FAI食事・用意 to FAI合計.
                str_out += "," & dRow(idx).Item("fai_q010")
                str_out += "," & dRow(idx).Item("fai_q020")
                str_out += "," & dRow(idx).Item("fai_q030")
                str_out += "," & dRow(idx).Item("fai_q040")
                str_out += "," & dRow(idx).Item("fai_q050")
                str_out += "," & dRow(idx).Item("fai_q060")
                str_out += "," & dRow(idx).Item("fai_q070")
                str_out += "," & dRow(idx).Item("fai_q080")
                str_out += "," & dRow(idx).Item("fai_q090")
                str_out += "," & dRow(idx).Item("fai_q100")
                str_out += "," & dRow(idx).Item("fai_q110")
                str_out += "," & dRow(idx).Item("fai_q120")
                str_out += "," & dRow(idx).Item("fai_q130")
                str_out += "," & dRow(idx).Item("fai_q140")
                str_out += "," & dRow(idx).Item("fai_q150")
                str_out += "," & dRow(idx).Item("fai_1")
                str_out += "," & dRow(idx).Item("fai_2")
                str_out += "," & dRow(idx).Item("fai_3")
                str_out += "," & dRow(idx).Item("fai_4")
                str_out += "," & dRow(idx).Item("fai_5")
                str_out += "," & dRow(idx).Item("fai_g")

                'SDL
                '調査日・年齢
                If IsDBNull(dRow(idx).Item("sdl_chosa_ymd")) = False AndAlso _
                           IsDate(dRow(idx).Item("sdl_chosa_ymd")) = True Then
                    str_out = str_out & "," & CType(dRow(idx).Item("sdl_chosa_ymd"), Date).ToString("yyyy/MM/dd")
                Else
                    str_out = str_out & ","
                End If

                ' Same rule as for BI, with the SDL survey date as the reference.
                If IsDBNull(dRow(idx).Item("sdl_chosa_ymd")) = False AndAlso _
                            IsDate(dRow(idx).Item("sdl_chosa_ymd")) = True Then
                    If IsDBNull(dRow(idx).Item("birth_ymd")) = False AndAlso _
                                IsDate(dRow(idx).Item("birth_ymd")) = True AndAlso _
                                dRow(idx).Item("birth_ymd") < dRow(idx).Item("sdl_chosa_ymd") Then
                        nenrei = pvoComProc.pufnc_Nenrei(dRow(idx).Item("birth_ymd"), dRow(idx).Item("sdl_chosa_ymd"))
                        str_out = str_out & "," & CStr(nenrei)
                    Else
                        str_out = str_out & ","
                    End If
                Else
                    str_out = str_out & ","
                End If

                ' These 11 items plus sdl_1 to sdl_5 and sdl_g map onto the 17 SDL headers from
                ' SDL体の健康 to SDL合計.
                str_out += "," & dRow(idx).Item("sdl_q010")
                str_out += "," & dRow(idx).Item("sdl_q020")
                str_out += "," & dRow(idx).Item("sdl_q030")
                str_out += "," & dRow(idx).Item("sdl_q040")
                str_out += "," & dRow(idx).Item("sdl_q050")
                str_out += "," & dRow(idx).Item("sdl_q060")
                str_out += "," & dRow(idx).Item("sdl_q070")
                str_out += "," & dRow(idx).Item("sdl_q080")
                str_out += "," & dRow(idx).Item("sdl_q090")
                str_out += "," & dRow(idx).Item("sdl_q100")
                str_out += "," & dRow(idx).Item("sdl_q110")
                str_out += "," & dRow(idx).Item("sdl_1")
                str_out += "," & dRow(idx).Item("sdl_2")
                str_out += "," & dRow(idx).Item("sdl_3")
                str_out += "," & dRow(idx).Item("sdl_4")
                str_out += "," & dRow(idx).Item("sdl_5")
                ' The line ends with CRLF, as the header does.
                str_out += "," & dRow(idx).Item("sdl_g") & vbCrLf


                fs.Write(str_out)

            Next

            ' Closing flushes the buffered output; the success message is shown only after that.
            fs.Close()
            MsgBox("ファイルを出力しました。", MsgBoxStyle.Information, "完了メッセージ")
            Return True

        Else
            MsgBox("明細が選択されていません。", MsgBoxStyle.Critical, "エラーメッセージ")
            Return False
        End If
    End Function

    ' A text column: wrapped in double quotes, with each quote inside it doubled.
    Private Function pvfnc_CsvText(ByVal poValue As Object) As String
        ' Appending "" turns Nothing or DBNull into an empty string, so an empty value is written
        ' as an empty quoted field. For example, the text He said "hi" is written as "He said
        ' ""hi""", which keeps embedded commas and quotes inside one field.
        Return """" & CStr(poValue & "").Replace("""", """""") & """"
    End Function

End Class
