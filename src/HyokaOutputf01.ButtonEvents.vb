' Wires this form's button, key and grid events to shared private handlers, and runs the toolbar
' menu actions: close, clear, sort, two print previews and CSV save. Each button Click calls the
' same handler as its KeyDown, passing Enter with no Shift, so mouse and keyboard follow one path.
' Load resets the form state and initialises the form through _inputController. Shown then runs
' menu action 1, which clears the form and disables the result-dependent buttons. The sort action
' rebuilds pvoDataTable in the grid's displayed order and rebinds the grid and navigator to the
' new table.
Partial Public Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

    '==============================================================================
    '       クラス変数宣言
    '==============================================================================

#Region " Designerステートメント "
    ''' <summary>
    ''' The same PreviewKeyDown handler is attached to cmdKanjaIdSel, cmdAllOn, cmdAllOff, cmdBiSel,
    ''' cmdFaiSel and cmdSdlSel, but cmdSelStart has none here.
    ''' </summary>
    Private Sub cmdKanjaIdSel_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdKanjaIdSel.PreviewKeyDown
        'PrviewKeyDownイベント(ButtonコントールにEnter・Escが処理されない対策)
        pvsub_ButtonKeyStop(sender, e)
    End Sub
#End Region

#Region " uctShimei_KeyDown "
    ''' <summary>
    ''' Only KeyValue and Shift reach the handler, so it cannot see Ctrl or Alt and cannot set
    ''' e.Handled.
    ''' </summary>
    Private Sub uctShimei_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaNm.KeyDown
        'uctShimei KeyDownイベント
        pvsub_uctShimei_KeyDown(e.KeyValue, e.Shift)
    End Sub
#End Region
#Region " uctShimeiKana_KeyDown "
    Private Sub uctShimeiKana_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaKana.KeyDown
        'uctShimeiKana KeyDownイベント
        pvsub_uctShimeiKana_KeyDown(e.KeyValue, e.Shift)
    End Sub
#End Region

#Region " cmdSelStart_Click "
    ''' <summary>
    ''' A click is turned into Enter with Shift False, so clicking runs exactly what pressing Enter
    ''' on the button runs.
    ''' </summary>
    Private Sub cmdSelStart_Click(sender As System.Object, e As System.EventArgs) Handles cmdSelStart.Click
        'cmdSelStart Buttonイベント
        pvsub_cmdSelStart_KeyDown(KeysW.Enter, False)
    End Sub
#End Region
#Region " cmdSelStart_KeyDown "
    Private Sub cmdSelStart_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdSelStart.KeyDown
        'cmdSelStart KeyDownイベント
        pvsub_cmdSelStart_KeyDown(e.KeyValue, e.Shift)
    End Sub
#End Region

#Region " cmdAllOn_Click "
    ''' <summary>
    ''' A click is handled as Enter on the button, as with cmdSelStart.
    ''' </summary>
    Private Sub cmdAllOn_Click(sender As System.Object, e As System.EventArgs) Handles cmdAllOn.Click
        'cmdAllOn Buttonイベント
        pvsub_cmdAllOn_KeyDown(KeysW.Enter, False)
    End Sub
#End Region
#Region " cmdAllOn_KeyDown "
    Private Sub cmdAllOn_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdAllOn.KeyDown
        'cmdAllOn KeyDownイベント
        pvsub_cmdAllOn_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub cmdAllOn_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdAllOn.PreviewKeyDown
        'PrviewKeyDownイベント(ButtonコントールにEnter・Escが処理されない対策)
        pvsub_ButtonKeyStop(sender, e)
    End Sub
#End Region

#Region " cmdAllOff_Click "
    Private Sub cmdAllOff_Click(sender As System.Object, e As System.EventArgs) Handles cmdAllOff.Click
        'cmdAllOff Buttonイベント
        pvsub_cmdAllOff_KeyDown(KeysW.Enter, False)
    End Sub
#End Region
#Region " cmdAllOff_KeyDown "
    Private Sub cmdAllOff_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdAllOff.KeyDown
        'cmdAllOff KeyDownイベント
        pvsub_cmdAllOff_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub cmdAllOff_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdAllOff.PreviewKeyDown
        'PrviewKeyDownイベント(ButtonコントールにEnter・Escが処理されない対策)
        pvsub_ButtonKeyStop(sender, e)
    End Sub
#End Region

#Region " cmdBiSel_Click "
    Private Sub cmdBiSel_Click(sender As System.Object, e As System.EventArgs) Handles cmdBiSel.Click
        'cmdBiSel Buttonイベント
        pvsub_cmdBiSel_KeyDown(KeysW.Enter, False)
    End Sub
#End Region
#Region " cmdBiSel_KeyDown "
    Private Sub cmdBiSel_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdBiSel.KeyDown
        'cmdBiSel KeyDownイベント
        pvsub_cmdBiSel_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub cmdBiSel_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdBiSel.PreviewKeyDown
        'PrviewKeyDownイベント(ButtonコントールにEnter・Escが処理されない対策)
        pvsub_ButtonKeyStop(sender, e)
    End Sub
#End Region

#Region " cmdFaiSel_Click "
    Private Sub cmdFaiSel_Click(sender As System.Object, e As System.EventArgs) Handles cmdFaiSel.Click
        'cmdFaiSel Buttonイベント
        pvsub_cmdFaiSel_KeyDown(KeysW.Enter, False)
    End Sub
#End Region
#Region " cmdFaiSel_KeyDown "
    Private Sub cmdFaiSel_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdFaiSel.KeyDown
        'cmdFaiSel KeyDownイベント
        pvsub_cmdFaiSel_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub cmdFaiSel_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdFaiSel.PreviewKeyDown
        'PrviewKeyDownイベント(ButtonコントールにEnter・Escが処理されない対策)
        pvsub_ButtonKeyStop(sender, e)
    End Sub
#End Region

#Region " cmdSdlSel_Click "
    Private Sub cmdSdlSel_Click(sender As System.Object, e As System.EventArgs) Handles cmdSdlSel.Click
        'cmdSdlSel Buttonイベント
        pvsub_cmdSdlSel_KeyDown(KeysW.Enter, False)
    End Sub
#End Region
#Region " cmdSdlSel_KeyDown "
    Private Sub cmdSdlSel_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdSdlSel.KeyDown
        'cmdSdlSel KeyDownイベント
        pvsub_cmdSdlSel_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub cmdSdlSel_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdSdlSel.PreviewKeyDown
        'PrviewKeyDownイベント(ButtonコントールにEnter・Escが処理されない対策)
        pvsub_ButtonKeyStop(sender, e)
    End Sub
#End Region

#Region " dgvMeisai_KeyDown "
    Private Sub dgvMeisai_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DetailGrid.KeyDown
        'DetailGrid KeyDownイベント
        pvsub_dgvMeisai_KeyDown(e.KeyValue, e.Shift)
    End Sub
#End Region
#Region " dgvMeisai_CurrentCellChanged "
    ''' <summary>
    ''' Unlike the key handlers, this one forwards sender and e unchanged.
    ''' </summary>
    Private Sub dgvMeisai_CurrentCellChanged(sender As Object, e As System.EventArgs) Handles DetailGrid.CurrentCellChanged
        'DetailGrid CurrentCellChangedイベント
        pvsub_dgvMeisai_CurrentCellChanged(sender, e)
    End Sub
#End Region


#Region " pufnc_Start "
    ''' <summary>
    ''' The result is always True, so this startup check never blocks the form.
    ''' </summary>
    Public Function pufnc_Start() As Boolean
        'スタートアップチェック
        Return True
    End Function
#End Region

#Region " pusub_End "
    ''' <summary>
    ''' Has no statements, so calling it has no effect.
    ''' </summary>
    Public Sub pusub_End()
        '終了処理
    End Sub
#End Region

#Region " pvsub_Load "
    ''' <summary>
    ''' The first-activation flag and the file name are reset before the controller initialises the
    ''' form.
    ''' </summary>
    Private Sub pvsub_Load()

        'ロードイベント

        pvyFirstSw = 0&                     '初期化
        ' Emptied so that no file name from an earlier use carries into this one.
        pvsFileNm = ""                      'ファイルの準備
        ' The controller receives the form itself and works on its controls.
        _inputController.pusub_FormInit(Me)        'フォーム初期化
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default  'Cursorを標準形状に
    End Sub
#End Region

#Region " pvsub_Activated "
    Private Sub pvsub_Activated()
        'Activatedイベント
        If pvyFirstSw = 0 Then
            ' Goes from 0 to 1 on the first activation only and stays 1 after that; only Load sets
            ' it back to 0.
            pvyFirstSw = 1
        End If
    End Sub
#End Region
#Region " pvsub_Shown "
    ''' <summary>
    ''' Running the clear action here means the form always opens empty, with focus in uctChosaNen.
    ''' </summary>
    Private Sub pvsub_Shown()
        'Shownイベント
        pvsub_ToolMenu(1)
    End Sub
#End Region

#Region " pvsub_ToolMenu "
    ''' <summary>
    ''' The piIndex values are 0 for close, 1 for clear, 2 for sort, 3 for detail print, 4 for list
    ''' print and 5 for CSV; any other value does nothing.
    ''' </summary>
    Private Sub pvsub_ToolMenu(ByVal piIndex As Integer)
        'メニューアイテムIndex
        Dim ViRow As Integer
        Dim VoMeisaiSort As MeisaiSortf01
        Dim VoTable As DataTable
        Dim VoRow As DataRow                    'DataTableの行
        Dim VoRowView As DataRowView            'DataGridViewの行
        Dim VoDgvRow As DataGridViewRow         'DataGridViewの行

        Select Case piIndex
            Case 0
                '終了
                Me.Close()
            Case 1
                'クリア
                _inputController.pusub_FormClear(Me, Me.Name)  'フォームクリア
                ' Only the rows are removed and the table object stays the same, so controls bound
                ' to it show an empty list.
                pvoDataTable.Clear()

                _formName = ""
                ' Toolbar buttons 2 to 5 depend on loaded rows; items 0 and 1 are left unchanged.
                With tbaMenu.Buttons
                    .Item(2).Enabled = False            'ソート指定
                    .Item(3).Enabled = False            '詳細印刷
                    .Item(4).Enabled = False            '一覧印刷
                    .Item(5).Enabled = False            'CSV
                End With
                cmdAllOn.Enabled = False                'すべてON
                cmdAllOff.Enabled = False               'すべてOFF
                cmdBiSel.Enabled = False                '微妙項目選択
                cmdFaiSel.Enabled = False               '要注意項目選択
                cmdSdlSel.Enabled = False               '標準項目選択
                ' The text is selected after focusing, so the first keystroke replaces the old
                ' value.
                With uctChosaNen
                    .Focus()
                    .SelectAll()
                End With
            Case 2
                'ソート条件指定
                With tbaMenu
                    .Focus()
                End With

                VoMeisaiSort = New MeisaiSortf01
                ' The dialog is given the live grid and binding source, so it acts on the objects
                ' shown in this form.
                VoMeisaiSort.pDataGridView = DetailGrid
                VoMeisaiSort.pBindingSource = pvoBindingSource
                VoMeisaiSort.ShowDialog()

                ' On cancel, the table and its order stay as they were, but the dialog is still
                ' disposed below.
                If VoMeisaiSort.DialogAccepted = True Then

                    Cursor.Current = Cursors.WaitCursor     'カーソルを変更
                    ' Paired with the ResumeLayout below, which is reached only on the accepted
                    ' path.
                    Me.SuspendLayout()                      '再描画を停止

                    With DetailGrid
                        ' Committing first means deleted rows are removed and the imported rows
                        ' carry the Unchanged state.
                        pvoDataTable.AcceptChanges()
                        VoTable = New DataTable
                        ' Clone copies the columns and constraints with no rows, giving an empty
                        ' table with the same schema.
                        VoTable = pvoDataTable.Clone()
                        ' The grid rows are walked in display order, which reflects the sort on
                        ' the binding source. For example, if the grid shows rows B, A, C, VoTable
                        ' receives them as B, A, C.
                        For ViRow = 0 To .RowCount - 1
                            VoDgvRow = .Rows(ViRow)                         'DataGridViewの1行を取得
                            ' Each bound grid row's item is a DataRowView over a row of
                            ' pvoDataTable.
                            VoRowView = VoDgvRow.DataBoundItem              '取得行をDataRowViewに変換
                            VoRow = VoRowView.Row                           'DataTableの行に変換
                            VoTable.ImportRow(VoRow)                        'テーブルにコピー
                        Next
                        ' The old table's rows are cleared before the variable is pointed at the
                        ' sorted copy.
                        pvoDataTable.Clear()
                        'ソート後のテーブルで作成しなおし
                        pvoDataTable = VoTable.Copy()
                        ' Copy produced an independent table, so the temporary one can be
                        ' released.
                        VoTable.Dispose()

                        'ソート行を解除し新規にデータソースをセット
                        pvoBindingSource.Sort = ""
                        ' The sort expression is cleared because the new table's physical row
                        ' order is already the sorted order.
                        pvoBindingSource.DataSource = pvoDataTable
                        .DataSource = pvoBindingSource
                        ' The navigator is rebound to the same binding source so its position and
                        ' count follow the new table.
                        bnaMeisai.BindingSource = pvoBindingSource

                    End With

                    Me.ResumeLayout()                       '再描画を再開
                    Cursor.Current = Cursors.Default        'カーソルを戻す

                End If
                ' Disposed on both the accepted path and the cancelled path.
                VoMeisaiSort.Dispose()

                'ソート設定するとフォーカスが移るのを防止
                With DetailGrid
                    ' Focus goes back to the grid so it does not stay on the toolbar after the
                    ' dialog closes.
                    .Focus()
                    ' A search that found nothing leaves the button on over an empty grid.
                    If .RowCount > 0 Then .CurrentCell = .Rows(0).Cells(0)
                End With


            ' Cases 3 to 5 hand off to the detail print preview, the list print preview and CSV
            ' save.
            Case 3
                '詳細印刷
                If pvfnc_PrintPreviewShosai() = False Then
                End If
            Case 4
                '一覧印刷
                If pvfnc_PrintPreviewIchiran() = False Then
                End If
            Case 5
                'CSV保存
                If pvfnc_CsvSave() = False Then
                End If
        End Select

    End Sub
#End Region

#Region " pvsub_tbaMenu_KeyDown "
    ''' <summary>
    ''' The toolbar's keys are classified by the shared input controller rather than checked here.
    ''' </summary>
    Private Sub pvsub_tbaMenu_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        'tbaMenu_KeyDownイベント

        Dim VoComInp As ComInputHandler
        VoComInp = _inputController
        With VoComInp
            ' The controller maps the key and Shift state to a KeyReturn action for this form.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)    '押されたファンクションキーの処理内容返却
                Case KeyReturn.JGoNext
                    '次項目へ遷移,Enter・Tab
                    With uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With

                ' Both forward and backward moves land on uctChosaNen, so focus wraps to the same
                ' field either way.
                Case KeyReturn.JGoBack
                    '前項目へ遷移,Shift+Tab
                    With uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
        ' Only the local reference is cleared; _inputController keeps the controller.
        VoComInp = Nothing
    End Sub
#End Region


End Class
