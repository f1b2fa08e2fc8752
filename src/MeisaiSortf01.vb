''' <summary>
''' Modal-style dialog that lets the user choose up to three sort keys, each ascending or
''' descending, for the grid's data. The caller sets pDataGridView and pBindingSource before the
''' form loads. On load, one combo box per key is filled from the grid's columns. Every key press on
''' the combos, radio buttons and buttons goes through pvoComInp.pufnc_FctrlTreatGet, whose returned
''' code picks a target control: 2 steps forward and 1 steps back around a fixed cycle, and 0
''' accepts on OK or closes on Cancel. OK writes the chosen keys into pBindingSource.Sort and sets
''' DialogAccepted, which the caller reads after the form closes.
''' </summary>
Public Class MeisaiSortf01

#Region "定数定義"
    ''' <summary>
    ''' Column name of the combo source table that holds the shown text. It doubles as the combos'
    ''' DisplayMember, so both uses must stay equal.
    ''' </summary>
    Private PVS_DISPLAY_MEMBER As String = "HeaderText"
    ''' <summary>
    ''' Column name that holds each grid column's DataPropertyName. It is used as ValueMember, so
    ''' SelectedValue yields the property name used in the sort string.
    ''' </summary>
    Private PVS_VALUE_MEMBER As String = "Name"
#End Region

#Region "変数定義"
    ''' <summary>
    ''' Shared by every key handler. Each handler passes the form, the key and the Shift state to it
    ''' and branches on the integer code it returns.
    ''' </summary>
    Private pvoComInp As New ComInputHandler                    '共通キー入力クラス

#End Region

#Region "プロパティ定義"

    ''' <summary>
    ''' Read in pvsub_MeisaiSortf01_Load to list the grid's columns. If it is still Nothing when the
    ''' form loads, the With block throws NullReferenceException.
    ''' </summary>
    Private pvoDataGridView As DataGridView                          'DataGridViewオブジェクト
    Public Property pDataGridView() As DataGridView
        Get
            Return Me.pvoDataGridView
        End Get
        Set(value As DataGridView)
            Me.pvoDataGridView = value
        End Set
    End Property

    ''' <summary>
    ''' Receives the built sort string in the OK branch. It is only touched when at least one key
    ''' was chosen.
    ''' </summary>
    Private pvoBindingSource As BindingSource                    'BindingSourceオブジェクト
    Public Property pBindingSource() As BindingSource
        Get
            Return Me.pvoBindingSource
        End Get
        Set(value As BindingSource)
            Me.pvoBindingSource = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False. Only the code 0 branch of pvsub_cmdOk_KeyDown sets it True, and the Cancel
    ''' path sets it False again, so closing by any other route leaves the last value.
    ''' </summary>
    Private pvbRet As Boolean = False                           '戻り値
    Public ReadOnly Property DialogAccepted() As Boolean
        Get
            Return Me.pvbRet
        End Get
    End Property

#End Region

#Region "イベントプロシージャ"

    '-------------------------------------------------------------------
    '処理概要     :フォーム ロードイベント
    '処理呼出場所 : 
    '
    'PARAM:       : 
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub MeisaiSortf01_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' All form logic lives in the pvsub_ procedures. The event handlers only forward to them.
        Call pvsub_MeisaiSortf01_Load()
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :コンボボックス１キーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub cboSort1_KeyDown(sender As Object, e As KeyEventArgs) Handles cboSort1.KeyDown
        ' KeyCode and the Shift flag are passed on, so the shared handler sees the same inputs
        ' whether the key came from a combo, a radio button or a button.
        Call pvsub_cboSort1_KeyDown(e.KeyCode, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :昇順ラジオボタン１キーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort11_KeyDown(sender As Object, e As KeyEventArgs) Handles optSort11.KeyDown
        ' Both radio buttons of the first pair share one handler, because moving focus on from
        ' either of them goes to the same place.
        Call pvsub_optSort1_KeyDown(e.KeyCode, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :昇順ラジオボタン１チェック変更イベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : EventArgs e      イベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort11_CheckedChanged(sender As Object, e As EventArgs) Handles optSort11.CheckedChanged
        ' Takes the radio button out of the Tab order each time its checked state changes.
        ' Keyboard focus reaches the pair through pvsub_optSortFocus instead of through Tab stops.
        optSort11.TabStop = False
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :降順ラジオボタン１キーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort12_KeyDown(sender As Object, e As KeyEventArgs) Handles optSort12.KeyDown
        Call pvsub_optSort1_KeyDown(e.KeyCode, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :降順ラジオボタン１チェック変更イベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : EventArgs e      イベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort12_CheckedChanged(sender As Object, e As EventArgs) Handles optSort12.CheckedChanged
        optSort12.TabStop = False
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :コンボボックス２キーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub cboSort2_KeyDown(sender As Object, e As KeyEventArgs) Handles cboSort2.KeyDown
        Call pvsub_cboSort2_KeyDown(e.KeyCode, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :昇順ラジオボタン２キーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort21_KeyDown(sender As Object, e As KeyEventArgs) Handles optSort21.KeyDown
        Call pvsub_optSort2_KeyDown(e.KeyCode, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :昇順ラジオボタン２チェック変更イベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : EventArgs e      イベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort21_CheckedChanged(sender As Object, e As EventArgs) Handles optSort21.CheckedChanged
        optSort21.TabStop = False
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :降順ラジオボタン２キーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort22_KeyDown(sender As Object, e As KeyEventArgs) Handles optSort22.KeyDown
        Call pvsub_optSort2_KeyDown(e.KeyCode, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :降順ラジオボタン２チェック変更イベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : EventArgs e      イベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort22_CheckedChanged(sender As Object, e As EventArgs) Handles optSort22.CheckedChanged

        optSort22.TabStop = False
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :コンボボックス３キーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub cboSort3_KeyDown(sender As Object, e As KeyEventArgs) Handles cboSort3.KeyDown
        Call pvsub_cboSort3_KeyDown(e.KeyCode, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :昇順ラジオボタン３キーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort31_KeyDown(sender As Object, e As KeyEventArgs) Handles optSort31.KeyDown
        Call pvsub_optSort3_KeyDown(e.KeyCode, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :昇順ラジオボタン３チェック変更イベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : EventArgs e      イベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort31_CheckedChanged(sender As Object, e As EventArgs) Handles optSort31.CheckedChanged
        optSort31.TabStop = False
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :降順ラジオボタン３キーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort32_KeyDown(sender As Object, e As KeyEventArgs) Handles optSort32.KeyDown
        Call pvsub_optSort3_KeyDown(e.KeyCode, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :降順ラジオボタン３チェック変更イベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : EventArgs e      イベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub optSort32_CheckedChanged(sender As Object, e As EventArgs) Handles optSort32.CheckedChanged
        optSort32.TabStop = False
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :ＯＫボタンクリックイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : EventArgs e      イベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' A mouse click is replayed as Enter without Shift. The click then runs whichever branch
        ' pufnc_FctrlTreatGet selects for that key, which is the same path as pressing a key on
        ' the button.
        Call pvsub_cmdOk_KeyDown(Keys.Enter, False)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :ＯＫボタンキーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub cmdOK_KeyDown(sender As Object, e As KeyEventArgs) Handles cmdOK.KeyDown
        ' Unlike the combo and radio handlers, this passes KeyValue rather than KeyCode. Both pass
        ' through the same Integer parameter.
        Call pvsub_cmdOk_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :ボタンプレビューキーダウンイベント（マウス有り）
    '処理呼出場所 : 
    '
    'PARAM:       : object sender                 イベント発生元
    '             : PreviewKeyDownEventArgs e     キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub cmdOK_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles cmdOK.PreviewKeyDown
        ' Arrow keys would normally move focus between buttons before KeyDown fires. Marking them
        ' as input keys lets them reach cmdOK_KeyDown and the shared navigation code.
        Call pvsub_ButtonKeyStop(sender, e)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :キャンセルボタンクリックイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : EventArgs e      イベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Clicks are routed like Enter, the same as on cmdOK, so the key code decides whether the
        ' dialog closes.
        Call pvsub_cmdCancel_KeyDown(Keys.Enter, False)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :キャンセルボタンキーダウンイベント
    '処理呼出場所 : 
    '
    'PARAM:       : object sender    イベント発生元
    '             : KeyEventArgs e   キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub cmdCancel_KeyDown(sender As Object, e As KeyEventArgs) Handles cmdCancel.KeyDown
        Call pvsub_cmdCancel_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :ボタンプレビューキーダウンイベント（マウス有り）
    '処理呼出場所 : 
    '
    'PARAM:       : object sender                 イベント発生元
    '             : PreviewKeyDownEventArgs e     キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub cmdCancel_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles cmdCancel.PreviewKeyDown
        Call pvsub_ButtonKeyStop(sender, e)
    End Sub

#End Region

#Region "プロシージャ定義"

    '-------------------------------------------------------------------
    '処理概要     :フォームロードイベント
    '処理呼出場所 : MeisaiSortf01_Load
    '
    'PARAM:       : なし
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_MeisaiSortf01_Load()
        ' Resets the cursor to the default arrow as soon as the dialog loads.
        Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Dim piCnt1 As Integer
        Dim poDr As DataRow
        Dim poTable1 As New DataTable
        Dim poTable2 As New DataTable
        Dim poTable3 As New DataTable

        With poTable1
            ' The two columns are created in the order display, then value. The poDr(0) and
            ' poDr(1) writes below depend on that order.
            .Columns.Add(New DataColumn(PVS_DISPLAY_MEMBER))
            .Columns.Add(New DataColumn(PVS_VALUE_MEMBER))
            poDr = .NewRow
            ' The blank first row stands for "no key". Any combo left on it, or on any row whose
            ' value is "", is skipped when the sort string is built.
            poDr(0) = ""
            poDr(1) = ""
            .Rows.Add(poDr)
        End With

        With pvoDataGridView
            For piCnt1 = 0 To .ColumnCount - 1
                ' Hidden checkbox columns are still offered as sort keys. Other hidden columns are
                ' left out.
                If .Columns(piCnt1).Visible OrElse TypeOf .Columns(piCnt1) Is DataGridViewCheckBoxColumn Then
                    poDr = poTable1.NewRow
                    ' Removes every whitespace character, including line breaks, from the header.
                    ' For example, a header "Order Date" is shown as "OrderDate".
                    poDr(0) = System.Text.RegularExpressions.Regex.Replace(.Columns(piCnt1).HeaderText, "\s", "")
                    ' A column with an empty DataPropertyName yields the value "", which the OK
                    ' branch treats the same as the blank row.
                    poDr(1) = .Columns(piCnt1).DataPropertyName
                    poTable1.Rows.Add(poDr)
                End If
            Next
        End With
        ' Each combo gets its own copy of the table. Combos bound to one shared table would share
        ' a single current position, so choosing a key in one would change the others.
        poTable2 = poTable1.Copy
        poTable3 = poTable1.Copy

        ' Each key defaults to ascending. This also leaves exactly one checked button per group
        ' for pvsub_optSortFocus to find.
        optSort11.Checked = True
        With cboSort1
            ' DisplayMember and ValueMember are set before DataSource, so the items are bound by
            ' those column names from the moment the source is attached.
            .DisplayMember = PVS_DISPLAY_MEMBER
            .ValueMember = PVS_VALUE_MEMBER
            .DataSource = poTable1
        End With

        optSort21.Checked = True
        With cboSort2
            .DisplayMember = PVS_DISPLAY_MEMBER
            .ValueMember = PVS_VALUE_MEMBER
            .DataSource = poTable2
        End With

        optSort31.Checked = True
        With cboSort3
            .DisplayMember = PVS_DISPLAY_MEMBER
            .ValueMember = PVS_VALUE_MEMBER
            .DataSource = poTable3
        End With

        'フォーカスセット
        Me.ActiveControl = cboSort1

    End Sub

    '-------------------------------------------------------------------
    '処理概要     :コンボボックス１キーダウン取得（マウス無し）
    '処理呼出場所 : cboSort1_KeyDown
    '
    'PARAM:       : int piKeyValue   キーコード
    '             : bool pbShift     シフト押下の情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_cboSort1_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With pvoComInp
            ' Codes 0 and 2 both move to the checked radio button of the first group. Code 1 wraps
            ' backward to cmdCancel, and any other code leaves the key alone.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    Call pvsub_optSortFocus(grbSort1)
                Case 2
                    Call pvsub_optSortFocus(grbSort1)
                Case 1
                    cmdCancel.Focus()
                Case Else
                    Exit Sub
            End Select
        End With
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :ラジオボタン１キーダウン取得（マウス無し）
    '処理呼出場所 : optSort11_KeyDown
    '             : optSort12_KeyDown
    '
    'PARAM:       : int piKeyValue   キーコード
    '             : bool pbShift     シフト押下の情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_optSort1_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With pvoComInp
            ' Code 2 moves on to the second key's combo and code 1 returns to the first combo.
            ' Code 0 gets no branch here, so Enter on a radio button does nothing through this
            ' path.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    Me.ActiveControl = cboSort2
                Case 1
                    Me.ActiveControl = cboSort1
                Case Else
                    Exit Sub
            End Select
        End With
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :コンボボックス２キーダウン取得（マウス無し）
    '処理呼出場所 : cboSort2_KeyDown
    '
    'PARAM:       : int piKeyValue   キーコード
    '             : bool pbShift     シフト押下の情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_cboSort2_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With pvoComInp
            ' Same pattern as the first combo, shifted by one. Going backward lands on the checked
            ' radio button of grbSort1, so the cycle runs cboSort1, grbSort1, cboSort2, grbSort2
            ' and so on.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    Call pvsub_optSortFocus(grbSort2)
                Case 2
                    Call pvsub_optSortFocus(grbSort2)
                Case 1
                    Call pvsub_optSortFocus(grbSort1)
                Case Else
                    Exit Sub
            End Select
        End With
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :ラジオボタン２キーダウン取得（マウス無し）
    '処理呼出場所 : optSort21_KeyDown
    '             : optSort22_KeyDown
    '
    'PARAM:       : int piKeyValue   キーコード
    '             : bool pbShift     シフト押下の情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_optSort2_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With pvoComInp
            ' Code 2 moves on to cboSort3 and code 1 returns to cboSort2.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    Me.ActiveControl = cboSort3
                Case 1
                    Me.ActiveControl = cboSort2
                Case Else
                    Exit Sub
            End Select
        End With
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :コンボボックス３キーダウン取得（マウス無し）
    '処理呼出場所 : cboSort3_KeyDown
    '
    'PARAM:       : int piKeyValue   キーコード
    '             : bool pbShift     シフト押下の情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_cboSort3_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With pvoComInp
            ' Forward goes to the checked radio button of grbSort3 and backward to the one in
            ' grbSort2.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    Call pvsub_optSortFocus(grbSort3)
                Case 2
                    Call pvsub_optSortFocus(grbSort3)
                Case 1
                    Call pvsub_optSortFocus(grbSort2)
                Case Else
                    Exit Sub
            End Select
        End With
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :ラジオボタン３キーダウン取得（マウス無し）
    '処理呼出場所 : optSort31_KeyDown
    '             : optSort32_KeyDown
    '
    'PARAM:       : int piKeyValue   キーコード
    '             : bool pbShift     シフト押下の情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_optSort3_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With pvoComInp
            ' The forward step leaves the key rows and lands on cmdOK. Backward returns to
            ' cboSort3.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    cmdOK.Focus()
                Case 1
                    Me.ActiveControl = cboSort3
                Case Else
                    Exit Sub
            End Select
        End With
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :ＯＫボタンキーダウン取得（マウス無し）
    '処理呼出場所 : 
    '
    'PARAM:       : int piKeyValue   キーコード
    '             : bool pbShift     シフト押下の情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_cmdOk_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim psSortString As String = ""
        With pvoComInp
            ' Code 0 accepts, code 2 moves forward to cmdCancel and code 1 moves back to the third
            ' group's checked radio button.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    ' Keys are appended in combo order, each followed by ASC or DESC from its
                    ' first radio button. For example, "Code" ascending, blank, and "Name" with
                    ' optSort32 checked give "Code ASC, Name DESC".
                    If cboSort1.SelectedValue <> "" Then
                        psSortString = CStr(cboSort1.SelectedValue)
                        If optSort11.Checked Then
                            psSortString = psSortString & " ASC"
                        Else
                            psSortString = psSortString & " DESC"
                        End If
                    End If
                    If cboSort2.SelectedValue <> "" Then
                        ' A comma separator is added only when an earlier key was written. A blank
                        ' first combo therefore does not leave a leading ", ".
                        If psSortString <> "" Then psSortString = psSortString & ", "
                        psSortString = psSortString & cboSort2.SelectedValue
                        If optSort21.Checked Then
                            psSortString = psSortString & " ASC"
                        Else
                            psSortString = psSortString & " DESC"
                        End If
                    End If
                    If cboSort3.SelectedValue <> "" Then
                        If psSortString <> "" Then psSortString = psSortString & ", "
                        psSortString = psSortString & cboSort3.SelectedValue
                        If optSort31.Checked Then
                            psSortString = psSortString & " ASC"
                        Else
                            psSortString = psSortString & " DESC"
                        End If
                    End If
                    ' When all three combos are blank, the existing Sort is left unchanged. The
                    ' dialog still reports acceptance and closes.
                    If psSortString <> "" Then
                        pvoBindingSource.Sort = psSortString
                    End If
                    pvbRet = True
                    Me.Close()
                Case 2
                    cmdCancel.Focus()
                Case 1
                    Call pvsub_optSortFocus(grbSort3)
                Case Else
                    Exit Sub
            End Select
        End With
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :キャンセルボタンキーダウン取得（マウス無し）
    '処理呼出場所 : 
    '
    'PARAM:       : int piKeyValue   キーコード
    '             : bool pbShift     シフト押下の情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_cmdCancel_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With pvoComInp
            ' Code 0 closes with DialogAccepted False. Code 2 wraps forward to cboSort1,
            ' completing the focus cycle, and code 1 steps back to cmdOK.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    pvbRet = False
                    Me.Close()
                Case 2
                    Me.ActiveControl = cboSort1
                Case 1
                    cmdOK.Focus()
                Case Else
                    Exit Sub
            End Select
        End With
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :グループボックス内の選択中ラジオボタンへフォーカス移動
    '処理呼出場所 : pvsub_cboSort1_KeyDown
    '             : pvsub_cboSort2_KeyDown
    '             : pvsub_cboSort3_KeyDown
    '             : pvsub_cmdOk_KeyDown
    '
    'PARAM:       : GroupBox poGroupBox   GroupBoxオブジェクト
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_optSortFocus(poGroupBox As GroupBox)
        Dim piCnt1 As Integer
        Dim poRdio As RadioButton
        ' Scans the group's controls and treats every control whose name begins with "opt" as a
        ' RadioButton. Only the first checked one is focused and the loop then stops. If none is
        ' checked, focus does not move.
        For piCnt1 = 0 To poGroupBox.Controls.Count - 1
            If Mid(poGroupBox.Controls(piCnt1).Name, 1, 3) = "opt" Then
                poRdio = poGroupBox.Controls(piCnt1)
                If poRdio.Checked Then
                    poRdio.Focus()
                    ' TabStop is cleared again after Focus, so landing on the button this way does
                    ' not put it back into the Tab order.
                    poRdio.TabStop = False
                    Exit Sub
                End If
            End If
        Next
    End Sub

    '-------------------------------------------------------------------
    '処理概要     :ボタンプレビューキーダウンイベント（マウス有り）
    '処理呼出場所 : cmdOk_PreviewKeyDown
    '             : cmdCancel_PreviewKeyDown
    '
    'PARAM:       : object poSender                 イベント発生元
    '             : PreviewKeyDownEventArgs poE     キーイベント情報
    'RETURN:      : なし
    '-------------------------------------------------------------------
    Private Sub pvsub_ButtonKeyStop(poSender As Object, poE As System.Windows.Forms.PreviewKeyDownEventArgs)
        With poE
            Select Case .KeyCode
                ' Only the four arrow keys are marked. All other keys keep their default preview
                ' handling.
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                    .IsInputKey = True
            End Select
        End With
    End Sub


#End Region

End Class
