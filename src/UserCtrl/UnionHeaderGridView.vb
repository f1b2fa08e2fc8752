' Extends DataGridView to paint merged column headers in one or two tiers and to filter keyboard
' entry in its cells. Painting runs OnCellPainting, then pvsub_HeaderUnion, then a one-tier or
' two-tier painter, then pvsub_CellTextTuning, all driven by the shared span list, top-tier texts
' and alignment fields. Editing starts in EditingControlShowing, which hooks focus and key
' handlers onto the hosted TextBox or MaskedTextBox. Those handlers, CellLeave and
' OnCellFormatting pick their rules by the current cell's nested column type (text, numeric or
' date) and read that column's settings. Date text goes through a ja-JP culture whose calendar is
' switched to JapaneseCalendar before each conversion.
Namespace UserCtrl
Public Class UnionHeaderGridView
    Inherits System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Letters scanned in order by the two conversions to the "a" masks. Each letter is passed to
    ''' DateTimeFormatInfo.GetEra, and the last letter whose era number equals the date's era
    ''' becomes the one-letter prefix. Only letters that the ja-JP format recognises as an era
    ''' abbreviation can match.
    ''' </summary>
    Private pvsEra As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    ''' <summary>
    ''' Culture used for all era parsing and formatting. Each conversion method assigns pvoCalendar
    ''' to this culture's DateTimeFormat first, so "g" patterns give era names and "yy" gives the
    ''' year within the era rather than the Gregorian year.
    ''' </summary>
    Private pvoCulture As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("ja-JP", True)
    ''' <summary>
    ''' Calendar shared by every conversion; it is assigned to pvoCulture's DateTimeFormat on each
    ''' call rather than once at construction.
    ''' </summary>
    Private pvoCalendar As System.Globalization.Calendar = New System.Globalization.JapaneseCalendar
    ''' <summary>
    ''' Used only to count bytes: a character that encodes to one byte is treated as half-width
    ''' (ASCII letters, digits, symbols, half-width katakana) and anything else as two-byte
    ''' full-width. The text box MaxLength is then read as a byte budget, not a character count.
    ''' </summary>
    Private pvoEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

    ''' <summary>
    ''' Pen colour for every header rectangle drawn by the two painters; defaults to the system
    ''' ControlDark colour.
    ''' </summary>
    Private pvcBorderColor As System.Drawing.Color = SystemColors.ControlDark
    ''' <summary>
    ''' Span list indexed by column: a value N greater than 1 starts a merged group of N columns at
    ''' that index, and 0 means no group starts there. For example 2,0,0,3 merges columns 0–1 and
    ''' 3–5, and column 2 stays alone. In single-tier painting a value of 1 also forms a one-column
    ''' group. Starts empty so the height and paint code can iterate it before anything is assigned.
    ''' </summary>
    Private pvoUnionHeaderCell As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' Top-tier captions indexed by column. The entry at a group's first column labels the whole
    ''' group, and a non-empty entry at an ungrouped column replaces that column's header text.
    ''' Missing, Nothing or empty entries fall back to the header cell value.
    ''' </summary>
    Private pvsUnionHeaderCellText() As String
    ''' <summary>
    ''' Grid-wide switch for two-tier headers. It also makes pvsub_HeaderHeigthSet double the header
    ''' height when any group exists.
    ''' </summary>
    Private pvb2RowsHeader As Boolean = False
    ''' <summary>
    ''' Alignment applied by pvsub_CellTextTuning to every header caption. At the enum's default
    ''' (NotSet) no case matches, so text is drawn at the rectangle's top-left origin.
    ''' </summary>
    Private pviHeaderAlignment As DataGridViewContentAlignment
    ''' <summary>
    ''' Per-column override used only when pvb2RowsHeader is True. Empty means every column is
    ''' painted two-tier; otherwise it is read at e.ColumnIndex, so it needs an entry for each
    ''' painted column, and False columns are painted single-tier.
    ''' </summary>
    Private pvb2RowsHeaders As List(Of Boolean) = New List(Of Boolean)
    ''' <summary>
    ''' Exposed as ucEditOn. When True, OnCellEnter calls BeginEdit on every cell entered in a
    ''' writable column.
    ''' </summary>
    Private pvbEditNo As Boolean
    ''' <summary>
    ''' Background shown while a cell is edited. If left at the default empty colour,
    ''' OnCellBeginEdit uses LightPink instead.
    ''' </summary>
    Private pvoEditBackColor As System.Drawing.Color
    ''' <summary>
    ''' Cell's own style colour saved at edit start and put back at edit end. Only one value is
    ''' held, so it matches only one open edit at a time.
    ''' </summary>
    Private pvoBeforeBackColor As System.Drawing.Color
    ''' <summary>
    ''' Exposed as ucBeep. When False, OnKeyPress swallows Enter, Escape and Tab characters on the
    ''' grid itself.
    ''' </summary>
    Private pvbBeep As Boolean

    Public Sub New()


        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub


    ''' <summary>
    ''' ヘッダ境界線のカラー。
    ''' </summary>
    <System.ComponentModel.Description("ヘッダ境界線のカラー。")> _
    <System.ComponentModel.Category("AxGrid")> _
    Public Property ucBorderColor() As System.Drawing.Color
        Get
            Return pvcBorderColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            pvcBorderColor = Value

        End Set
    End Property


    ''' <summary>
    ''' 結合するヘッダーを設定する値。 (例)1列目から2列分、4列目から3列分結合であれば2,0,0,3と設定。
    ''' </summary>
    <System.ComponentModel.Description("結合するヘッダーを設定する値。 (例)1列目から2列分、4列目から3列分結合であれば2,0,0,3と設定。")> _
    <System.ComponentModel.Category("AxGrid")> _
    Public Property ucUnionHeaderCell() As List(Of Integer)
        Get
            Return pvoUnionHeaderCell
        End Get
        Set(ByVal Value As List(Of Integer))
            ' Keeps the caller's list object itself, so later changes the caller makes to that
            ' list take effect at the next header paint.
            pvoUnionHeaderCell = Value

        End Set
    End Property


    ''' <summary>
    ''' 上部ヘッダーテキスト。
    ''' （例)1列目から2列分結合した部分のテキストを"Ａ" 
    ''' 4列目から3列分結合させた部分のテキストを"Ｂ" とする場合　Ａ、空白、空白、Ｂ　と設定
    ''' ※空白に設定している列は元のヘッダーテキストが表示される。
    ''' </summary>
    <System.ComponentModel.Description("上部ヘッダーテキスト。 (例)1列目から2列分結合した部分のテキストを""Ａ"" 4列目から3列分結合させた部分のテキストを""Ｂ"" とする場合　Ａ、空白、空白、Ｂ　と設定 ※空白に設定している列は元のヘッダーテキストが表示される。")> _
    <System.ComponentModel.Category("AxGrid")> _
    Public Property ucUnionHeaderCellText() As String()
        Get
            Return pvsUnionHeaderCellText
        End Get
        Set(ByVal Value As String())
            ' Keeps the caller's array; an array shorter than the column count simply leaves the
            ' later columns to their header values.
            pvsUnionHeaderCellText = Value

        End Set
    End Property


    ''' <summary>
    ''' ヘッダの２段表示。
    ''' ２段表示を行う場合True。
    ''' </summary>
    <System.ComponentModel.Category("AxGrid")> _
    <System.ComponentModel.Description("ヘッダの２段表示。 ２段表示を行う場合True。")> _
    Public Property uc2RowsHeader() As Boolean
        Get
            Return pvb2RowsHeader
        End Get
        Set(ByVal value As Boolean)
            pvb2RowsHeader = value
        End Set
    End Property


    ''' <summary>
    ''' ヘッダ別２段表示設定。
    ''' 各列毎に２段表示を行うかどうか設定。
    ''' ２段表示を行う場合True。
    ''' </summary>
    <System.ComponentModel.Category("AxGrid")> _
    <System.ComponentModel.Description("ヘッダ別２段表示設定。 各列毎に２段表示を行うかどうか設定。 ２段表示を行う場合True。")> _
    Public Property uc2RowsHeaders() As List(Of Boolean)
        Get
            Return pvb2RowsHeaders
        End Get
        Set(ByVal value As List(Of Boolean))
            ' Stores the caller's list as is; pvsub_HeaderUnion reads it by column index on every
            ' header paint.
            pvb2RowsHeaders = value
        End Set
    End Property

    ''' <summary>
    ''' 結合ヘッダの表示位置。
    ''' </summary>
    <System.ComponentModel.Description("結合ヘッダの表示位置。")> _
    <System.ComponentModel.Category("AxGrid")> _
    Public Property ucHeaderAlignment() As DataGridViewContentAlignment
        Get
            Return pviHeaderAlignment
        End Get
        Set(ByVal Value As DataGridViewContentAlignment)
            pviHeaderAlignment = Value

        End Set
    End Property


    ''' <summary>
    ''' ReadOnlyがFalseの場合はﾌｫｰｶｽ取得時に編集ﾓｰﾄﾞになる。
    ''' </summary>
    <System.ComponentModel.Description("ReadOnlyがFalseの場合はﾌｫｰｶｽ取得時に編集ﾓｰﾄﾞになる。")> _
    <System.ComponentModel.Category("AxGrid")> _
    Public Property ucEditOn() As Boolean
        Get
            Return pvbEditNo
        End Get
        Set(ByVal Value As Boolean)
            ' The property is named ucEditOn but reads and writes pvbEditNo, the flag tested in
            ' OnCellEnter.
            pvbEditNo = Value

        End Set
    End Property


    ''' <summary>
    ''' 編集時のBackColorを設定。
    ''' </summary>
    <System.ComponentModel.Category("AxGrid")> _
    <System.ComponentModel.Description("編集時のBackColorを設定。")> _
    Public Property ucEditBackColor() As System.Drawing.Color
        Get
            Return pvoEditBackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            pvoEditBackColor = Value

        End Set
    End Property


    ''' <summary>
    ''' Enterｷｰ Escｷｰ 押下時のBeep音を鳴らす
    ''' </summary>
    <System.ComponentModel.Description("Enterｷｰ Escｷｰ 押下時のBeep音を鳴らす")> _
    <System.ComponentModel.Category("AxGrid")> _
    Public Property ucBeep() As Boolean
        Get
            Return pvbBeep
        End Get
        Set(ByVal Value As Boolean)
            pvbBeep = Value

        End Set
    End Property


    ''' <summary>
    ''' DataGridView最終列でEnterキー押下時最終行であればセル移動しない様にする。
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Masking with Keys.KeyCode drops modifier bits, so Shift+Tab and Ctrl+Enter land in the
        ' same cases. Returning False reports Enter and Tab as unprocessed, so the base dialog-key
        ' handling, which would move the current cell, is skipped for them.
        Select Case (keyData And Keys.KeyCode)
            Case Keys.Enter
                Return False
            Case Keys.Tab
                Return False
            Case Else
                ' Every other dialog key keeps the standard DataGridView behaviour.
                Return MyBase.ProcessDialogKey(keyData)
        End Select

    End Function


    ''' <summary>
    ''' EnterキーでのDataridViewのｾﾙ移動を無効にする。
    ''' </summary>
    Protected Overrides Function ProcessDataGridViewKey(ByVal e As System.Windows.Forms.KeyEventArgs) As Boolean
        ' Grid-level key handling for the same two keys. Returning False without calling the base
        ' keeps the grid from moving the current cell on Enter or Tab, whether or not a cell is
        ' being edited.
        Select Case e.KeyCode
            Case Keys.Enter
                Return False
            Case Keys.Tab
                Return False
            Case Else
                Return MyBase.ProcessDataGridViewKey(e)
        End Select

    End Function


    ''' <summary>
    ''' DataGridView最終列でEnterキー押下時最終行であればセル移動しない様にする。
    ''' </summary>
    Public Function ProcessRightKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Public helper a caller can use for Enter-at-row-end navigation. On Enter in the last
        ' column with a row below, it jumps to column 0 of the next row and reports the key
        ' handled. Example: with 3 columns and 5 rows, cell (row 1, col 2) moves to (row 2, col
        ' 0), while (row 4, col 2) falls through to the base method.
        Select Case (keyData And Keys.KeyCode)
            Case Keys.Enter
                ' Uses non-short-circuit And, so both comparisons always run; CurrentCell must not
                ' be Nothing here.
                If _
                    (Me.CurrentCell.ColumnIndex = Me.ColumnCount - 1 And (Me.CurrentCell.RowIndex + 1) <= Me.RowCount - 1) Then

                    Me.CurrentCell = Me.Rows(Me.CurrentCell.RowIndex + 1).Cells(0)
                    Return True
                End If
        End Select

        ' Non-Enter keys, and Enter anywhere else, get the base right-key behaviour.
        Return MyBase.ProcessRightKey(keyData)

    End Function


    ''' <summary>
    ''' DataGridViewがEditModeに入ったときのイベントをキャッチして動作の開始。
    ''' </summary>
    Protected Overrides Sub OnEditingControlShowing(ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
        ' Only forwards to the base, which raises EditingControlShowing; the hooking work is done
        ' in AxGrid_EditingControlShowing.
        MyBase.OnEditingControlShowing(e)
    End Sub


    ''' <summary>
    ''' 対象セルが編集状態に遷移した時に呼ばれる。
    ''' 編集用コントロールのキーイベントをカスタマイズする場合はここで行う。
    ''' </summary>
    Private Sub AxGrid_EditingControlShowing( _
    ByVal sender As Object, _
    ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) _
Handles Me.EditingControlShowing
        ' The grid can hand the same editing control instance to later edits, so removing the
        ' handlers before adding them keeps exactly one subscription of each. Without the removal
        ' every edit would stack another copy, and filters and re-raised events would run several
        ' times. RemoveHandler on a handler that is not attached does nothing.
        If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then
            pvsub_RemoveHandler(CType(e.Control, TextBox))
            pvsub_AddHandler(CType(e.Control, TextBox))
        ElseIf TypeOf e.Control Is UnionHeaderGridView.DataGridViewMaskedTextBoxEditingControl Then
            pvsub_RemoveHandler(CType(e.Control, MaskedTextBox))
            pvsub_AddHandler(CType(e.Control, MaskedTextBox))
        End If

    End Sub

    ''' <summary>
    ''' 対象セル終了時に呼ばれる。
    ''' </summary>
    ''' <param name="sender">起動元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub AxGrid_CellLeave( _
   ByVal sender As Object, _
   ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
Handles Me.CellLeave
        ' A read-only grid has nothing to normalise.
        If Me.ReadOnly = True Then Exit Sub

        ' CellLeave also fires for cells that were never put into edit mode; the normalisers cast
        ' EditingControl, so they need it to exist.
        If EditingControl Is Nothing Then
            Exit Sub
        End If

        Dim oCell As DataGridViewCell

        oCell = CurrentCell

        ' Picks the normaliser by the column's exact nested type. Columns of any other type keep
        ' the typed text unchanged.
        If TypeOf oCell.OwningColumn Is UnionHeaderGridView.uctTextBoxColumn Then
            pvsub_uctTextBoxColumn_CellLeave()
        ElseIf TypeOf oCell.OwningColumn Is UnionHeaderGridView.ucnTextBoxColumn Then
            pvsub_ucnTextBoxColumn_CellLeave()
        ElseIf TypeOf oCell.OwningColumn Is UnionHeaderGridView.ucdTextBoxColumn Then
            pvsub_ucdTextBoxColumn_CellLeave()
        End If

        oCell = Nothing
    End Sub


    ''' <summary>
    ''' 指定されたヘッダーを結合する。
    ''' </summary>
    Protected Overrides Sub OnCellPainting(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)

        ' The base runs first so external CellPainting handlers still fire. Only real column
        ' headers (row -1, column 0 or more) are custom painted, which leaves the top-left corner
        ' cell and data cells to default painting.
        MyBase.OnCellPainting(e)
        Dim iRowindex As Integer = e.RowIndex
        Dim iColumnIndex As Integer = e.ColumnIndex
        If iColumnIndex >= 0 AndAlso iRowindex = -1 Then
            pvsub_HeaderUnion(e, pvoUnionHeaderCell)
        End If

    End Sub

    ''' <summary>
    ''' セルがクリエイト時に呼ばれる。
    ''' </summary>
    ''' <param name="e">イベントデータ</param>
    Protected Overrides Sub OnCellFormatting(ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' The base runs first, so any formatting applied by CellFormatting subscribers is then
        ' overridden here for date columns.
        MyBase.OnCellFormatting(e)

        If Not e.Value Is Nothing Then
            If Not IsDBNull(e.Value) Then
                ' Compares the runtime type's simple name, so only ucdTextBoxColumn itself
                ' qualifies, not a plain DataGridViewMaskedTextBoxColumn or a further subclass.
                If Columns(e.ColumnIndex).GetType().Name = "ucdTextBoxColumn" Then
                    ' IsDate accepts both Date values and strings that parse as dates; CType then
                    ' converts either kind to Date.
                    If IsDate(e.Value) Then
                        Dim sMask As String
                        Dim sDate As String
                        sMask = CType(Columns(e.ColumnIndex), UnionHeaderGridView.ucdTextBoxColumn).Mask
                        sDate = ""
                        ' The column's Mask selects the display form. For example mask
                        ' "0000/00/00" shows four-digit year, month and day, and "00:00" shows
                        ' hours and minutes only.
                        Select Case sMask
                            Case "00:00"
                                e.Value = Format(CType(e.Value, Date), "HH:mm")
                            Case "0000/00/00"
                                e.Value = Format(CType(e.Value, Date), "yyyy/MM/dd")
                            ' A leading ">" is stripped before the mask is passed to the
                            ' converter, so ">a00/00/00" displays exactly like "a00/00/00".
                            Case "a00/00/00", ">a00/00/00"
                                If pvfnc_DatetimeToWareki(CType(e.Value, Date), sDate, sMask.Replace(">", "")) Then
                                    e.Value = sDate
                                Else
                                    e.Value.Clear()
                                End If
                            Case "a00年00月00日", ">a00年00月00日"
                                If pvfnc_DatetimeToWareki(CType(e.Value, Date), sDate, sMask.Replace(">", "")) Then
                                    e.Value = sDate
                                Else
                                    e.Value.Clear()
                                End If
                            ' "A" masks use the era-name pattern "gyy", giving the era name
                            ' followed by a two-digit year within the era.
                            Case "A00/00/00"
                                If pvfnc_DatetimeToWareki(CType(e.Value, Date), sDate, sMask) Then
                                    e.Value = sDate
                                Else
                                    e.Value.Clear()
                                End If
                            Case "A00年00月00日"
                                If pvfnc_DatetimeToWareki(CType(e.Value, Date), sDate, sMask) Then
                                    e.Value = sDate
                                Else
                                    e.Value.Clear()
                                End If
                            ' "AA" masks use the "ggyy" pattern, also formatted through the
                            ' Japanese calendar.
                            Case "AA00/00/00"
                                If pvfnc_DatetimeToWareki(CType(e.Value, Date), sDate, sMask) Then
                                    e.Value = sDate
                                Else
                                    e.Value.Clear()
                                End If
                            Case "AA00年00月00日"
                                If pvfnc_DatetimeToWareki(CType(e.Value, Date), sDate, sMask) Then
                                    e.Value = sDate
                                Else
                                    e.Value.Clear()
                                End If
                            ' Any other mask, including an empty one, shows the full date and
                            ' time.
                            Case Else
                                e.Value = Format(CType(e.Value, Date), "yyyy/MM/dd HH:mm:ss")
                        End Select
                    Else
                        ' A value that is not a date is displayed as blank in a date column.
                        e.Value = Nothing
                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' セルへのフォーカス設定時に呼ばれる。
    ''' </summary>
    Protected Overrides Sub OnCellEnter(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' The base runs first so CellEnter subscribers see the cell before editing starts.
        MyBase.OnCellEnter(e)
        If pvbEditNo = True Then
            ' Checks only the column's ReadOnly; BeginEdit(True) asks the editing control to
            ' select all of its text.
            If Columns(e.ColumnIndex).ReadOnly = False Then
                Me.BeginEdit(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' セル編集開始時に呼ばれる。
    ''' </summary>
    ''' <remarks>セルのカラーを編集カラーに変更する。</remarks>
    Protected Overrides Sub OnCellBeginEdit(ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)
        MyBase.OnCellBeginEdit(e)
        ' A cancelled edit never reaches OnCellEndEdit, so the colour is changed only for edits
        ' that really start.
        If e.Cancel Then Exit Sub
        ' This is the cell's own Style, whose BackColor is normally the empty colour; restoring it
        ' later returns the cell to its inherited colour rather than freezing the colour shown.
        pvoBeforeBackColor = Me.CurrentCell.Style.BackColor

        ' Comparing a Color with Nothing compares it with the empty default colour, so an unset
        ' ucEditBackColor selects LightPink.
        If pvoEditBackColor <> Nothing Then
            Me.CurrentCell.Style.BackColor = pvoEditBackColor
        Else
            Me.CurrentCell.Style.BackColor = Color.LightPink
        End If

    End Sub

    ''' <summary>
    ''' セル編集終了時に呼ばれる。
    ''' </summary>
    ''' <remarks>セルのカラーを元のカラーに戻す。</remarks>
    Protected Overrides Sub OnCellEndEdit(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        MyBase.OnCellEndEdit(e)
        ' Relies on CurrentCell still being the cell whose colour was saved in OnCellBeginEdit.
        Me.CurrentCell.Style.BackColor = pvoBeforeBackColor

    End Sub


    ''' <summary>
    ''' Enterｷｰ Escｷｰ 押下時もしくは、表示専用時のBeep音を抑止
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Applies when beeping is off or the whole grid is read-only. It covers KeyPress on the
        ' grid itself; keys typed into an editing control go through that control's own handlers
        ' instead.
        If pvbBeep = False OrElse Me.ReadOnly = True Then
            ' Chr(Keys.Enter), Chr(Keys.Escape) and Chr(Keys.Tab) are the carriage-return, escape
            ' and tab characters, so Enter, Esc and Tab keystrokes are caught here.
            If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then
                e.Handled = True
            ElseIf e.KeyChar = Chr(Keys.Tab) Then
                e.Handled = True
            End If
        End If
        ' The base runs after Handled has been set, so subscribers to the grid's KeyPress see the
        ' suppressed state.
        MyBase.OnKeyPress(e)
    End Sub

    ''' <summary>
    ''' Re-raised from the editing control after the built-in column rules have run. A subscriber
    ''' sees e.Handled already set when a key was rejected and can add its own checks.
    ''' </summary>
    Public Event EditingControl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event EditingControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    Public Event EditingControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    ''' <summary>
    ''' セル取得時に呼ばれる。個別処理が必要な場合は下位層で行う。
    ''' </summary>
    ''' <param name="sender">起動元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub TextBox_EditingControl_GotFocus( _
           ByVal sender As Object, _
           ByVal e As System.EventArgs)

        Dim oCell As DataGridViewCell

        ' CurrentCell's owning column decides which column rules apply to the focused editing
        ' control.
        oCell = CurrentCell

        If TypeOf oCell.OwningColumn Is UnionHeaderGridView.uctTextBoxColumn Then
            pvsub_uctTextBoxColumn_GotFocus(sender)
        ElseIf TypeOf oCell.OwningColumn Is UnionHeaderGridView.ucnTextBoxColumn Then
            pvsub_ucnTextBoxColumn_GotFocus(sender)

        End If


        oCell = Nothing

        ' Raised for every text editing control, including ones in columns without built-in rules.
        RaiseEvent EditingControl_GotFocus(sender, e)

    End Sub


    ''' <summary>
    ''' キー押下時に呼ばれる。個別処理が必要な場合は下位層で行う。
    ''' </summary>
    ''' <param name="sender">起動元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub TextBox_EditingControl_KeyPress( _
               ByVal sender As Object, _
               ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim oCell As DataGridViewCell

        oCell = CurrentCell

        If TypeOf oCell.OwningColumn Is UnionHeaderGridView.uctTextBoxColumn Then
            pvsub_uctTextBoxColumn_KeyPress(sender, e)
        ElseIf TypeOf oCell.OwningColumn Is UnionHeaderGridView.ucnTextBoxColumn Then
            pvsub_ucnTextBoxColumn_KeyPress(sender, e)
        End If

        oCell = Nothing

        ' Raised after filtering, whether the key was accepted or rejected.
        RaiseEvent EditingControl_KeyPress(sender, e)

    End Sub

    ''' <summary>
    ''' キー押下時に呼ばれる。
    ''' </summary>
    ''' <param name="sender">起動元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub TextBox_EditingControl_KeyDown( _
               ByVal sender As Object, _
               ByVal e As System.Windows.Forms.KeyEventArgs)

        ' KeyDown passes through without any column rule.
        RaiseEvent EditingControl_KeyDown(sender, e)

    End Sub


    ''' <summary>
    ''' セル取得時に呼ばれる。個別処理が必要な場合は下位層で行う。
    ''' </summary>
    ''' <param name="sender">起動元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub MaskedTextBox_EditingControl_GotFocus( _
         ByVal sender As Object, _
         ByVal e As System.EventArgs)

        Dim oCell As DataGridViewCell

        oCell = CurrentCell

        ' Among masked columns, only ucdTextBoxColumn has focus handling; the event is still
        ' raised for the others.
        If TypeOf oCell.OwningColumn Is UnionHeaderGridView.ucdTextBoxColumn Then
            pvsub_ucdTextBoxColumn_GotFocus(sender)
        End If

        oCell = Nothing

        RaiseEvent EditingControl_GotFocus(sender, e)

    End Sub

    ''' <summary>
    ''' キー押下時に呼ばれる。個別処理が必要な場合は下位層で行う。
    ''' </summary>
    ''' <param name="sender">起動元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub MaskedTextBox_EditingControl_KeyPress( _
               ByVal sender As Object, _
               ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim oCell As DataGridViewCell

        oCell = CurrentCell

        If TypeOf oCell.OwningColumn Is UnionHeaderGridView.ucdTextBoxColumn Then
            ' Date-column key filtering applies only when the mask is empty.
            pvsub_ucdTextBoxColumn_KeyPress(sender, e)
        End If

        oCell = Nothing

        RaiseEvent EditingControl_KeyPress(sender, e)

    End Sub

    ''' <summary>
    ''' キー押下時に呼ばれる。
    ''' </summary>
    ''' <param name="sender">起動元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub MaskedTextBox_EditingControl_KeyDown( _
               ByVal sender As Object, _
               ByVal e As System.Windows.Forms.KeyEventArgs)

        RaiseEvent EditingControl_KeyDown(sender, e)

    End Sub

    ''' <summary>
    ''' フォーカス取得対象を次のセルに移します。
    ''' </summary>
    Public Function fncNextCellRight() As Boolean
        ' Finds the next writable cell in reading order: later cells in the current row first,
        ' then every row below starting from column 0. Example: from (row 2, col 1) with (2,2)
        ' read-only and (2,3) writable, it moves to (2,3). It returns False and leaves CurrentCell
        ' unchanged when nothing writable follows.
        Dim pI As Integer
        Dim pJ As Integer
        Dim pCurrentRow As Integer
        Dim pCurrentColumn As Integer

        pCurrentRow = Me.CurrentCell.RowIndex
        pCurrentColumn = Me.CurrentCell.ColumnIndex

        For pI = pCurrentRow To Me.RowCount - 1
            For pJ = 0 To Me.ColumnCount - 1
                ' The first term keeps only cells after the current one: same row with a higher
                ' column, or any later row. The ReadOnly test uses the cell's effective state,
                ' which takes in column and row settings.
                If ((pCurrentRow = pI And pCurrentColumn < pJ) Or pCurrentRow < pI) And _
                Me.Rows(pI).Cells(pJ).ReadOnly = False Then
                    Me.CurrentCell = Me.Rows(pI).Cells(pJ)
                    Return True
                End If
            Next pJ
        Next pI
        Return False
    End Function

    ''' <summary>
    ''' フォーカス取得対象を下列のセルに移します。
    ''' </summary>
    Public Function fncNextCellDown() As Boolean
        ' Same search in column order: cells below in the current column first, then every later
        ' column starting from row 0. Example: from (row 4, col 1) in a 5-row grid, no row is
        ' below, so it tries (0,2), (1,2) and so on.
        Dim pI As Integer
        Dim pJ As Integer
        Dim pCurrentRow As Integer
        Dim pCurrentColumn As Integer

        pCurrentRow = Me.CurrentCell.RowIndex
        pCurrentColumn = Me.CurrentCell.ColumnIndex

        For pJ = pCurrentColumn To Me.ColumnCount - 1
            For pI = 0 To Me.RowCount - 1
                If ((pCurrentColumn = pJ And pCurrentRow < pI) Or pCurrentColumn < pJ) And _
                Me.Rows(pI).Cells(pJ).ReadOnly = False Then
                    Me.CurrentCell = Me.Rows(pI).Cells(pJ)
                    Return True
                End If
            Next pI
        Next pJ
        Return False
    End Function

    ''' <summary>
    ''' 指定されたヘッダーを結合する。
    ''' </summary>
    ''' <param name="e">イベントデータ</param>
    ''' <param name="pUnionHeaderCell">結合するヘッダーを設定する値。 </param>
    ''' <remarks>結合するヘッダーを設定する値。
    ''' (例)1列目から2列分、4列目から3列分結合であれば2,0,0,3と設定。
    ''' </remarks>
    Private Sub pvsub_HeaderUnion( _
        ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs, _
        ByVal pUnionHeaderCell As List(Of Integer))

        ' Lets the Select Case below read as the two header modes: Case Not True matches False and
        ' Case True matches True.
        Const pc_two_row_header As Boolean = True

        ' Header height is adjusted on every header paint, before the Nothing check below.
        pvsub_HeaderHeigthSet()

        If pUnionHeaderCell Is Nothing Then Exit Sub

        Select Case pvb2RowsHeader
            Case Not pc_two_row_header
                pvsub_HeaderUnion1Row(e, pUnionHeaderCell)
            Case pc_two_row_header
                ' An empty per-column list means every column gets the two-tier layout.
                If pvb2RowsHeaders.Count = 0 Then
                    pvsub_HeaderUnion2Rows(e, pUnionHeaderCell)
                Else
                    ' Reads the flag at this column's index, so the list needs one entry per
                    ' painted column.
                    If pvb2RowsHeaders.Count > 0 And pvb2RowsHeaders(e.ColumnIndex) Then
                        pvsub_HeaderUnion2Rows(e, pUnionHeaderCell)
                    Else
                        pvsub_HeaderUnion1Row(e, pUnionHeaderCell)
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' ヘッダー高さの設定。
    ''' </summary>
    Private Sub pvsub_HeaderHeigthSet()
        ' Doubles the header height when any group spans more than one column and two-tier mode is
        ' on, and blocks user resizing so the two tiers keep their halves. Example: a row template
        ' height of 22 gives a header height of 44. In single-tier mode, or with no span above 1,
        ' the height is left as it is.
        Dim iI As Integer
        Dim iUlink As Integer = 0

        iI = 0
        ' Only whether any span exceeds 1 matters; the last value read is not otherwise used.
        For Each IHeadercount In ucUnionHeaderCell
            iI = IHeadercount
            If iI > 1 Then
                iUlink = 1
            End If
        Next IHeadercount

        If iUlink = 1 Then
            If pvb2RowsHeader = True Then
                Me.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                Me.ColumnHeadersHeight = Me.RowTemplate.Height * 2
            Else
                Exit Sub
            End If
        End If

    End Sub


    ''' <summary>
    ''' 指定されたヘッダーを結合する。(上段下段でヘッダーを分ける)
    ''' </summary>
    ''' <param name="e">イベントデータ</param>
    ''' <param name="pUnionHeaderCell">結合するヘッダーを設定する値。</param>
    ''' <remarks>結合するヘッダーを設定する値。
    '''  (例)1列目から2列分、4列目から3列分結合であれば2,0,0,3と設定。
    ''' </remarks>
    Private Sub pvsub_HeaderUnion2Rows(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs, _
           ByVal pUnionHeaderCell As List(Of Integer))
        ' Paints one header cell in the two-tier layout. It rebuilds the group tables from the
        ' span list on every call, then chooses one of three cases: last column of a group, column
        ' outside any group, or another column inside a group.
        Dim iI As Integer = 0                   'ラインHASH作成用変数
        Dim iJ As Integer = 0                   'ラインHASH作成用変数
        Dim iK As Integer = 0                   'ラインHASH作成用変数
        Dim iCnt As Integer = 0                 '結合対象列インデックス
        Dim iFromColumn As Integer              '上下段表示エリア分け用開始列
        Dim iToColumn As Integer                '上下段表示エリア分け用終了列
        Dim iLoopStart As Integer               '列ループ開始カウント
        Dim iColumnIndex As Integer             'フォーカス対象列インデックス
        Dim ix As Integer                       'テキスト描写開始位置用変数
        Dim iy As Integer                       '同上
        Dim iwx As Integer                      '同上 高さ
        Dim iHeigth As Integer                  '同上 幅
        Dim iHeigth2 As Integer                 'セル高さ半分
        Dim iCellWidth As Integer               'セル幅
        Dim iwk_x As Integer = 0                '下段目の高さがNullの場合の回避用作業変数
        Dim ihSecHeader As Hashtable            '上段目結合セル範囲幅hash
        Dim ilSecoundLine As ArrayList          '下段ヘッダー表示ライン設定用ArrayList
        Dim ilUnionColumns As ArrayList         '結合対象列ArrayList
        Dim ihFirstHeader As Hashtable
        Dim iFirstKararayCount As Integer       '上段フォルダの欠落データ数
        Dim ip_Brush1 As SolidBrush
        Dim ip_Brush2 As SolidBrush
        Dim ip_Pen1 As Pen
        Dim ip_String As String
        Dim ihSecoundHead As Hashtable = New Hashtable '上段目の欠落データにヘッダー幅を設定
        ' Width pass: for each group starting at column i with span N, it stores the summed widths
        ' of columns i to i+N-1 under the group's last index. Example: spans 2,0,0,3 with
        ' 100-pixel columns give {1: 200, 5: 300}. A span reaching past the last column would
        ' index a missing column.
        Dim iwidth As Integer = 0

        'iwidth計算

        For iI = 0 To pUnionHeaderCell.Count - 1
            iwidth = 0
            If pUnionHeaderCell(iI) <> 0 Then
                For iJ = iI To iI + pUnionHeaderCell(iI) - 1
                    iwidth = iwidth + Columns(iJ).Width
                Next
                ihSecoundHead(iI + pUnionHeaderCell(iI) - 1) = iwidth
            End If
        Next


        ilSecoundLine = New ArrayList()
        ilUnionColumns = New ArrayList()
        ihFirstHeader = New Hashtable()
        ihSecHeader = New Hashtable()

        ' Table pass for spans above 1. ilSecoundLine holds each group's last column,
        ' ihFirstHeader and ihSecHeader map that last column to the first column's header value
        ' and configured top caption, and ilUnionColumns lists every member. For 2,0,0,3:
        ' ilSecoundLine {1,5} and ilUnionColumns {0,1,3,4,5}.
        iK = 0
        iI = 0
        iJ = 0
        iCnt = 0

        '上段下段寄せ用テーブル作成
        For Each ihCell In pUnionHeaderCell
            iI = ihCell
            If (iI > 1) Then
                iJ = iK + iI - 1
                ilSecoundLine.Add(iJ)
                ihFirstHeader(iJ) = Me.Columns(iK).HeaderCell.Value

                '上段目の表示名称取得

                iFirstKararayCount = 0
                If pvsUnionHeaderCellText IsNot Nothing Then
                    iFirstKararayCount = pvsUnionHeaderCellText.Length
                End If
                ' Top captions are looked up by the group's first column index, so an array
                ' shorter than that index leaves the group to its header fallback.
                If iK < iFirstKararayCount Then
                    ihSecHeader(iJ) = pvsUnionHeaderCellText(iK)
                End If

                If iI > 1 Then
                    iCnt = 0
                    For iCnt = iK To iK + iI - 1
                        ilUnionColumns.Add(iCnt)
                    Next
                End If
            End If
            iK += 1
        Next

        ix = 0
        iy = 0
        iHeigth = 0
        iwx = 0
        ' iFromColumn and iToColumn hold the cell's X and Y despite their names.
        ip_String = CType(e.Value, String)
        iColumnIndex = e.ColumnIndex
        iFromColumn = e.CellBounds.X
        iToColumn = e.CellBounds.Y
        ' Half the cell height, rounded by CInt to the even integer on a .5 tie: a 45-pixel header
        ' gives 22.
        iHeigth2 = CInt(e.CellBounds.Height / 2)
        iCellWidth = e.CellBounds.Width

        ' Fill uses the cell's back colour and text uses the default header fore colour; both
        ' brushes and the pen are disposed in the Finally block.
        ip_Brush1 = New SolidBrush(e.CellStyle.BackColor)
        ip_Brush2 = New SolidBrush(ColumnHeadersDefaultCellStyle.ForeColor)
        ip_Pen1 = New Pen(pvcBorderColor)

        'DataGridViewのタイプによってヘッダーの開始位置変更
        If Me.RowHeadersVisible = True Then
            ' Moves the drawing origin one pixel left so a rectangle overlaps the neighbouring
            ' border. When row headers are hidden the first column keeps its X so its edge stays
            ' inside the grid.
            iFromColumn -= 1
        Else
            If iColumnIndex <> 0 Then iFromColumn -= 1
        End If


        Try

            ' Last column of a group: this paint draws its own caption in the bottom half and the
            ' whole merged top tier stretched leftward across the group.
            If ilSecoundLine.Contains(iColumnIndex) Then
                'ヘッダーの塗りつぶし
                e.Graphics.FillRectangle(ip_Brush1, e.CellBounds)

                ' Bottom-half rectangle starts one pixel above the midpoint so its top edge meets
                ' the top tier's bottom edge.
                Dim ip_SubRect As New Rectangle(iFromColumn, iToColumn + iHeigth2 - 1, iCellWidth, iHeigth2)


                ix = 0
                iy = 0
                ' iHeigth receives the text width and iwx the height; they are passed in that
                ' order as piTxtWidth and piTxtHieght.
                iHeigth = e.Graphics.MeasureString(CStr(e.Value), e.CellStyle.Font).Width
                iwx = e.Graphics.MeasureString(CStr(e.Value), e.CellStyle.Font).Height

                ' Aligns the bottom caption within this cell's width and half height; the offset
                ' is added below the midpoint.
                pvsub_CellTextTuning(ix, iy, iHeigth, iwx, iCellWidth, iHeigth2, pviHeaderAlignment)

                '結合セルの一部にテキスト設定
                e.Graphics.DrawString(CStr(e.Value), e.CellStyle.Font, ip_Brush2, CSng(iFromColumn + ix), CSng(iToColumn + iHeigth2 + iy), StringFormat.GenericDefault)

                '上段セルの編集
                ip_String = CType(ihSecHeader(iColumnIndex), String)
                ' With no configured top caption, the group uses its first column's header value.
                If ip_String Is Nothing OrElse ip_String = "" Then
                    ip_String = ihFirstHeader(iColumnIndex)
                End If

                '上段セル描写サイズの設定
                iwk_x = ihSecoundHead(iColumnIndex)

                ' Moves the left edge back by the width of the group's other columns. Example: a
                ' 300-pixel group ending in a 100-pixel cell starts 200 pixels to the left of this
                ' cell.
                iFromColumn -= (iwk_x - iCellWidth)

                ' Top-tier rectangle spans the whole group width and is one pixel short of half
                ' height.
                Dim ip_Rect As New Rectangle(iFromColumn, iToColumn, iwk_x, iHeigth2 - 1)

                ix = 0
                iy = 0
                iHeigth = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Width
                iwx = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Height

                ' The top caption is aligned against the full group width, so for example
                ' MiddleCenter centres it over all merged columns.
                pvsub_CellTextTuning(ix, iy, iHeigth, iwx, iwk_x, iHeigth2, pviHeaderAlignment)

                With e.Graphics
                    .DrawRectangle(ip_Pen1, ip_Rect)
                    .DrawRectangle(ip_Pen1, ip_SubRect)
                    .DrawString(ip_String, e.CellStyle.Font, ip_Brush2, CSng(iFromColumn + ix), CSng(iToColumn + iy), StringFormat.GenericDefault)
                End With

                ' Marks the cell as painted so the default header rendering is skipped.
                e.Handled = True

            Else
                'ヘッダー結合時のセルの塗りつぶし
                If Not ilUnionColumns.Contains(iColumnIndex) Then

                    '上段目の書き込み

                    e.Graphics.FillRectangle(ip_Brush1, e.CellBounds)

                    ' Column outside every group: a single full-height box with a caption from the
                    ' top-caption array if non-empty, else the header value.
                    Dim ip_Rect As New Rectangle(iFromColumn, iToColumn, iCellWidth, iHeigth2 * 2 - 1)
                    e.Graphics.DrawRectangle(ip_Pen1, ip_Rect)

                    iLoopStart = 0
                    If ucUnionHeaderCellText IsNot Nothing Then
                        iLoopStart = ucUnionHeaderCellText.Length
                    End If

                    ip_String = Nothing
                    ' Indexed by the column itself here, unlike group captions, which are looked
                    ' up by the group's first column.
                    If iColumnIndex < iLoopStart Then
                        ip_String = ucUnionHeaderCellText(iColumnIndex)
                    End If

                    If ip_String IsNot Nothing AndAlso ip_String <> "" Then
                        ip_String = ip_String
                    Else
                        ip_String = CType(e.Value, String)
                    End If

                    ix = 0
                    iy = 0
                    iHeigth = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Width
                    iwx = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Height
                    ' Aligns against iHeigth2 * 2, which can be one pixel less than the real
                    ' height when the height is odd.
                    pvsub_CellTextTuning(ix, iy, iHeigth, iwx, iCellWidth, iHeigth2 * 2, pviHeaderAlignment)
                    e.Graphics.DrawString(ip_String, e.CellStyle.Font, ip_Brush2, CSng(iFromColumn + ix), CSng(iToColumn + iy), StringFormat.GenericDefault)
                    e.Handled = True

                Else


                    '下段目の書き込み
                    Dim ip_Rect As New Rectangle(iFromColumn, iToColumn + iHeigth2 - 1, iCellWidth, iHeigth2)

                    ' Column inside a group but not its last: draws its own caption in the bottom
                    ' half, then redraws this cell's slice of the group's top tier.
                    ix = 0
                    iy = 0
                    iHeigth = e.Graphics.MeasureString(CStr(e.Value), e.CellStyle.Font).Width
                    iwx = e.Graphics.MeasureString(CStr(e.Value), e.CellStyle.Font).Height

                    pvsub_CellTextTuning(ix, iy, iHeigth, iwx, iCellWidth, iHeigth2, pviHeaderAlignment)

                    With e.Graphics
                        .FillRectangle(ip_Brush1, e.CellBounds)
                        .DrawRectangle(ip_Pen1, ip_Rect)
                        .DrawString(CStr(e.Value), e.CellStyle.Font, ip_Brush2, CSng(iFromColumn + ix), CSng(iToColumn + iHeigth2 + iy), StringFormat.GenericDefault)
                    End With

                    ' The fill above also covers this column's part of the merged top tier, so
                    ' that part is drawn again here, limited to this cell.
                    For iK = 0 To pUnionHeaderCell.Count - 1
                        ' Finds the group containing this column: a start index iK with a span
                        ' above 1 and iK <= column < iK + span. Example: spans 2,0,0,3 and column
                        ' 4 match iK 3, whose group covers 3–5 and ends at 5.
                        If pUnionHeaderCell(iK) > 1 AndAlso iK <= iColumnIndex AndAlso iColumnIndex < iK + pUnionHeaderCell(iK) Then
                            iJ = iK + pUnionHeaderCell(iK) - 1
                            ip_String = CType(ihSecHeader(iJ), String)
                            If ip_String Is Nothing OrElse ip_String = "" Then
                                ip_String = ihFirstHeader(iJ)
                            End If
                            iwk_x = ihSecoundHead(iJ)
                            ' Shifts X left by the widths of the group columns before this one, so
                            ' the slice lines up with the full top tier drawn by the group's last
                            ' column. Example: for column 4 with a 100-pixel column 3, X moves
                            ' left by 100.
                            For iCnt = iK To iColumnIndex - 1
                                iFromColumn -= Columns(iCnt).Width
                            Next
                            ix = 0
                            iy = 0
                            iHeigth = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Width
                            iwx = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Height
                            pvsub_CellTextTuning(ix, iy, iHeigth, iwx, iwk_x, iHeigth2, pviHeaderAlignment)
                            ' Saving the graphics state, intersecting the clip with this cell and
                            ' restoring afterwards limits the redraw to this cell and leaves later
                            ' painting unclipped.
                            Dim oState As System.Drawing.Drawing2D.GraphicsState = e.Graphics.Save()
                            e.Graphics.SetClip(e.CellBounds, System.Drawing.Drawing2D.CombineMode.Intersect)
                            e.Graphics.DrawRectangle(ip_Pen1, New Rectangle(iFromColumn, iToColumn, iwk_x, iHeigth2 - 1))
                            e.Graphics.DrawString(ip_String, e.CellStyle.Font, ip_Brush2, CSng(iFromColumn + ix), CSng(iToColumn + iy), StringFormat.GenericDefault)
                            e.Graphics.Restore(oState)
                            ' A column belongs to at most one group, so the search stops at the
                            ' first match.
                            Exit For
                        End If
                    Next
                    e.Handled = True
                End If
            End If
        Finally
            ' Runs even if drawing throws, releasing the GDI+ objects created for this paint.
            ip_Pen1.Dispose()
            ip_Brush2.Dispose()
            ip_Brush1.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Single-tier version of the header painter. Spans of 1 or more form groups here, group
    ''' captions use the full cell height, and each group's caption box is drawn only by its last
    ''' column, stretched leftward across the group.
    ''' </summary>
    Private Sub pvsub_HeaderUnion1Row(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs, _
        ByVal pUnionHeaderCell As List(Of Integer))


        '上段上段でヘッダーを分ける。
        Dim iI As Integer = 0                   'ラインHASH作成用変数
        Dim iJ As Integer = 0                   'ラインHASH作成用変数
        Dim iK As Integer = 0                   'ラインHASH作成用変数
        Dim iCnt As Integer = 0                 '結合対象列インデックス
        Dim iFromColumn As Integer              '上下段表示エリア分け用開始列
        Dim iToColumn As Integer                '上下段表示エリア分け用終了列
        Dim iLoopStart As Integer               '列ループ開始カウント
        Dim iColumnIndex As Integer             'フォーカス対象列インデックス
        Dim ix As Integer                       'テキスト描写開始位置用変数
        Dim iy As Integer                       '同上
        Dim iwx As Integer                      '同上 高さ
        Dim iHeigth As Integer                  '同上 幅
        Dim iCellHeight As Integer              'セル高さ
        Dim iCellWidth As Integer               'セル幅
        Dim iwk_x As Integer = 0                '下段目の幅がNullの場合の回避用作業変数
        Dim ihSecHeader As Hashtable            '上段目結合セル範囲幅hash
        Dim ilSecoundLine As ArrayList          '下段ヘッダー表示ライン設定用ArrayList
        Dim ilUnionColumns As ArrayList         '結合対象列ArrayList
        Dim ihFirstHeader As Hashtable
        Dim iFirstKararayCount As Integer       '上段フォルダの欠落データ数
        Dim ip_Brush1 As SolidBrush             '　ブラシ1
        Dim ip_Brush2 As SolidBrush             '　ブラシ2
        Dim ip_Pen1 As Pen                      '　矩形描写用ペン描写色設定
        Dim ip_String As String                 '　表示文字列セット用作業変数
        Dim ihSecoundHead As Hashtable = New Hashtable '上段目の欠落データにヘッダー幅を設定
        Dim iwidth As Integer = 0

        'iwidth計算

        For iI = 0 To pUnionHeaderCell.Count - 1
            ' Same width pass as the two-tier painter: summed widths keyed by each group's last
            ' column.
            iwidth = 0
            If pUnionHeaderCell(iI) <> 0 Then
                For iJ = iI To iI + pUnionHeaderCell(iI) - 1
                    iwidth = iwidth + Columns(iJ).Width
                Next
                ihSecoundHead(iI + pUnionHeaderCell(iI) - 1) = iwidth
            End If
        Next

        '上段下段寄せ用テーブル作成
        ilSecoundLine = New ArrayList()
        ilUnionColumns = New ArrayList()
        ihFirstHeader = New Hashtable()
        ihSecHeader = New Hashtable()

        iK = 0
        iI = 0
        iJ = 0
        iCnt = 0

        For Each ihCell In pUnionHeaderCell
            iI = ihCell
            ' Unlike the two-tier painter, a span of exactly 1 also makes a one-column group,
            ' which then takes its caption from the top-caption array entry at its index.
            If (iI >= 1) Then
                iJ = iK + iI - 1
                ilSecoundLine.Add(iJ)
                ihFirstHeader(iJ) = Me.Columns(iK).HeaderCell.Value

                '上段目の表示名称取得
                iFirstKararayCount = 0
                If pvsUnionHeaderCellText IsNot Nothing Then
                    iFirstKararayCount = pvsUnionHeaderCellText.Length
                End If
                If iK < iFirstKararayCount Then
                    ihSecHeader(iJ) = pvsUnionHeaderCellText(iK)
                End If

                iCnt = 0
                For iCnt = iK To iK + iI - 1
                    ilUnionColumns.Add(iCnt)
                Next
            End If
            iK += 1
        Next

        ix = 0
        iy = 0
        iHeigth = 0
        iwx = 0
        ip_String = CType(e.Value, String)
        iColumnIndex = e.ColumnIndex
        iFromColumn = e.CellBounds.X
        iToColumn = e.CellBounds.Y
        iCellHeight = e.CellBounds.Height
        iCellWidth = e.CellBounds.Width
        ip_Brush1 = New SolidBrush(e.CellStyle.BackColor)
        ip_Brush2 = New SolidBrush(ColumnHeadersDefaultCellStyle.ForeColor)
        ip_Pen1 = New Pen(pvcBorderColor)

        'DataGridViewのタイプによってヘッダーの開始位置変更
        If Me.RowHeadersVisible = True Then
            iFromColumn -= 1
        Else
            If iColumnIndex <> 0 Then iFromColumn -= 1
        End If


        Try

            ' Last column of a group: paints the merged caption box over the whole group width.
            If ilSecoundLine.Contains(iColumnIndex) Then
                e.Graphics.FillRectangle(ip_Brush1, e.CellBounds)

                '上段セルの編集
                ip_String = CType(ihSecHeader(iColumnIndex), String)
                If ip_String Is Nothing OrElse ip_String = "" Then
                    ip_String = ihFirstHeader(iColumnIndex)
                End If

                '上段セル描写サイズの設定
                iwk_x = ihSecoundHead(iColumnIndex)

                ' Moves the left edge back to the group's first column, as in the two-tier
                ' painter.
                iFromColumn -= (iwk_x - iCellWidth)

                ' This rectangle starts one pixel further left than the text origin, and is one
                ' pixel short of full height.
                Dim ip_Rect As New Rectangle(iFromColumn - 1, iToColumn, iwk_x, iCellHeight - 1)

                ix = 0
                iy = 0
                iHeigth = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Width
                iwx = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Height

                ' The caption is aligned against the group width and full cell height.
                pvsub_CellTextTuning(ix, iy, iHeigth, iwx, iwk_x, iCellHeight, pviHeaderAlignment)

                With e.Graphics
                    .DrawRectangle(ip_Pen1, ip_Rect)
                    .DrawString(ip_String, e.CellStyle.Font, ip_Brush2, CSng(iFromColumn + ix), CSng(iToColumn + iy), StringFormat.GenericDefault)
                End With
                e.Handled = True

            Else

                'ヘッダー結合時のセルの塗りつぶし
                If Not ilUnionColumns.Contains(iColumnIndex) Then

                    '上段目の書き込み

                    e.Graphics.FillRectangle(ip_Brush1, e.CellBounds)

                    ' Column outside every group: full-height box, caption chosen from the
                    ' top-caption array or else the header value.
                    Dim ip_Rect As New Rectangle(iFromColumn, iToColumn, iCellWidth, iCellHeight - 1)
                    e.Graphics.DrawRectangle(ip_Pen1, ip_Rect)

                    iLoopStart = 0
                    If ucUnionHeaderCellText IsNot Nothing Then
                        iLoopStart = ucUnionHeaderCellText.Length
                    End If

                    ip_String = Nothing
                    If iColumnIndex < iLoopStart Then
                        ip_String = ucUnionHeaderCellText(iColumnIndex)
                    End If

                    If ip_String IsNot Nothing AndAlso ip_String <> "" Then
                        ip_String = ip_String
                    Else
                        ip_String = CType(e.Value, String)
                    End If

                    ix = 0
                    iy = 0
                    iHeigth = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Width
                    iwx = e.Graphics.MeasureString(ip_String, e.CellStyle.Font).Height
                    pvsub_CellTextTuning(ix, iy, iHeigth, iwx, iCellWidth, iCellHeight, pviHeaderAlignment)

                    With e.Graphics
                        ' The fill and rectangle are drawn a second time together with the text.
                        .FillRectangle(ip_Brush1, e.CellBounds)
                        .DrawRectangle(ip_Pen1, ip_Rect)
                        .DrawString(ip_String, e.CellStyle.Font, ip_Brush2, CSng(iFromColumn + ix), CSng(iToColumn + iy), StringFormat.GenericDefault)
                    End With
                    e.Handled = True
                Else
                    ' Non-last group member: only its background is filled, leaving the merged
                    ' caption to the group's last column.
                    With e.Graphics
                        .FillRectangle(ip_Brush1, e.CellBounds)
                    End With
                    e.Handled = True
                End If
            End If

        Finally
            ip_Pen1.Dispose()
            ip_Brush2.Dispose()
            ip_Brush1.Dispose()
        End Try


    End Sub


    ''' <summary>
    ''' セルの描写時テキスト位置を計算する。
    ''' </summary>
    ''' <param name="piXPuls">描写開始位置　横座標</param>
    ''' <param name="piYPlus">描写開始位置　縦座標</param>
    ''' <param name="piTxtWidth">描写するテキスト幅</param>
    ''' <param name="piTxtHieght">描写するテキスト高さ</param>
    ''' <param name="piWid">セルの幅</param>
    ''' <param name="piHie">セルの高さ</param>
    ''' <param name="piAligment">セル内のテキスト描画位置設定</param>
    Private Sub pvsub_CellTextTuning(ByRef piXPuls As Integer, _
                                     ByRef piYPlus As Integer, _
                                     ByVal piTxtWidth As Integer, _
                                     ByVal piTxtHieght As Integer, _
                                     ByVal piWid As Integer, _
                                     ByVal piHie As Integer, _
                                     ByVal piAligment As DataGridViewContentAlignment)

        ' Returns offsets through the ByRef arguments, relative to the caller's rectangle origin.
        ' Horizontal centring uses (width - textWidth)/2, right alignment leaves 2 pixels for the
        ' border, bottom uses height - textHeight, and top is a fixed 2. Example: MiddleCenter, a
        ' 200x22 area and 80x15 text give x 60 and y CInt(3.5) = 4.
        Select Case piAligment

            'セル下段中央表示
            Case DataGridViewContentAlignment.BottomCenter
                If piTxtWidth < piWid Then
                    ' When the text is as wide as the area or wider, the offset keeps the caller's
                    ' value, which every caller sets to 0.
                    piXPuls = CInt((piWid - piTxtWidth) / 2)
                End If
                If piTxtHieght < piHie Then
                    piYPlus = piHie - piTxtHieght
                End If

                'セル下段左端表示
            Case DataGridViewContentAlignment.BottomLeft
                piXPuls = 0
                If piTxtHieght < piHie Then
                    piYPlus = piHie - piTxtHieght
                End If

                'セル下段右端表示　右端に-2部分は罫線部分スペースを取るため。
            Case DataGridViewContentAlignment.BottomRight
                If piTxtWidth < (piWid - 2) Then
                    ' Right alignment needs the text to fit in width minus 2, otherwise it starts
                    ' at the left edge.
                    piXPuls = piWid - piTxtWidth - 2
                End If
                If piTxtHieght < piHie Then
                    piYPlus = piHie - piTxtHieght
                End If

                'セル中央中央表示
            Case DataGridViewContentAlignment.MiddleCenter
                If piTxtWidth < piWid Then
                    piXPuls = CInt((piWid - piTxtWidth) / 2)
                End If
                If piTxtHieght < piHie Then
                    piYPlus = CInt((piHie - piTxtHieght) / 2)
                End If

                'セル中央左端表示
            Case DataGridViewContentAlignment.MiddleLeft
                piXPuls = 0
                If piTxtHieght < piHie Then
                    piYPlus = CInt((piHie - piTxtHieght) / 2)
                End If

                'セル中央右端表示　右端に-2部分は罫線部分スペースを取るため。
            Case DataGridViewContentAlignment.MiddleRight
                If piTxtWidth < (piWid - 2) Then
                    piXPuls = piWid - piTxtWidth - 2
                End If
                If piTxtHieght < piHie Then
                    piYPlus = CInt((piHie - piTxtHieght) / 2)
                End If

                'セル上段中央表示
            Case DataGridViewContentAlignment.TopCenter
                If piTxtWidth < piWid Then
                    piXPuls = CInt((piWid - piTxtWidth) / 2)
                End If
                ' Top alignments always use a 2-pixel offset, even if the text is taller than the
                ' area.
                piYPlus = 2

                'セル上段左端表示
            Case DataGridViewContentAlignment.TopLeft
                piXPuls = 0
                piYPlus = 2

                'セル上段段右端表示　右端に-2部分は罫線部分スペースを取るため。
            Case DataGridViewContentAlignment.TopRight
                If piTxtWidth < (piWid - 2) Then
                    piXPuls = piWid - piTxtWidth - 2
                End If
                piYPlus = 2
        End Select
    End Sub

    ''' <summary>
    ''' 和暦を西暦に変換
    ''' </summary>
    ''' <param name="psWDate">変換元和暦文字列</param>
    ''' <param name="psSDate">変換後西暦文字列</param>
    ''' <param name="psMask">和暦型</param>
    Private Function pvfnc_WarekiToSeireki(ByVal psWDate As String, ByRef psSDate As String, ByVal psMask As String) As Boolean
        ' Parses era text through pvfnc_WarekiToDatetime, then writes it as a Gregorian date using
        ' slashes or 年月日 matching the mask. Empty string and False come back when parsing reports
        ' failure or the mask is unknown.
        Dim pdDate As DateTime

        If pvfnc_WarekiToDatetime(psWDate, pdDate, psMask) = False Then

            psSDate = ""
            Return False
        End If

        Select Case psMask
            Case "a00/00/00"
                ' Formatted with the current thread culture, so "/" is replaced by that culture's
                ' date separator.
                psSDate = pdDate.ToString("yyyy/MM/dd")
            Case "a00年00月00日"
                psSDate = pdDate.ToString("yyyy年MM月dd日")
            Case "A00/00/00"
                psSDate = pdDate.ToString("yyyy/MM/dd")
            Case "A00年00月00日"
                psSDate = pdDate.ToString("yyyy年MM月dd日")
            Case "AA00/00/00"
                psSDate = pdDate.ToString("yyyy/MM/dd")
            Case "AA00年00月00日"
                psSDate = pdDate.ToString("yyyy年MM月dd日")
            Case Else
                psSDate = ""
                Return False
        End Select

        Return True
    End Function

    ''' <summary>
    ''' 和暦を西暦日付型に変換
    ''' </summary>
    ''' <param name="psDate">変換元和暦文字列</param>
    ''' <param name="pdDate">変換後西暦</param>
    ''' <param name="psMask">和暦型</param>
    Private Function pvfnc_WarekiToDatetime(ByVal psDate As String, ByRef pdDate As DateTime, ByVal psMask As String) As Boolean
        ' Turns era text into a DateTime. "a" masks begin with a one-letter era abbreviation; "A"
        ' and "AA" masks begin with a full era name.
        Dim psStrDate As String = ""
        Dim psWDate As String = ""
        Dim pdFormat As System.Globalization.DateTimeFormatInfo

        ' Assigning the Japanese calendar here makes the "g" and "y" parse patterns below refer to
        ' eras and years within an era.
        pdFormat = pvoCulture.DateTimeFormat
        pdFormat.Calendar = pvoCalendar

        ' IsDate runs with the current thread culture before any era handling.
        If IsDate(psDate) = False Then Return (False)

        Select Case psMask
            Case "a00/00/00"
                ' The first character is resolved to an era number by GetEra, then to the era's
                ' full name, because ParseExact's "gg" expects a name.
                psWDate = pdFormat.GetEraName(pdFormat.GetEra(psDate.Substring(0, 1)))
                ' Replace swaps every occurrence of that first character, not only the leading
                ' one.
                psStrDate = psDate.Replace(psDate.Substring(0, 1), psWDate)
                ' ParseExact throws FormatException when the text doesn't match the pattern;
                ' nothing here catches it, so it reaches the caller.
                pdDate = DateTime.ParseExact(psStrDate, "ggy/M/d", pvoCulture)
            Case "a00年00月00日"
                psWDate = pdFormat.GetEraName(pdFormat.GetEra(psDate.Substring(0, 1)))
                psStrDate = psDate.Replace(psDate.Substring(0, 1), psWDate)
                pdDate = DateTime.ParseExact(psStrDate, "ggy年M月d日", pvoCulture)
            Case "A00/00/00"
                ' Single-letter day and month patterns let ParseExact accept both one- and
                ' two-digit parts.
                pdDate = DateTime.ParseExact(psDate, "gy/M/d", pvoCulture)
            Case "A00年00月00日"
                pdDate = DateTime.ParseExact(psDate, "gy年M月d日", pvoCulture)
            Case "AA00/00/00"
                pdDate = DateTime.ParseExact(psDate, "ggy/M/d", pvoCulture)
            Case "AA00年00月00日"
                pdDate = DateTime.ParseExact(psDate, "ggy年M月d日", pvoCulture)
            Case Else
                Return (False)
        End Select

        Return (True)
    End Function

    ''' <summary>
    ''' 西暦を和暦に変換
    ''' </summary>
    ''' <param name="psSDate">変換元西暦文字列</param>
    ''' <param name="psWDate">変換後和暦文字列</param>
    ''' <param name="psMask">和暦型</param>
    Private Function pvfnc_SeirekiToWareki(ByVal psSDate As String, ByRef psWDate As String, ByVal psMask As String) As Boolean
        ' String-based counterpart of pvfnc_DatetimeToWareki: it checks and converts the string to
        ' a Date, then builds the same era text for each mask.
        Dim pdDate As Date
        Dim piEra As Integer
        Dim piLoop As Integer
        Dim pdFormat As System.Globalization.DateTimeFormatInfo
        Dim psEra As String = ""

        If IsDate(psSDate) = False Then Return (False)

        ' Implicit String-to-Date conversion using the current thread culture, checked by IsDate
        ' just above.
        pdDate = psSDate

        pdFormat = pvoCulture.DateTimeFormat
        pdFormat.Calendar = pvoCalendar

        ' Only the letter-prefixed masks need the era letter; the other masks take the era name
        ' from the format pattern.
        If psMask = "a00/00/00" OrElse psMask = "a00年00月00日" Then
            piEra = pdFormat.Calendar.GetEra(pdDate)
            ' Tries every letter A–Z; when none maps to the date's era, psEra stays empty and the
            ' output starts directly with the two-digit year.
            For piLoop = 0 To pvsEra.Length - 1
                If pdFormat.GetEra(pvsEra.Substring(piLoop, 1)) = piEra Then
                    psEra = pvsEra.Substring(piLoop, 1).ToUpper
                End If
            Next
        End If

        Select Case psMask
            Case "a00/00/00"
                ' With the Japanese calendar active, "yy" is the year within the era, so the
                ' result is the era letter plus two-digit era year, month and day.
                psWDate = psEra + pdDate.ToString("yy/MM/dd", pvoCulture)
            Case "a00年00月00日"
                psWDate = psEra + pdDate.ToString("yy年MM月dd日", pvoCulture)
            Case "A00/00/00"
                psWDate = pdDate.ToString("gyy/MM/dd", pvoCulture)
            Case "A00年00月00日"
                psWDate = pdDate.ToString("gyy年MM月dd日", pvoCulture)
            Case "AA00/00/00"
                psWDate = pdDate.ToString("ggyy/MM/dd", pvoCulture)
            Case "AA00年00月00日"
                psWDate = pdDate.ToString("ggyy年MM月dd日", pvoCulture)
            Case Else
                Return (False)
        End Select

        Return (True)
    End Function


    ''' <summary>
    ''' 日付を和暦に変換
    ''' </summary>
    ''' <param name="pdDate">変換元日付型</param>
    ''' <param name="psDate">変換後和暦文字列</param>
    ''' <param name="psMask">和暦型</param>
    Private Function pvfnc_DatetimeToWareki(ByVal pdDate As DateTime, ByRef psDate As String, ByVal psMask As String) As Boolean
        ' Used by OnCellFormatting to turn a DateTime into display text for the masks listed
        ' below. Any other mask returns False and leaves psDate unchanged.
        Dim piEra As Integer
        Dim piLoop As Integer
        Dim pdFormat As System.Globalization.DateTimeFormatInfo
        Dim psEra As String = ""

        pdFormat = pvoCulture.DateTimeFormat
        pdFormat.Calendar = pvoCalendar

        ' The letter search runs only for "a" masks; callers pass the mask with any ">" already
        ' removed.
        If psMask = "a00/00/00" OrElse psMask = "a00年00月00日" Then
            piEra = pdFormat.Calendar.GetEra(pdDate)
            For piLoop = 0 To pvsEra.Length - 1
                If pdFormat.GetEra(pvsEra.Substring(piLoop, 1)) = piEra Then
                    psEra = pvsEra.Substring(piLoop, 1).ToUpper
                End If
            Next

        End If

        Select Case psMask
            Case "a00/00/00"
                ' For example, a date in the fifth year of an era whose abbreviation letter is
                ' found gives that letter followed by "05/", month and day.
                psDate = psEra + pdDate.ToString("yy/MM/dd", pvoCulture)
            Case "a00年00月00日"
                psDate = psEra + pdDate.ToString("yy年MM月dd日", pvoCulture)
            Case "A00/00/00"
                ' "gyy" writes the era name from pvoCulture followed by the two-digit era year.
                psDate = pdDate.ToString("gyy/MM/dd", pvoCulture)
            Case "A00年00月00日"
                psDate = pdDate.ToString("gyy年MM月dd日", pvoCulture)
            Case "AA00/00/00"
                psDate = pdDate.ToString("ggyy/MM/dd", pvoCulture)
            Case "AA00年00月00日"
                psDate = pdDate.ToString("ggyy年MM月dd日", pvoCulture)
            Case Else
                Return (False)
        End Select

        Return (True)
    End Function

    ''' <summary>
    ''' Detaches the three TextBox handlers; paired with pvsub_AddHandler so each editing control
    ''' carries one subscription of each.
    ''' </summary>
    Private Sub pvsub_RemoveHandler(ByRef poTextBox As TextBox)
        With poTextBox
            RemoveHandler .GotFocus, AddressOf TextBox_EditingControl_GotFocus
            RemoveHandler .KeyPress, AddressOf TextBox_EditingControl_KeyPress
            RemoveHandler .KeyDown, AddressOf TextBox_EditingControl_KeyDown
        End With
    End Sub

    ''' <summary>
    ''' Attaches the handlers that apply column rules and then re-raise the public EditingControl
    ''' events.
    ''' </summary>
    Private Sub pvsub_AddHandler(ByRef poTextBox As TextBox)
        With poTextBox
            AddHandler .GotFocus, AddressOf TextBox_EditingControl_GotFocus
            AddHandler .KeyPress, AddressOf TextBox_EditingControl_KeyPress
            AddHandler .KeyDown, AddressOf TextBox_EditingControl_KeyDown
        End With
    End Sub

    ''' <summary>
    ''' MaskedTextBox overload, chosen by the static type of the argument cast in
    ''' AxGrid_EditingControlShowing.
    ''' </summary>
    Private Sub pvsub_RemoveHandler(ByRef poMaskedTextBox As MaskedTextBox)
        With poMaskedTextBox
            RemoveHandler .GotFocus, AddressOf MaskedTextBox_EditingControl_GotFocus
            RemoveHandler .KeyPress, AddressOf MaskedTextBox_EditingControl_KeyPress
            RemoveHandler .KeyDown, AddressOf MaskedTextBox_EditingControl_KeyDown
        End With
    End Sub

    ''' <summary>
    ''' Attaches the masked handlers, which apply only ucdTextBoxColumn rules before re-raising.
    ''' </summary>
    Private Sub pvsub_AddHandler(ByRef poMaskedTextBox As MaskedTextBox)
        With poMaskedTextBox
            AddHandler .GotFocus, AddressOf MaskedTextBox_EditingControl_GotFocus
            AddHandler .KeyPress, AddressOf MaskedTextBox_EditingControl_KeyPress
            AddHandler .KeyDown, AddressOf MaskedTextBox_EditingControl_KeyDown
        End With
    End Sub


    ''' <summary>
    ''' Rebuilds the typed text character by character under the column's rules when the cell is
    ''' left. A disallowed character empties the whole result, while reaching the byte limit keeps
    ''' what was collected so far. Example: MaxLength 5, lowercase and kanji allowed, "ab" plus two
    ''' kanji plus "c" gives "ab" and one kanji (4 bytes); the second kanji would exceed the limit.
    ''' </summary>
    Private Sub pvsub_uctTextBoxColumn_CellLeave()
        Dim poTextBox As TextBox
        Dim poColumn As uctTextBoxColumn
        Dim psTxt As String
        Dim psTxt2 As String
        Dim piLoop As Integer
        Dim piLoop2 As Integer
        Dim piByteCount As Integer
        Dim pbFlg As Boolean

        poTextBox = CType(EditingControl, TextBox)
        poColumn = CType(CurrentCell.OwningColumn, uctTextBoxColumn)

        psTxt = ""
        psTxt2 = ""

        piByteCount = 0

        ' Blank or whitespace-only text is left untouched, spaces included.
        If Trim(poTextBox.Text) = "" Then
            Exit Sub
        End If

        'Inputされた文字列を編集する。
        With poColumn
            For piLoop = 1 To Len(poTextBox.Text)
                psTxt2 = Mid(poTextBox.Text, piLoop, 1)
                ' One Shift_JIS byte marks a half-width character, which costs one unit of
                ' MaxLength; other characters cost two.
                If pvoEncoding.GetByteCount(psTxt2) = 1 Then
                    ' Stops once the byte count has reached MaxLength, keeping the characters
                    ' already accepted.
                    If piByteCount > poTextBox.MaxLength - 1 Then Exit For
                    ' An uppercase letter is kept when ucAlphaB is on, lowercased when only
                    ' ucAlphaS is on, and otherwise empties the result.
                    If System.Text.RegularExpressions.Regex.IsMatch(psTxt2, "^[A-Z]$") Then
                        If .ucAlphaB = False Then
                            If .ucAlphaS = True Then
                                psTxt2 = Char.ToLower(psTxt2)
                            Else
                                ' Clearing psTxt before leaving the loop makes the cell text empty
                                ' rather than truncated.
                                psTxt = ""
                                Exit For
                            End If
                        End If
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(psTxt2, "^[a-z]$") Then
                        If .ucAlphaS = False Then
                            If poColumn.ucAlphaB = True Then
                                psTxt2 = Char.ToUpper(psTxt2)
                            Else
                                psTxt = ""
                                Exit For
                            End If
                        End If
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(psTxt2, "^[0-9]$") Then
                        If .ucNum = False Then
                            psTxt = ""
                            Exit For
                        End If
                    ElseIf System.Text.RegularExpressions.Regex.IsMatch(psTxt2, "[\uFF61-\uFF9F]") Then 'カタカナ文字列
                        If .ucKana = False Then
                            psTxt = ""
                            Exit For
                        End If
                    Else

                        pbFlg = False
                        ' Anything else must be one of the characters in ucKigou; each one is
                        ' escaped inside a character class. Len of Nothing is 0, so with no
                        ' ucKigou every other symbol is rejected.
                        For piLoop2 = 1 To Len(.ucKigou)
                            If System.Text.RegularExpressions.Regex.IsMatch(psTxt2, "^[" & System.Text.RegularExpressions.Regex.Escape(Mid(.ucKigou, piLoop2, 1)) & "]$") Then
                                pbFlg = True
                                Exit For
                            End If
                        Next
                        If pbFlg = False Then
                            psTxt = ""
                            Exit For
                        End If
                    End If

                    piByteCount += 1

                Else
                    ' A two-byte character needs at least two bytes of room left, and it is
                    ' allowed only when AllowKanji is True.
                    If piByteCount > poTextBox.MaxLength - 2 Then Exit For
                    If .AllowKanji = False Then
                        psTxt = ""
                        Exit For
                    End If
                    piByteCount += 2
                End If

                ' Adds the character, possibly case-converted, to the rebuilt text.
                psTxt += psTxt2

            Next
        End With


        ' Writes back to the editing control, replacing the user's text with the normalised or
        ' empty result.
        poTextBox.Text = psTxt

    End Sub

    Private Sub pvsub_uctTextBoxColumn_GotFocus(ByVal sender As Object)
        Dim poTextBox As TextBox
        Dim poColumn As uctTextBoxColumn

        poTextBox = CType(sender, TextBox)
        poColumn = CType(CurrentCell.OwningColumn, uctTextBoxColumn)

        With poTextBox
            ' IME mode follows the allowed character classes: disabled when neither kanji nor kana
            ' is allowed, half-width katakana when only kana is allowed, and Hiragana input
            ' otherwise.
            If poColumn.AllowKanji = False And poColumn.ucKana = False Then
                .ImeMode = Windows.Forms.ImeMode.Disable
            ElseIf poColumn.AllowKanji = False And poColumn.ucKana = True Then
                .ImeMode = Windows.Forms.ImeMode.KatakanaHalf
            Else
                .ImeMode = Windows.Forms.ImeMode.Hiragana
            End If

            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Filters each keystroke with the same rules as the cell-leave normaliser and the same
    ''' Shift_JIS byte budget. Accepted keys exit early; everything that reaches the end is rejected
    ''' through e.Handled. Backspace always passes.
    ''' </summary>
    Private Sub pvsub_uctTextBoxColumn_KeyPress( _
    ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim poTextBox As TextBox
        Dim poColumn As uctTextBoxColumn
        Dim piLoop As Integer

        poTextBox = CType(sender, TextBox)
        poColumn = CType(CurrentCell.OwningColumn, uctTextBoxColumn)

        If e.KeyChar = Chr(Keys.Back) Then
            Exit Sub
        End If

        With poColumn
            ' A key counting one Shift_JIS byte is checked against the half-width rules; any other
            ' key counts two bytes and needs AllowKanji.
            If pvoEncoding.GetByteCount(CStr(e.KeyChar)) = 1 Then  '半角

                If poTextBox.SelectionLength <> 0 Then
                    ' Selected text will be replaced, so its bytes are deducted first. Example:
                    ' MaxLength 10 and 10 bytes with 2 selected gives 8, which leaves room for a
                    ' half-width key.
                    If pvoEncoding.GetByteCount(poTextBox.Text) - pvoEncoding.GetByteCount(poTextBox.SelectedText) > poTextBox.MaxLength - 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Else
                    ' A half-width key is refused once the text already uses MaxLength bytes.
                    If pvoEncoding.GetByteCount(poTextBox.Text) > poTextBox.MaxLength - 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                End If

                ' Uppercase passes as is with ucAlphaB, is lowercased in place with only ucAlphaS,
                ' and with neither it still gets the digit, kana and ucKigou checks below.
                If System.Text.RegularExpressions.Regex.IsMatch(CStr(e.KeyChar), "^[A-Z]$") Then
                    If .ucAlphaB = True Then
                        Exit Sub
                    End If

                    If .ucAlphaS = True Then
                        e.KeyChar = Char.ToLower(e.KeyChar)
                        Exit Sub
                    End If
                End If

                If System.Text.RegularExpressions.Regex.IsMatch(CStr(e.KeyChar), "^[a-z]$") Then
                    If .ucAlphaS = True Then
                        Exit Sub
                    End If

                    If .ucAlphaB = True Then
                        e.KeyChar = Char.ToUpper(e.KeyChar)
                        Exit Sub
                    End If
                End If

                ' Digits pass only when ucNum is True.
                If System.Text.RegularExpressions.Regex.IsMatch(CStr(e.KeyChar), "^[0-9]$") Then
                    If .ucNum = True Then
                        Exit Sub
                    End If
                End If

                ' Half-width katakana passes only when ucKana is True.
                If System.Text.RegularExpressions.Regex.IsMatch(CStr(e.KeyChar), "[\uFF61-\uFF9F]") Then 'カタカナ文字列
                    If .ucKana = True Then
                        Exit Sub
                    End If
                End If

                ' Any other half-width character passes only if it appears in ucKigou.
                For piLoop = 1 To Len(.ucKigou)
                    If System.Text.RegularExpressions.Regex.IsMatch(CStr(e.KeyChar), "^[" & System.Text.RegularExpressions.Regex.Escape(Mid(.ucKigou, piLoop, 1)) & "]$") Then
                        Exit Sub
                    End If
                Next

            Else
                ' A full-width key needs two free bytes: with MaxLength 10 and 9 bytes used it is
                ' refused, while a half-width key would still fit.
                If poTextBox.SelectionLength <> 0 Then
                    If pvoEncoding.GetByteCount(poTextBox.Text) - pvoEncoding.GetByteCount(poTextBox.SelectedText) > poTextBox.MaxLength - 2 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Else
                    If pvoEncoding.GetByteCount(poTextBox.Text) > poTextBox.MaxLength - 2 Then
                        e.Handled = True
                        Exit Sub
                    End If
                End If

                If .AllowKanji = True Then
                    Exit Sub
                End If
            End If

        End With

        ' Rejects every key that no rule above accepted.
        e.Handled = True

    End Sub


    ''' <summary>
    ''' On leaving a numeric cell, non-numeric text is cleared, and numeric text is reformatted with
    ''' the column's DefaultCellStyle.Format. A value outside ucMinValue..ucMaxValue becomes a
    ''' formatted zero rather than being clamped.
    ''' </summary>
    Private Sub pvsub_ucnTextBoxColumn_CellLeave()
        Dim poTextBox As TextBox
        Dim poColumn As ucnTextBoxColumn
        Dim psFormat As String

        poTextBox = CType(EditingControl, TextBox)
        poColumn = CType(CurrentCell.OwningColumn, ucnTextBoxColumn)

        If IsNumeric(poTextBox.Text) = False Then
            poTextBox.Text = ""
            Exit Sub
        End If

        ' Without a format string the numeric text is left as typed.
        psFormat = poColumn.DefaultCellStyle.Format
        If psFormat = "" Then
            Exit Sub
        End If

        With poTextBox
            ' Both bounds default to 0, so unless they are set any non-zero value is replaced by
            ' zero. Example: Max 999, Min 0 and format "#,##0" turn "1234" into "0" and "12" into
            ' "12".
            If Convert.ToDouble(poColumn.ucMaxValue) < CDbl(.Text) Then
                .Text = String.Format("{0:" & psFormat & "}", 0.0)
            ElseIf Convert.ToDouble(poColumn.ucMinValue) > CDbl(.Text) Then
                .Text = String.Format("{0:" & psFormat & "}", 0.0)
            Else
                .Text = String.Format("{0:" & psFormat & "}", CDbl(.Text))
            End If
        End With
    End Sub


    Private Sub pvsub_ucnTextBoxColumn_GotFocus(ByVal sender As Object)
        Dim poTextBox As TextBox
        Dim poColumn As ucnTextBoxColumn

        poTextBox = CType(sender, TextBox)
        poColumn = CType(CurrentCell.OwningColumn, ucnTextBoxColumn)

        With poTextBox
            .ImeMode = Windows.Forms.ImeMode.Disable
            ' Removes thousands separators so the editor shows plain digits that the key filter
            ' can count.
            .Text = System.Text.RegularExpressions.Regex.Replace(.Text, ",", "")

            .Select()

        End With
    End Sub

    ''' <summary>
    ''' Accepts digits, one decimal point and a sign toggle within the column's length and decimal
    ''' limits; every other key except Backspace is rejected. ucDecDgt is the number of decimals and
    ''' MaxInputLength the total length including the point.
    ''' </summary>
    Private Sub pvsub_ucnTextBoxColumn_KeyPress( _
       ByVal sender As Object, _
       ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim poTextBox As TextBox
        Dim poColumn As ucnTextBoxColumn
        Dim pedble_1 As Double = 0
        Dim piDec_Inside As Integer = 0
        Dim pilen2 As Integer
        Dim pstxt As String

        pedble_1 = 0
        poTextBox = CType(sender, TextBox)
        poColumn = CType(CurrentCell.OwningColumn, ucnTextBoxColumn)
        piDec_Inside = 0
        pilen2 = 0
        pstxt = ""

        If e.KeyChar = Chr(Keys.Back) Then
            Exit Sub
        End If

        With poTextBox
            If .SelectionLength <> 0 Then
                ' With the whole text selected, a digit or "." replaces it without any length
                ' checks.
                If .SelectionLength = Len(.Text.ToString) Then
                    If e.KeyChar = "." Or System.Text.RegularExpressions.Regex.IsMatch(CStr(e.KeyChar), "^[0-9]$") Then
                        Exit Sub
                    End If
                End If

            End If

            ' A first "." is allowed only when the column has decimal places.
            If poColumn.ucDecDgt > 0 Then
                If InStr(1, poTextBox.Text.ToString, ".") = 0 Then
                    If e.KeyChar = "." Then
                        Exit Sub
                    End If
                End If
            End If


            ' Digit limits depend on where the caret is. Example: MaxInputLength 8 and ucDecDgt 2
            ' allow at most 5 integer digits (8 - 2 - 1) and 2 decimal digits.
            If System.Text.RegularExpressions.Regex.IsMatch(CStr(e.KeyChar), "^[0-9]$") Then
                piDec_Inside = InStr(1, .Text.ToString, ".")
                pilen2 = Len(.Text.ToString)
                pstxt = .Text.ToString

                If poColumn.ucDecDgt = 0 Then
                    If pilen2 < poColumn.MaxInputLength Then Exit Sub
                ElseIf poColumn.ucDecDgt >= 1 Then
                    If piDec_Inside > 0 Then
                        ' InStr is 1-based, so a SelectionStart below it means the caret is in the
                        ' integer part.
                        If .SelectionStart < piDec_Inside Then
                            If Len(Mid(pstxt, 1, piDec_Inside - 1)) < poColumn.MaxInputLength - poColumn.ucDecDgt - 1 Then
                                Exit Sub
                            End If
                        Else
                            ' After the point, a digit is accepted while fewer than ucDecDgt
                            ' decimals exist.
                            If Len(Mid(pstxt, piDec_Inside + 1, poColumn.ucDecDgt)) < poColumn.ucDecDgt Then
                                Exit Sub
                            End If

                        End If
                    Else
                        ' With no point yet the text is all integer digits, limited the same way.
                        If pilen2 < poColumn.MaxInputLength - poColumn.ucDecDgt - 1 Then
                            Exit Sub
                        End If
                    End If
                End If
            End If


            ' "-" is never inserted as a character; instead it turns the current positive value
            ' negative. Empty text or a lone "." counts as 0, and an already negative value is
            ' left alone.
            If e.KeyChar = "-" Then
                e.Handled = True
                If Trim(.Text) = "" OrElse Trim(.Text) = "." Then
                    pedble_1 = 0
                Else
                    pedble_1 = .Text
                End If
                If pedble_1 < 0 Then
                    Exit Sub
                Else
                    pedble_1 = pedble_1 * -1
                End If
                ' The negated value is written only if it lies within the column's range. Example:
                ' Min -100 and Max 100 turn "25" into "-25", while the default Min of 0 leaves the
                ' text unchanged.
                If poColumn.ucMaxValue >= pedble_1 And poColumn.ucMinValue <= pedble_1 Then
                    .Text = pedble_1
                    Exit Sub
                End If
            End If

        End With

        ' Rejects every key not accepted above.
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Handles only date columns with an empty mask, where dates are typed as bare digits.
    ''' Full-length digit text is converted to a date and shown with the column's format; short,
    ''' invalid or unformatted input is left as typed, and non-numeric text is cleared.
    ''' </summary>
    Private Sub pvsub_ucdTextBoxColumn_CellLeave()
        Dim poTextBox As MaskedTextBox
        Dim poColumn As ucdTextBoxColumn
        Dim psDate As String
        Dim psFormat As String

        poTextBox = CType(EditingControl, MaskedTextBox)
        poColumn = CType(CurrentCell.OwningColumn, ucdTextBoxColumn)

        If poTextBox.Mask = "" Then
            If IsNumeric(poTextBox.Text) = False Then
                poTextBox.Text = ""
                Exit Sub
            End If

            ' Only text that fills MaxLength is treated as a complete date.
            If Len(poTextBox.Text) < poTextBox.MaxLength Then
                Exit Sub
            End If

            psFormat = poColumn.DefaultCellStyle.Format
            If psFormat = "" Then
                Exit Sub
            End If

            With poTextBox
                ' With MaxLength above 6 the digits are read as four-digit year, month and day;
                ' otherwise as two-digit year, month and day.
                If .MaxLength > 6 Then
                    psDate = Mid(.Text, 1, 4) & "/" & Mid(.Text, 5, 2) & "/" & Mid(.Text, 7, 2)
                Else
                    ' A two-digit year gets the current year's first two digits as its century, so
                    ' in a 20xx year "20" is prefixed.
                    psDate = Mid(Year(Now()).ToString(), 1, 2) & Mid(.Text, 1, 2) & "/" & _
                            Mid(.Text, 3, 2) & "/" & Mid(.Text, 5, 2)
                End If
                ' Digits that do not form a valid date keep the raw text.
                If IsDate(psDate) Then
                    .Text = String.Format("{0:" & psFormat & "}", CType(psDate, Date))
                End If
            End With
        End If


    End Sub


    ''' <summary>
    ''' For an empty mask, a full-length date shown in display form is turned back into bare digits
    ''' for editing: yyyyMMdd when MaxLength is above 6, otherwise yyMMdd.
    ''' </summary>
    Private Sub pvsub_ucdTextBoxColumn_GotFocus(ByVal sender As Object)
        Dim poTextBox As MaskedTextBox
        Dim psOrgText As String

        poTextBox = CType(sender, MaskedTextBox)

        With poTextBox
            .ImeMode = Windows.Forms.ImeMode.Disable

            ' Masked date columns leave editing to the MaskedTextBox's own mask handling.
            If poTextBox.Mask = "" Then
                If Len(.Text) < .MaxLength Then
                    Exit Sub
                End If

                psOrgText = .Text

                With CType(sender, MaskedTextBox)
                    If .MaxLength > 6 Then
                        ' IsDate decides whether reformatting happens; text that does not parse
                        ' stays as it is.
                        If IsDate(.Text) Then
                            .Text = String.Format("{0:yyyyMMdd}", CType(.Text, Date))
                        End If
                    Else
                        psOrgText = Mid(Year(Now()).ToString(), 1, 2) & psOrgText
                        If IsDate(.Text) Then
                            .Text = String.Format("{0:yyMMdd}", CType(.Text, Date))
                        End If
                    End If
                End With

                .Select()
            End If
        End With
    End Sub

    ''' <summary>
    ''' For an empty mask, only digits are accepted, up to MaxLength capped at 8 characters;
    ''' Backspace always passes. With a mask set, this method does nothing, leaving input to the
    ''' mask.
    ''' </summary>
    Private Sub pvsub_ucdTextBoxColumn_KeyPress( _
       ByVal sender As Object, _
       ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim poTextBox As MaskedTextBox
        Dim piMaxLen As Integer

        poTextBox = CType(sender, MaskedTextBox)

        If poTextBox.Mask = "" Then
            If e.KeyChar = Chr(Keys.Back) Then
                Exit Sub
            End If

            piMaxLen = poTextBox.MaxLength
            ' Caps the digit count at eight, the length of a yyyyMMdd date.
            If piMaxLen > 8 Then piMaxLen = 8

            If System.Text.RegularExpressions.Regex.IsMatch(CStr(e.KeyChar), "^[0-9]$") Then
                If poTextBox.SelectedText = "" Then
                    If Len(poTextBox.Text) < piMaxLen Then
                        Exit Sub
                    End If
                Else
                    ' Typing over a selection first deletes the selection, then lets the digit in
                    ' regardless of length.
                    poTextBox.SelectedText = ""
                    Exit Sub
                End If
            End If

            ' Non-digits, and digits beyond the limit, are rejected.
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Text column whose flags are read by the grid's handlers through CurrentCell.OwningColumn:
    ''' key filtering, IME mode on focus and normalisation on leave.
    ''' </summary>
    Public Class uctTextBoxColumn
        Inherits System.Windows.Forms.DataGridViewTextBoxColumn
        Private pvbAlphaB As Boolean
        Private pvbAlphaS As Boolean
        Private pvbNum As Boolean
        Private pvsKigou As String
        Private pvbKana As Boolean
        Private pvbKanji As Boolean
        Private pvbZeroFill As Boolean
        Private pvbMaxLengthB As Boolean
        Public Sub New()
            MyBase.New()
        End Sub

        <System.ComponentModel.Description("半角大英文字の入力を有効にするかどうかを示します。　FalseかつucAlphaSがTrueの場合、半角小英文字に自動変換")> _
        Public Property ucAlphaB() As Boolean
            Get
                Return pvbAlphaB
            End Get
            Set(ByVal value As Boolean)
                Me.pvbAlphaB = value
            End Set
        End Property

        <System.ComponentModel.Description("半角小英文字の入力を有効にするかどうかを示します。　FalseかつucAlphaBがTrueの場合、半角大英文字に自動変換")> _
        Public Property ucAlphaS() As Boolean
            Get
                Return pvbAlphaS
            End Get
            Set(ByVal value As Boolean)
                Me.pvbAlphaS = value
            End Set
        End Property

        <System.ComponentModel.Description("半角数字の入力を有効にするかどうかを示します。")> _
        Public Property ucNum() As Boolean
            Get
                Return pvbNum
            End Get
            Set(ByVal value As Boolean)
                Me.pvbNum = value
            End Set
        End Property

        <System.ComponentModel.Description("入力を有効にする記号を示します。")> _
        Public Property ucKigou() As String
            Get
                Return pvsKigou
            End Get
            Set(ByVal value As String)
                Me.pvsKigou = value
            End Set
        End Property

        <System.ComponentModel.Description("半角ｶﾀｶﾅ文字の入力を有効にするかどうかを示します。")> _
        Public Property ucKana() As Boolean
            Get
                Return pvbKana
            End Get
            Set(ByVal value As Boolean)
                Me.pvbKana = value
            End Set
        End Property


        <System.ComponentModel.Description("全角文字の入力を有効にするかどうかを示します。")> _
        Public Property AllowKanji() As Boolean
            Get
                Return pvbKanji
            End Get
            Set(ByVal value As Boolean)
                Me.pvbKanji = value
            End Set
        End Property

        <System.ComponentModel.Description("Zero埋めを有効にするかどうかを示します。")> _
        Public Property ucZeroFill() As Boolean
            Get
                Return pvbZeroFill
            End Get
            Set(ByVal value As Boolean)
                Me.pvbZeroFill = value
            End Set
        End Property

        <System.ComponentModel.Description("MaxLengthをﾊﾞｲﾄ数とするかを示します。")> _
        Public Property ucMaxLengthB() As Boolean
            Get
                Return pvbMaxLengthB
            End Get
            Set(ByVal value As Boolean)
                Me.pvbMaxLengthB = value
            End Set
        End Property

        ''' <summary>
        ''' The base Clone creates the derived type and copies only base column properties, so every
        ''' custom flag is copied here; otherwise columns cloned by the grid or designer would lose
        ''' their settings.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Dim oClone As uctTextBoxColumn = CType(MyBase.Clone, uctTextBoxColumn)

            With oClone
                .ucAlphaB = Me.pvbAlphaB
                .ucAlphaS = Me.pvbAlphaS
                .ucKana = Me.pvbKana
                .AllowKanji = Me.pvbKanji
                .ucKigou = Me.pvsKigou
                .ucMaxLengthB = Me.pvbMaxLengthB
                .ucNum = Me.pvbNum
                .ucZeroFill = Me.pvbZeroFill
            End With
            Return oClone
        End Function
    End Class

    ''' <summary>
    ''' Numeric column whose decimals and range drive the numeric key filter and the range check on
    ''' cell leave.
    ''' </summary>
    Public Class ucnTextBoxColumn
        Inherits System.Windows.Forms.DataGridViewTextBoxColumn
        Private pvbEmptToZero As Boolean
        ''' <summary>
        ''' Number of decimal places; 0 makes the key filter refuse a first "." and count only total
        ''' length.
        ''' </summary>
        Private pviDecDgt As Integer = 0
        Private pveMin As Decimal = 0
        Private pveMax As Decimal = 0
        Private pvbComma As Boolean
        Public Sub New()
            MyBase.New()
        End Sub

        <System.ComponentModel.Description("Emptyの場合、Zeroの表示を有効にするかどうかを示します。")> _
        Public Property ucEmptToZero() As Boolean
            Get
                Return pvbEmptToZero
            End Get
            Set(ByVal value As Boolean)
                Me.pvbEmptToZero = value
            End Set
        End Property

        <System.ComponentModel.Description("XXXXXXXXXX")> _
        Public Property ucDecDgt() As Integer
            Get
                Return pviDecDgt
            End Get
            Set(ByVal value As Integer)
                Me.pviDecDgt = value
            End Set
        End Property

        <System.ComponentModel.Description("入力可能最大値")> _
        Public Property ucMaxValue() As Decimal
            Get
                Return pveMax
            End Get
            Set(ByVal value As Decimal)
                Me.pveMax = value
            End Set
        End Property


        <System.ComponentModel.Description("入力可能最小値")> _
        Public Property ucMinValue() As Decimal
            Get
                Return pveMin
            End Get
            Set(ByVal value As Decimal)
                Me.pveMin = value
            End Set
        End Property

        <System.ComponentModel.Description("ｶﾝﾏ編集を有効にするかどうかを示します。")> _
        Public Property ucComma() As Boolean
            Get
                Return pvbComma
            End Get
            Set(ByVal value As Boolean)
                Me.pvbComma = value
            End Set
        End Property

        ''' <summary>
        ''' Copies the custom settings that the base Clone does not carry over.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Dim oClone As ucnTextBoxColumn = CType(MyBase.Clone, ucnTextBoxColumn)

            With oClone
                .ucEmptToZero = Me.pvbEmptToZero
                .ucDecDgt = Me.pviDecDgt
                .ucMinValue = Me.pveMin
                .ucMaxValue = Me.pveMax
                .ucComma = Me.pvbComma
            End With
            Return oClone
        End Function
    End Class


    ''' <summary>
    ''' Column hosting a MaskedTextBox editor. Its Mask is pushed onto the editing control in
    ''' DataGridViewMaskedTextBoxCell.InitializeEditingControl.
    ''' </summary>
    Public Class DataGridViewMaskedTextBoxColumn
        Inherits DataGridViewColumn

        Private maskValue As String

        Sub New()
            ' Supplies the masked cell as the column's cell template, so new cells and editors use
            ' the masked types.
            MyBase.New(New DataGridViewMaskedTextBoxCell)
            maskValue = ""
        End Sub


        Public Property Mask() As String
            Get
                Return maskValue
            End Get
            Set(ByVal Value As String)
                maskValue = Value
            End Set
        End Property

        ' Oveerride the Clone method so that the Mask property is copied.
        Public Overrides Function Clone() As Object

            Dim oColumn As DataGridViewMaskedTextBoxColumn = _
                CType(MyBase.Clone(), DataGridViewMaskedTextBoxColumn)
            ' Without this the cloned column would start with an empty mask.
            oColumn.Mask = Me.Mask
            Return oColumn

        End Function

        ' By default, this column uses a MaskedTextBoxCell.
        ' Ensure that an object of this type is stored in cells.
        Public Overrides Property CellTemplate() As DataGridViewCell
            Get
                Return MyBase.CellTemplate
            End Get
            Set(ByVal Value As DataGridViewCell)

                ' Ensure that the cell used for the template is a MaskedTextBoxCell.
                If Not TypeOf Value Is DataGridViewMaskedTextBoxCell Then
                    ' Refuses any other cell type so that InitializeEditingControl can rely on a
                    ' masked editing control.
                    Throw New InvalidCastException("DataGridViewMaskedTextBoxCellオブジェクトを指定してください。")
                End If
                MyBase.CellTemplate = Value

            End Set
        End Property

    End Class

    ''' <summary>
    ''' Text cell that edits through DataGridViewMaskedTextBoxEditingControl and takes its mask from
    ''' the owning column.
    ''' </summary>
    Public Class DataGridViewMaskedTextBoxCell
        Inherits DataGridViewTextBoxCell

        Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The base call prepares the shared editing control before the mask and text are set on
        ''' it.
        ''' </summary>
        Public Overrides Sub InitializeEditingControl( _
            ByVal rowIndex As Integer, _
            ByVal initialFormattedValue As Object, _
            ByVal dataGridViewCellStyle As DataGridViewCellStyle)

            ' Set the value of the editing control to the current cell value.
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)

            Dim ctl As DataGridViewMaskedTextBoxEditingControl = _
                CType(Me.DataGridView.EditingControl, DataGridViewMaskedTextBoxEditingControl)

            If ctl IsNot Nothing Then
                ' Set the mask based on the Mask property of the associated column.
                Dim column As DataGridViewMaskedTextBoxColumn = _
                    CType(Me.OwningColumn, DataGridViewMaskedTextBoxColumn)
                If Not (column Is Nothing) Then
                    ' The mask is set before the text so the text is interpreted under the
                    ' column's current mask.
                    ctl.Mask = column.Mask
                End If

                ' A null formatted value starts the editor empty.
                ctl.Text = If(initialFormattedValue Is Nothing, "", initialFormattedValue.ToString)
            End If

        End Sub

        ' Override the EditType property to specify the type of the hosted control.
        Public Overrides ReadOnly Property EditType() As Type
            Get
                Return GetType(DataGridViewMaskedTextBoxEditingControl)
            End Get
        End Property

        ' Override the ValueType property to specify the type of the underlying data.
        Public Overrides ReadOnly Property ValueType() As Type
            Get
                ' Object lets the cell hold Date values or strings; OnCellFormatting turns dates
                ' into text for display.
                Return GetType(Object)
            End Get
        End Property

        ' Override the DefaultNewRowValue property to specify the default value of the underlying data.
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return MyBase.DefaultNewRowValue
            End Get
        End Property
    End Class

    ' This control hosts a MaskedTextBox control on the behalf
    ' of the DataGridViewMaskedTextBoxCell type.
    Public Class DataGridViewMaskedTextBoxEditingControl
        Inherits MaskedTextBox
        Implements IDataGridViewEditingControl

        ''' <summary>
        ''' Grid, row and change flag handed over by the DataGridView through the
        ''' IDataGridViewEditingControl properties below.
        ''' </summary>
        Private ownerGridView As DataGridView
        Private rowIndex As Integer
        Private valueChanged As Boolean

        ' Constructor.
        Public Sub New()
            ' The hosted control is not a tab stop of its own.
            Me.TabStop = False
        End Sub

        ' Implementation of the IDataGridViewEditingControl interface.

        ' Retrieves the formatted value of the cell.
        Public Function GetEditingControlFormattedValue( _
            ByVal context As DataGridViewDataErrorContexts) As Object _
            Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            ' Returns the MaskedTextBox Text, which the grid parses back into the cell value.
            Return Me.Text
        End Function

        ' Implements the IDataGridViewEditingControl.EditingControlFormattedValue
        ' property.
        Public Property EditingControlFormattedValue() As Object _
            Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return GetEditingControlFormattedValue(DataGridViewDataErrorContexts.Formatting)
            End Get
            Set(ByVal value As Object)
                Me.Text = CType(value, String)
            End Set
        End Property

        ' Implements the IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        ' method.
        Public Sub ApplyCellStyleToEditingControl( _
            ByVal dataGridViewCellStyle As DataGridViewCellStyle) _
            Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl

            ' Control の ForeColor と BackColor をセルの値と同じにする。
            Me.Font = dataGridViewCellStyle.Font
            Me.ForeColor = dataGridViewCellStyle.ForeColor
            Me.BackColor = dataGridViewCellStyle.BackColor

            ' テキストボックスの表示位置をセルの表示位置と同じにする
            Select Case dataGridViewCellStyle.Alignment
                ' Maps the nine cell alignments onto the three horizontal TextAlign values;
                ' vertical placement is ignored.
                Case DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.TopCenter
                    Me.TextAlign = HorizontalAlignment.Center
                Case DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.TopRight
                    Me.TextAlign = HorizontalAlignment.Right
                Case Else
                    Me.TextAlign = HorizontalAlignment.Left
            End Select

        End Sub

        ' Implements the IDataGridViewEditingControl.EditingControlDataGridView 
        ' property.
        Public Property EditingControlDataGridView() As DataGridView _
            Implements IDataGridViewEditingControl.EditingControlDataGridView
            Get
                Return ownerGridView
            End Get
            Set(ByVal value As DataGridView)
                ownerGridView = value
            End Set
        End Property

        ' Implements the IDataGridViewEditingControl.EditingControlRowIndex 
        ' property.
        Public Property EditingControlRowIndex() As Integer _
            Implements IDataGridViewEditingControl.EditingControlRowIndex
            Get
                Return rowIndex
            End Get
            Set(ByVal value As Integer)
                rowIndex = value
            End Set
        End Property

        ' Implements the IDataGridViewEditingControl.EditingControlValueChanged 
        ' property.
        Public Property EditingControlValueChanged() As Boolean _
            Implements IDataGridViewEditingControl.EditingControlValueChanged
            Get
                Return valueChanged
            End Get
            Set(ByVal value As Boolean)
                valueChanged = value
            End Set
        End Property


        ' Implements the IDataGridViewEditingControl.EditingControlWantsInputKey 
        ' method.
        Public Function EditingControlWantsInputKey( _
            ByVal keyData As Keys, ByVal dataGridViewWantsInputKey As Boolean) _
            As Boolean _
            Implements IDataGridViewEditingControl.EditingControlWantsInputKey

            ' Let the MaskedTextBox handle the keys listed.
            Select Case keyData And Keys.KeyCode
                ' Keeps caret keys, Enter and Tab inside the editor; Up, Down and other keys go to
                ' the grid.
                Case Keys.Left, Keys.Right, _
                    Keys.Home, Keys.End, Keys.Enter, Keys.Tab

                    Return True
                Case Else
                    Return False
            End Select
        End Function

        ' Implements the IDataGridViewEditingControl.EditingPanelCursor property.
        Public ReadOnly Property EditingPanelCursor() As Cursor _
            Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return MyBase.Cursor
            End Get
        End Property

        ' Implements the IDataGridViewEditingControl.PrepareEditingControlForEdit 
        ' method.
        ' 継承元のコントロールにもある
        Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) _
            Implements IDataGridViewEditingControl.PrepareEditingControlForEdit

            ' selectAll is True for BeginEdit(True), as called from OnCellEnter; otherwise the
            ' caret goes to the end of the text.
            If selectAll Then
                Me.SelectAll()
            Else
                Me.SelectionStart = Me.TextLength
            End If

        End Sub

        ' Implements the IDataGridViewEditingControl.RepositionEditingControlOnValueChange 
        ' property.
        Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean _
            Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                ' The editor keeps its position when its value changes.
                Return False
            End Get
        End Property

        ' Method called when the Value property of the editing control changes.
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            ' Notify the DataGridView that the contents of the cell have changed.
            MyBase.OnTextChanged(e)
            ' Marks the value changed and tells the grid the current cell is dirty so the edit is
            ' committed; ownerGridView must already be set by the grid.
            valueChanged = True
            ownerGridView.NotifyCurrentCellDirty(True)
        End Sub

    End Class

    ''' <summary>
    ''' Date column type; OnCellFormatting and the masked-control handlers recognise it by type, and
    ''' its Mask chooses the era or Gregorian display.
    ''' </summary>
    Public Class ucdTextBoxColumn
        Inherits DataGridViewMaskedTextBoxColumn

        Sub New()
            MyBase.New()
        End Sub

    End Class

End Class

End Namespace
