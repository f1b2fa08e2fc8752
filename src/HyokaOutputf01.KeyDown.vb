' Keyboard and event handling for a search form: each KeyDown handler passes the key code and
' shift state to _inputController.pufnc_FctrlTreatGet and branches on the returned 0, 2 or 1,
' either moving focus among uctChosaNen, uctKanjaId, uctKanjaNm, uctKanjaKana, cmdSelStart and
' DetailGrid or, on 0, running the control's own action. The search button fills the grid through
' pvfnc_DataSetSel and then enables the toolbar and select-all buttons. The three "call previous
' record" buttons, cmdBiSel, cmdFaiSel and cmdSdlSel, are enabled from the current grid row's bi_,
' fai_ and sdl_chosa_ymd dates. Their handlers copy the row's keys into form fields and loop over
' pvsub_Bi, pvsub_Fai and pvsub_Sdl, with pvsJiShori naming the next screen and an empty value
' ending the loop. The print preview's Load handler routes its print button to print_start, both
' on the Mono ToolBar layout and on the Windows ToolStrip layout.
Partial Public Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

    '引継ぎデータ用（子画面呼び出し元からの引数を保存先）

    '子画面呼び出し（検索結果一覧）からの戻り値用

    '次起動する子画面の指定（空白ならば、自画面で処理終了）


    Private Sub pvsub_ppdPrintPreview_Load(ByVal poSender As System.Object, ByVal poE As System.EventArgs)

        ' Under Mono the preview dialog's first control is a ToolBar whose first button is the
        ' print button; its clicks are sent to print_start instead. Load runs on every
        ' ShowDialog, so the handler is taken off before it is added.
        Dim loBar As ToolBar = TryCast(ppdPrintPreview.Controls(0), ToolBar)
        ' TryCast yields Nothing when the first control is not a ToolBar, and that sends control
        ' on to the ToolStrip branch below.
        If loBar IsNot Nothing Then
            ' RemoveHandler does nothing when the handler is not attached. Without it, every
            ' reopening of the preview would add another subscription, and one click would start
            ' printing several times.
            RemoveHandler loBar.ButtonClick, AddressOf pvsub_PrintBar_ButtonClick
            AddHandler loBar.ButtonClick, AddressOf pvsub_PrintBar_ButtonClick
            ' Leaving here keeps the ToolStrip branch from running on the ToolBar layout.
            Exit Sub
        End If
        ' Under Windows the second control is its tool strip, and its first item the built-in
        ' print button, which is replaced here.
        Dim lo_ts As ToolStrip = ppdPrintPreview.Controls(1)
        Dim loImage As Image

        ' The icon is read from the current first item before that item is removed, so the
        ' replacement looks like the built-in button. On a later Load, the first item is the
        ' button inserted last time, so the strip keeps a single replacement rather than a growing
        ' row.
        loImage = lo_ts.Items(0).Image

        ' A new button replaces the built-in one, so a click runs only print_start; the built-in
        ' print action is no longer on the strip.
        Dim btnPrint As New System.Windows.Forms.ToolStripButton()
        With btnPrint

            .DisplayStyle = ToolStripItemDisplayStyle.Image
            .Image = loImage
            .ImageTransparentColor = System.Drawing.Color.Magenta
            .Name = "ToolStripButton1"
            .Size = New System.Drawing.Size(23, 22)
            .Text = "プリンタ選択"
        End With

        '既存の「印刷」ボタン削除
        lo_ts.Items.RemoveAt(0)

        ' ボタンを追加する
        lo_ts.Items.Insert(0, btnPrint)

        'イベントを捕捉する
        AddHandler btnPrint.Click, AddressOf print_start

    End Sub

    Private Sub pvsub_PrintBar_ButtonClick(ByVal poSender As Object, ByVal poE As ToolBarButtonClickEventArgs)
        ' Only the first toolbar button is forwarded. The toolbar and the click arguments are
        ' passed on as sender and event args to print_start, the same handler the ToolStrip branch
        ' attaches.
        If poE.Button Is CType(poSender, ToolBar).Buttons(0) Then print_start(poSender, poE)
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_uctChosaNen_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Codes 0 and 2 both move to uctKanjaId with its text selected, so typing replaces it.
        ' Code 1 moves back to the tbaMenu toolbar, which has no text to select. Any other return
        ' value makes this handler do nothing.
        Dim liRetCode As Integer

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Select Case liRetCode
                Case Is = 0
                    With uctKanjaId
                        .Focus()
                        .SelectAll()
                    End With

                Case Is = 2
                    With uctKanjaId
                        .Focus()
                        .SelectAll()
                    End With

                Case Is = 1
                    With tbaMenu
                        .Focus()
                    End With

            End Select

        End With

    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_uctKanjaId_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Same pattern one field on: 0 and 2 go to uctKanjaNm, and 1 goes back to uctChosaNen.
        ' pvsub_cmdKanjaIdSel_KeyDown also calls this after filling uctKanjaId from the selection
        ' form, so focus then moves on from the ID field.
        Dim liRetCode As Integer

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Select Case liRetCode
                Case Is = 0
                    With uctKanjaNm
                        .Focus()
                        .SelectAll()
                    End With

                Case Is = 2
                    With uctKanjaNm
                        .Focus()
                        .SelectAll()
                    End With

                Case Is = 1
                    With uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With
            End Select

        End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_cmdKanjaIdSel_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Code 0 opens KanjaSelf01 as a modal dialog; codes 2 and 1 both return focus to
        ' uctKanjaId.
        Dim liRetCode As Integer
        Dim loChildForm As KanjaSelf01

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case liRetCode
                Case Is = 0
                    'フォームの生成
                    loChildForm = New KanjaSelf01

                    With loChildForm
                        'フォームの表示(DBの検索はフォームロードで行っているが、フォーム全体が表示されてからとの事)
                        .ShowDialog()

                        ' pKanjaId is read after ShowDialog returns and before Dispose. An empty
                        ' value leaves uctKanjaId and focus untouched.
                        If .pKanjaId <> "" Then
                            ' The ID handler is then run with the same key code and shift state,
                            ' so its own pufnc_FctrlTreatGet call decides where focus goes; for a
                            ' result of 0 that is uctKanjaNm.
                            uctKanjaId.Text = .pKanjaId
                            'キー押下時に呼ばれるイベントを明示的に呼び、IDの妥当性をチェックする
                            Call pvsub_uctKanjaId_KeyDown(piKeyValue, pbShift)
                        End If
                        'フォームを閉じる
                        .Close()
                        ' Closing a form shown with ShowDialog does not dispose it, so Dispose is
                        ' called explicitly once pKanjaId has been read.
                        .Dispose()
                    End With

                Case Is = 2
                    With uctKanjaId
                        .Focus()
                        .SelectAll()
                    End With

                Case Is = 1
                    With uctKanjaId
                        .Focus()
                        .SelectAll()
                    End With

            End Select

        End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_uctShimei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Codes 0 and 2 move to uctKanjaKana and code 1 back to uctKanjaId, so this handler sits
        ' between those two fields in the key order.
        Dim liRetCode As Integer

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Select Case liRetCode
                Case Is = 0
                    With uctKanjaKana
                        .Focus()
                        .SelectAll()
                    End With

                Case Is = 2
                    With uctKanjaKana
                        .Focus()
                        .SelectAll()
                    End With

                Case Is = 1
                    With uctKanjaId
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_uctShimeiKana_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Codes 0 and 2 put focus on cmdSelStart, a button, so no SelectAll is done there; code 1
        ' goes back to uctKanjaNm.
        Dim liRetCode As Integer

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Select Case liRetCode
                Case Is = 0
                    With cmdSelStart
                        .Focus()
                    End With

                Case Is = 2
                    With cmdSelStart
                        .Focus()
                    End With

                Case Is = 1
                    With uctKanjaNm
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_cmdSelStart_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Code 0 runs the search. Code 2 moves into DetailGrid when it has rows and otherwise
        ' wraps round to uctChosaNen. Code 1 goes back to uctKanjaKana.
        Dim liRetCode As Integer
        Dim lo_row As DataRow

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case liRetCode
                Case Is = 0

                    ' When pvfnc_DataSetSel returns False nothing below runs, so the toolbar
                    ' buttons, cmdAllOn, cmdAllOff and the record-call buttons keep their current
                    ' enabled state.
                    If pvfnc_DataSetSel() = False Then
                        'データセットを失敗した場合には、以降の処理は行わない。
                        Exit Sub
                    End If

                    With tbaMenu.Buttons
                        '編集メニュー、印刷ボタンを使用可能にする
                        .Item(2).Enabled = True
                        .Item(3).Enabled = True
                        .Item(4).Enabled = True
                        .Item(5).Enabled = True

                    End With

                    ' The select-all and clear-all buttons are enabled only here, after a
                    ' successful search.
                    cmdAllOn.Enabled = True
                    cmdAllOff.Enabled = True

                    '表示用レコードが存在する場合（選択行が存在する場合）
                    If DetailGrid.CurrentRow.Index > -1 Then
                        ' Only enabling happens here; turning buttons off for rows without a date
                        ' is left to pvsub_dgvMeisai_CurrentCellChanged. Each date must be
                        ' non-null and pass IsDate, e.g. a DBNull bi_chosa_ymd leaves cmdBiSel as
                        ' it was.
                        lo_row = CType(DetailGrid.CurrentRow.DataBoundItem, DataRowView).Row

                        If Not IsDBNull(lo_row.Item("bi_chosa_ymd")) Then
                            If IsDate(lo_row.Item("bi_chosa_ymd")) Then
                                '使用中則調査日が設定されている場合、「前回記録を呼び出す」コマンドボタンをアクティブにする
                                cmdBiSel.Enabled = True
                            End If
                        End If
                        If Not IsDBNull(lo_row.Item("fai_chosa_ymd")) Then
                            If IsDate(lo_row.Item("fai_chosa_ymd")) Then
                                '初回調査日が設定されている場合、「前回記録を呼び出す」コマンドボタンをアクティブにする
                                cmdFaiSel.Enabled = True
                            End If
                        End If
                        If Not IsDBNull(lo_row.Item("sdl_chosa_ymd")) Then
                            If IsDate(lo_row.Item("sdl_chosa_ymd")) Then
                                '進行調査日が設定されている場合、「前回記録を呼び出す」コマンドボタンをアクティブにする
                                cmdSdlSel.Enabled = True
                            End If
                        End If
                    End If

                    With DetailGrid
                        .Focus()
                        'フォーカスセットの後にカレントを設定しないと、操作メニューが非活性のままとなる
                        .CurrentCell = .Rows(0).Cells(0)
                    End With

                Case Is = 2
                    'グリッドに行が存在する場合は、
                    If DetailGrid.Rows.Count > 0 Then
                        DetailGrid.Focus()
                    Else
                        With uctChosaNen
                            .Focus()
                            .SelectAll()
                        End With
                    End If

                Case Is = 1
                    With uctKanjaKana
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_cmdAllOn_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Code 0 ticks the sel check box on every grid row and then returns focus to the grid;
        ' codes 2 and 1 both just focus DetailGrid.
        Dim liRetCode As Integer
        Dim liCnt As Integer
        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case liRetCode
                Case Is = 0
                    'リターンキーは×と同じ動きをする
                    With cmdAllOn
                        .Focus()
                    End With
                    '検索結果一覧が表示されている場合には、ループする
                    With DetailGrid
                        If .RowCount > 0 Then
                            ' The wait cursor and the form's SuspendLayout cover only the row loop
                            ' and are restored right after it. With no rows neither is touched,
                            ' and focus stays on the button.
                            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                            SuspendLayout()

                            '以後、行を全選択にする。
                            For liCnt = 0 To .Rows.Count - 1
                                ' Only cells that are False are written, so rows already ticked
                                ' are not written again.
                                If .Rows(liCnt).Cells("sel").Value = False Then .Rows(liCnt).Cells("sel").Value = True
                            Next

                            ResumeLayout()
                            System.Windows.Forms.Cursor.Current = Cursors.Default

                            .Focus()
                        End If
                    End With

                Case Is = 2
                    With DetailGrid
                        .Focus()
                    End With

                Case Is = 1
                    With DetailGrid
                        .Focus()
                    End With

            End Select

            End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_cmdAllOff_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Mirror of pvsub_cmdAllOn_KeyDown: code 0 clears sel on every ticked row, and codes 2 and
        ' 1 focus DetailGrid.
        Dim liRetCode As Integer
        Dim liCnt As Integer

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case liRetCode
                Case Is = 0
                    'リターンキーは×と同じ動きをする
                    With cmdAllOff
                        .Focus()
                    End With
                    '検索結果一覧が表示されている場合には、ループする
                    With DetailGrid
                        If .RowCount > 0 Then
                            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                            SuspendLayout()

                            For liCnt = 0 To .RowCount - 1
                                ' For example, with three rows ticked True, False, True, only the
                                ' first and third cells are written, and all three end False.
                                If .Rows(liCnt).Cells("sel").Value = True Then .Rows(liCnt).Cells("sel").Value = False
                            Next

                            ResumeLayout()
                            System.Windows.Forms.Cursor.Current = Cursors.Default

                            .Focus()
                        End If
                    End With

                Case Is = 2
                    With DetailGrid
                        .Focus()
                    End With

                Case Is = 1
                    With DetailGrid
                        .Focus()
                    End With

            End Select

        End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_cmdBiSel_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Code 0 opens the record screens for the current grid row, starting with pvsub_Bi; codes
        ' 2 and 1 focus DetailGrid. With no current row, Exit Select ends the handler without
        ' opening anything.
        Dim liRetCode As Integer
        Dim lo_row As DataRow
        '子画面
        Dim loBiForm As HyokaInputf01

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Select Case liRetCode
                Case Is = 0
                    If DetailGrid.CurrentRow Is Nothing Then Exit Select

                    '表示用レコードが存在する場合（選択行が存在する場合）
                    If DetailGrid.CurrentRow.Index > -1 Then
                        lo_row = CType(DetailGrid.CurrentRow.DataBoundItem, DataRowView).Row

                        With lo_row
                            ' The row is used only when chosa_nen and kanja_id are non-null,
                            ' kanja_id is not an empty string and eda_no is non-null. The DBNull
                            ' test on kanja_id comes before its string comparison.
                            If Not IsDBNull(.Item("chosa_nen")) AndAlso Not IsDBNull(.Item("kanja_id")) Then
                                If .Item("kanja_id") <> "" AndAlso Not IsDBNull(.Item("eda_no")) Then

                                    '子画面の生成
                                    loBiForm = New HyokaInputf01

                                    ' pvsJiShori is cleared so the first pass of the loop takes
                                    ' Case Else and runs pvsub_Bi. A value left over from an
                                    ' earlier run would otherwise send that pass to another
                                    ' screen.
                                    pvsJiShori = ""
                                    ' The mode and the four key fields are form-level fields
                                    ' filled before the loop. Here pvoChosaYmd comes from
                                    ' bi_chosa_ymd, whereas the Fai and Sdl handlers copy
                                    ' fai_chosa_ymd and sdl_chosa_ymd into it.
                                    pvsShoriMode = PVS_MENU_SEL

                                    'キーとなる項目設定
                                    pvoChosaYmd = .Item("bi_chosa_ymd")
                                    pviChosaNen = .Item("chosa_nen")
                                    pvsKanjaId = .Item("kanja_id")
                                    pviEdaNo = .Item("eda_no")

                                    '呼び出された内容に適した子画面を使って機能処理実行
                                    Do

                                        ' Each pass dispatches on pvsJiShori, and the loop repeats
                                        ' while a routine leaves it non-empty. For example, if
                                        ' pvsub_Bi leaves PVS_SDL, the next pass runs pvsub_Sdl,
                                        ' and once a routine leaves it empty the loop ends.
                                        Select Case pvsJiShori
                                            Case PVS_FAI
                                                pvsub_Fai()
                                            Case PVS_SDL
                                                pvsub_Sdl()
                                            Case Else
                                                pvsub_Bi()
                                        End Select

                                    Loop Until pvsJiShori = ""
                                End If
                            End If
                        End With
                    End If

                Case Is = 2
                    With DetailGrid
                        .Focus()
                    End With

                Case Is = 1
                    With DetailGrid
                        .Focus()
                    End With
            End Select

            End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_cmdFaiSel_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Same flow as pvsub_cmdBiSel_KeyDown, except that the first screen is pvsub_Fai and
        ' pvoChosaYmd is taken from fai_chosa_ymd; codes 2 and 1 focus DetailGrid.
        Dim liRetCode As Integer
        Dim lo_row As DataRow
        '子画面
        Dim loFaiForm As HyokaInputf02

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Select Case liRetCode
                Case Is = 0
                    If DetailGrid.CurrentRow Is Nothing Then Exit Select

                    '表示用レコードが存在する場合（選択行が存在する場合）
                    If DetailGrid.CurrentRow.Index > -1 Then
                        lo_row = CType(DetailGrid.CurrentRow.DataBoundItem, DataRowView).Row

                        With lo_row
                            If Not IsDBNull(.Item("chosa_nen")) AndAlso Not IsDBNull(.Item("kanja_id")) Then
                                If .Item("kanja_id") <> "" AndAlso Not IsDBNull(.Item("eda_no")) Then

                                    '子画面の生成
                                    loFaiForm = New HyokaInputf02

                                    ' Clearing pvsJiShori makes the first pass take Case Else,
                                    ' which here runs pvsub_Fai.
                                    pvsJiShori = ""
                                    pvsShoriMode = PVS_MENU_SEL

                                    'キーとなる項目設定
                                    pvoChosaYmd = .Item("fai_chosa_ymd")
                                    pviChosaNen = .Item("chosa_nen")
                                    pvsKanjaId = .Item("kanja_id")
                                    pviEdaNo = .Item("eda_no")

                                    '呼び出された内容に適した子画面を使って機能処理実行
                                    Do

                                        ' A value of PVS_FAI also falls to Case Else, so it runs
                                        ' pvsub_Fai again.
                                        Select Case pvsJiShori
                                            Case PVS_BI
                                                pvsub_Bi()
                                            Case PVS_SDL
                                                pvsub_Sdl()
                                            Case Else
                                                pvsub_Fai()
                                        End Select

                                    Loop Until pvsJiShori = ""
                                End If
                            End If
                        End With
                    End If

                Case Is = 2
                    With DetailGrid
                        .Focus()
                    End With

                Case Is = 1
                    With DetailGrid
                        .Focus()
                    End With
            End Select

        End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_cmdSdlSel_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Same flow as the other two record handlers, with pvsub_Sdl as the first screen and
        ' pvoChosaYmd taken from sdl_chosa_ymd; codes 2 and 1 focus DetailGrid.
        Dim liRetCode As Integer
        Dim lo_row As DataRow
        '子画面
        Dim loSdlForm As HyokaInputf03

        With _inputController
            liRetCode = .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Select Case liRetCode
                Case Is = 0
                    If DetailGrid.CurrentRow Is Nothing Then Exit Select

                    '表示用レコードが存在する場合（選択行が存在する場合）
                    If DetailGrid.CurrentRow.Index > -1 Then
                        lo_row = CType(DetailGrid.CurrentRow.DataBoundItem, DataRowView).Row

                        With lo_row
                            If Not IsDBNull(.Item("chosa_nen")) AndAlso Not IsDBNull(.Item("kanja_id")) Then
                                If .Item("kanja_id") <> "" AndAlso Not IsDBNull(.Item("eda_no")) Then

                                    '子画面の生成
                                    loSdlForm = New HyokaInputf03

                                    ' Cleared so the first pass reaches Case Else and runs
                                    ' pvsub_Sdl.
                                    pvsJiShori = ""
                                    pvsShoriMode = PVS_MENU_SEL

                                    'キーとなる項目設定
                                    pvoChosaYmd = .Item("sdl_chosa_ymd")
                                    pviChosaNen = .Item("chosa_nen")
                                    pvsKanjaId = .Item("kanja_id")
                                    pviEdaNo = .Item("eda_no")

                                    '呼び出された内容に適した子画面を使って機能処理実行
                                    Do

                                        ' PVS_SDL itself falls to Case Else, so it leads back to
                                        ' pvsub_Sdl.
                                        Select Case pvsJiShori
                                            Case PVS_BI
                                                pvsub_Bi()
                                            Case PVS_FAI
                                                pvsub_Fai()
                                            Case Else
                                                pvsub_Sdl()
                                        End Select

                                    Loop Until pvsJiShori = ""
                                End If
                            End If
                        End With
                    End If

                Case Is = 2
                    With DetailGrid
                        .Focus()
                    End With

                Case Is = 1
                    With DetailGrid
                        .Focus()
                    End With
            End Select

        End With
    End Sub


    '***************************************************************************************
    '          : in  piKeyValue  キーコード
    '          : in  pbShift　　 シフトキーの状態 下位ビット（押下:1）
    '***************************************************************************************
    Private Sub pvsub_dgvMeisai_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        '基本的にグリッド自体操作を行わないので、
        'SHIFT+TAB　と　TABは、デフォルト処理を行わない。
        With _inputController
            ' Codes 0 and 2 take no action, so focus stays in the grid; only code 1 moves it out,
            ' to uctChosaNen.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case Is = 0
                    'デフォルト処理を行わない

                Case Is = 2
                    'デフォルト処理を行わない

                Case Is = 1
                    '戻し先はUserCtrlでのTab遷移先と同じ「調査年」にする
                    uctChosaNen.Focus()
            End Select

        End With
    End Sub


    ''' <summary>
    ''' Sets cmdBiSel, cmdFaiSel and cmdSdlSel from the current row each time the current cell
    ''' changes. Each button is enabled only when its date column is non-null and passes IsDate, and
    ''' is disabled otherwise, including when there is no current row. Unlike the search handler,
    ''' this also turns buttons off: moving from a row with fai_chosa_ymd set to one where it is
    ''' DBNull disables cmdFaiSel.
    ''' </summary>
    Private Sub pvsub_dgvMeisai_CurrentCellChanged(ByVal poSender As System.Object, ByVal poE As System.EventArgs)

        Dim lo_row As DataRow

        '以下処理。行の選択状態で、使用可能なトグルボタンを制御する
        If DetailGrid.CurrentRow Is Nothing Then
            '行が未設定の操作時は対象ボタン全て非活性にする
            cmdBiSel.Enabled = False
            cmdFaiSel.Enabled = False
            cmdSdlSel.Enabled = False

        Else
            '行が設定できた操作時は対象ボタンの活性を調査日の有無で切り替える
            If DetailGrid.CurrentRow.Index > -1 Then

                ' The cast assumes the grid is bound through a DataView or DataTable, where each
                ' row's DataBoundItem is a DataRowView.
                lo_row = CType(DetailGrid.CurrentRow.DataBoundItem, DataRowView).Row
                If Not IsDBNull(lo_row.Item("bi_chosa_ymd")) Then
                    If IsDate(lo_row.Item("bi_chosa_ymd")) Then
                        cmdBiSel.Enabled = True
                    Else
                        cmdBiSel.Enabled = False
                    End If
                Else
                    cmdBiSel.Enabled = False
                End If

                If Not IsDBNull(lo_row.Item("fai_chosa_ymd")) Then
                    If IsDate(lo_row.Item("fai_chosa_ymd")) Then
                        cmdFaiSel.Enabled = True
                    Else
                        cmdFaiSel.Enabled = False
                    End If
                Else
                    cmdFaiSel.Enabled = False
                End If

                If Not IsDBNull(lo_row.Item("sdl_chosa_ymd")) Then
                    If IsDate(lo_row.Item("sdl_chosa_ymd")) Then
                        cmdSdlSel.Enabled = True
                    Else
                        cmdSdlSel.Enabled = False
                    End If
                Else
                    cmdSdlSel.Enabled = False
                End If

            End If
        End If
    End Sub


End Class
