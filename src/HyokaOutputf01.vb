' Windows Forms designer half of a search-and-print form. It declares the toolbar buttons, search
' boxes, selection buttons, navigator and print objects, plus a grid whose columns are a check
' box, key fields, then BI (two scores plus total), FAI (five plus total) and SDL (five plus
' total). It also holds the constants and state fields the form keeps between events. The
' constructor must run InitializeComponent before any control field is touched, and Dispose
' releases the designer's component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new object to a
    ''' field moves its handlers to that object. Each field stays Nothing until InitializeComponent
    ''' assigns it.
    ''' </summary>
    Friend WithEvents mglMenu As ImageList
    Friend WithEvents tbaMenu As ToolBar
    Friend WithEvents tbaMenuEnd As ToolBarButton
    Friend WithEvents tbaMenuClr As ToolBarButton
    Friend WithEvents tbaMenuPrint1 As ToolBarButton
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents uctKanjaKana As UserCtrl.RestrictedTextBox
    Friend WithEvents uctKanjaNm As UserCtrl.RestrictedTextBox
    Friend WithEvents cmdSelStart As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents DetailGrid As UserCtrl.UnionHeaderGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents uctChosaNen As UserCtrl.RestrictedTextBox
    Friend WithEvents tbaMenuPrint2 As ToolBarButton
    Friend WithEvents tbaMenuCsv As ToolBarButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents bnaMeisai As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents tbaMenuSort As ToolBarButton
    Friend WithEvents ppdPrintPreview As PrintPreviewDialog
    ''' <summary>
    ''' Two separate PrintDocument objects are kept, so each report has its own PrintPage handling
    ''' and page state.
    ''' </summary>
    Friend WithEvents prdPrintShosai As System.Drawing.Printing.PrintDocument
    Friend WithEvents prdPrintIchiran As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdAllOff As Button
    Friend WithEvents cmdAllOn As Button
    Friend WithEvents cmdBiSel As Button
    Friend WithEvents cmdFaiSel As Button
    Friend WithEvents cmdSdlSel As Button
    Friend WithEvents uctKanjaId As UserCtrl.RestrictedTextBox
    Friend WithEvents cmdKanjaIdSel As Button
    Friend WithEvents Label2 As Label
    ''' <summary>
    ''' Grid columns are declared in display order: the check column first, then key columns, then
    ''' each group's scores ending in its total.
    ''' </summary>
    Friend WithEvents SelectColumn As DataGridViewCheckBoxColumn
    Friend WithEvents chosa_nen As DataGridViewTextBoxColumn
    Friend WithEvents kanja_id As DataGridViewTextBoxColumn
    Friend WithEvents BranchNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents tanja_nm As DataGridViewTextBoxColumn
    Friend WithEvents BiColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents BiColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents BiTotalColumn As DataGridViewTextBoxColumn
    Friend WithEvents FaiColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents FaiColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents FaiColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents FaiColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents FaiColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents FaiTotalColumn As DataGridViewTextBoxColumn
    Friend WithEvents SdlColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents SdlColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents SdlColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents SdlColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents SdlColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents SdlTotalColumn As DataGridViewTextBoxColumn

    '****************************************************************************************
    '   定数宣言
    '****************************************************************************************
    'メニューボタン
    Private Const PVI_MENU_END As Integer = 0
    ''' <summary>
    ''' Menu codes run 0 through 5 with no gaps, so a new code needs the next unused value to stay
    ''' distinct.
    ''' </summary>
    Private Const PVI_MENU_CLR As Integer = 1
    Private Const PVI_MENU_SORT As Integer = 2
    Private Const PVI_MENU_PRN1 As Integer = 3
    Private Const PVI_MENU_PRN2 As Integer = 4
    Private Const PVI_MENU_CSV As Integer = 5

    'エラー区分
    Private Const PVI_EERR As Integer = 1
    ''' <summary>
    ''' Error kinds are 1, 2 and 3; a field holding one of them reads 0 until it is set.
    ''' </summary>
    Private Const PVI_WERR As Integer = 2
    Private Const PVI_IERR As Integer = 3

    'キー
    Private Enum KeysW
        ''' <summary>
        ''' Enter keeps the value of Keys.Enter, so a KeysW value cast from a key code compares
        ''' equal to it.
        ''' </summary>
        Enter = Keys.Enter
    End Enum

    'ファンクションキーの処理内容
    Private Enum KeyReturn
        JGoBack = 1     'Shift+Tab
        JGoNext = 2     'Tab
    End Enum

    'MDBファイル名
    Private Const PVS_MDB_FILE_NM As String = "..\Mdb\Data.Mdb"

    '更新ボタン押下情報
    Private Const PVS_MENU_ADD As String = "ADD"    '1.追加

    ''' <summary>
    ''' Modes are plain strings, so a mismatch in case or spacing matches none of these codes.
    ''' </summary>
    Private Const PVS_MENU_UPD As String = "UPD"    '2.更新

    Private Const PVS_MENU_DEL As String = "DEL"    '3.削除

    Private Const PVS_MENU_SEL As String = "SEL"    '選択時

    'データ区分

    Private Const PVS_BI As String = "BI"
    ''' <summary>
    ''' Data-kind codes are compared as strings and kept in pvsDataKbn, which starts as Nothing
    ''' until one is assigned.
    ''' </summary>
    Private Const PVS_FAI As String = "FAI"
    Private Const PVS_SDL As String = "SDL"

    '****************************************************************************************
    '   変数宣言
    '****************************************************************************************
    '入力クラス

    Private _inputController As New ComInputHandler

    '編集対象DB（このフォームで更新するDB）
    Private pvoComProc As New ComProcMdb
    ''' <summary>
    ''' Every form instance creates its own helper objects here, at field initialisation, before the
    ''' constructor body runs.
    ''' </summary>
    Private pvoComEx As New ExceptionFormatter
    '編集対象DB（実績Frm,評価Frm）
    Private pvoComMdb As New MdbAccess

    '初回起動判定スイッチ

    Private pvyFirstSw As Byte

    '画面表示データ格納オブジェクト

    Private pvoDataTable As New DataTable

    '画面表示データバインドオブジェクト

    Private pvoBindingSource As New BindingSource

    '状態スウィッチ

    Private pviJyotaiSw As Integer

    '処理モード

    Private pvsShoriMode As String = ""

    '表示初期用
    Private pviChosaNen As Integer
    ''' <summary>
    ''' An unset Date field holds Date.MinValue, not Nothing, so a test for "no date yet" must
    ''' compare against that value.
    ''' </summary>
    Private pvoChosaYmd As Date
    ''' <summary>
    ''' Unlike pvsShoriMode, this string starts as Nothing. VB's = treats it as "", but member calls
    ''' such as Length would throw.
    ''' </summary>
    Private pvsKanjaId As String
    Private pviEdaNo As Integer

    '次処理

    Private pvsJiShori As String = ""

    'データ区分
    Private pvsDataKbn As String
    '印刷ページ、行
    Private pviPage As Integer
    ''' <summary>
    ''' pviSelRow and these counters start at 0. Row 0 is also a valid grid index, so 0 alone cannot
    ''' mean "no row selected".
    ''' </summary>
    Private pviRow As Integer
    'プリンタ帳票名
    Private _formName As String
    '印刷ファイル名
    Private pvsFileNm As String
    '選択行
    Private pviSelRow As Integer

    ''' <summary>
    ''' InitializeComponent has to come first, because every control field is Nothing until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is disposed only on an explicit Dispose (disposing True), never from the
            ' finalizer, and only when the designer created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes sure the base form still releases its window handle even if disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
