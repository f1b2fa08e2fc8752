' Declares part of the HyokaInputf01 form: its controls, the fixed menu, keyword and message
' codes, helper objects and per-form state, plus construction and disposal. Helper objects and
' state fields get their values from initializers before the constructor body runs
' InitializeComponent. Dispose frees the components container and then always hands off to the
' base form. Option Strict Off lets implicit narrowing conversions and late binding compile in
' this file.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HyokaInputf01
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being WithEvents, any handler tied to one of these fields by a Handles clause is detached
    ''' from the old control and attached to the new one whenever the field is assigned.
    ''' </summary>
    Friend WithEvents lblQ130 As System.Windows.Forms.Label
    Friend WithEvents lblQ110 As System.Windows.Forms.Label
    Friend WithEvents lblQ080 As System.Windows.Forms.Label
    Friend WithEvents lblQ090 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents StandardHighLabel1 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents StandardLabel1 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpHyojunG As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents uctShogaimei As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents uctByomei As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ucnEdaNo As ShogaiHyoka.UserCtrl.NumericTextBox
    Friend WithEvents cmdQ010 As System.Windows.Forms.Button
    Friend WithEvents cmdQ020 As System.Windows.Forms.Button
    Friend WithEvents cmdQ030 As System.Windows.Forms.Button
    Friend WithEvents cmdQ040 As System.Windows.Forms.Button
    Friend WithEvents cmdQ050 As System.Windows.Forms.Button
    Friend WithEvents cmdQ051 As System.Windows.Forms.Button
    Friend WithEvents cmdQ060 As System.Windows.Forms.Button
    Friend WithEvents cmdQ121 As System.Windows.Forms.Button
    Friend WithEvents cmdQ120 As System.Windows.Forms.Button
    Friend WithEvents cmdQ110 As System.Windows.Forms.Button
    Friend WithEvents cmdQ100 As System.Windows.Forms.Button
    Friend WithEvents cmdQ090 As System.Windows.Forms.Button
    Friend WithEvents cmdQ080 As System.Windows.Forms.Button
    Friend WithEvents cmdQ070 As System.Windows.Forms.Button
    Friend WithEvents cmdQ130 As System.Windows.Forms.Button
    Friend WithEvents tlpCmdQ As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' These two buttons share their suffixes with PVI_MENU_SEL and PVI_MENU_SP3 below.
    ''' </summary>
    Friend WithEvents tbaMenuSel As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuSp3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents cmdKanjaStart As System.Windows.Forms.Button
    Friend WithEvents cmdQNext As System.Windows.Forms.Button
    Friend WithEvents lblBiIdo As System.Windows.Forms.Label
    Friend WithEvents cmdFaiIdo As System.Windows.Forms.Button
    Friend WithEvents cmdSdlIdo As System.Windows.Forms.Button
    Friend WithEvents lblKanjaStart As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

#Region " ÅüÇm_óìÇcêÈåæÅüfë§ "

    '================================================================================
    '   Çm_óìÇcêÈåæ
    '================================================================================

    ' **************************************************
    '  ÇôÇåàíËÉÇÅ[Éhï\é¶
    ' **************************************************

    ' *********************************
    '  ÇtÇôÇ…ç⁄ÇπÇÈÉÅÉjÉÖÅ[
    ' *********************************

    ' ÇtÇôÇÃÉÅÉjÉÖÅ[äÑë
    Private Const PVI_MENU_END As Integer = 0
    ''' <summary>
    ''' With PVI_MENU_END the indices run 0 to 9 with no gaps or repeats, so each one is a distinct
    ''' position; SP1, SP2 and SP3 sit at 1, 5 and 7, between the groups.
    ''' </summary>
    Private Const PVI_MENU_SP1 As Integer = 1
    Private Const PVI_MENU_ADD As Integer = 2
    Private Const PVI_MENU_UPD As Integer = 3
    Private Const PVI_MENU_DEL As Integer = 4
    Private Const PVI_MENU_SP2 As Integer = 5
    Private Const PVI_MENU_SEL As Integer = 6
    Private Const PVI_MENU_SP3 As Integer = 7
    Private Const PVI_MENU_CLR As Integer = 8
    Private Const PVI_MENU_EXE As Integer = 9

    ' ÇtÇôÇÃÉÅÉjÉÖÅ[è¨ÉLÅ[ÉèÅ[Éh
    Private Const PVS_MENU_ADD As String = "ADD"
    ''' <summary>
    ''' Short uppercase keywords, one each for ADD, UPD, DEL and SEL; END, CLR and EXE have no
    ''' keyword here.
    ''' </summary>
    Private Const PVS_MENU_UPD As String = "UPD"
    Private Const PVS_MENU_DEL As String = "DEL"
    Private Const PVS_MENU_SEL As String = "SEL"

    ' *********************************
    '  ÉÅÉbÉZÅ[ÉWî‘çÜäÑë
    ' *********************************

    ' ÇgÇwÉÅÉbÉZÅ[ÉWÉ{Éåãóê

    Private Const PVI_EERR As Integer = 1
    ''' <summary>
    ''' The four message kinds are 1 to 4, so a value of 0 matches none of them.
    ''' </summary>
    Private Const PVI_WERR As Integer = 2
    Private Const PVI_IERR As Integer = 3    ' àÍî
    Private Const PVI_QUEST As Integer = 4   '  ñ‚Ç¢çáÇÌÇπ

    ''' <summary>
    ''' The three codes pair by name with lblBiIdo, cmdFaiIdo and cmdSdlIdo.
    ''' </summary>
    Private Const BiStandardKind As String = "BI"
    Private Const PVS_FAI As String = "FAI"
    Private Const PVS_SDL As String = "SDL"

    ' ********************************************
    '   ÇpÇqÇhéË
    ' ********************************************

    ' ComProcMdb
    Private pvoComProc As New ComProcMdb
    ' ComInputHandler
    Private pvoComInp As New ComInputHandler
    ' ExceptionFormatter
    Private _exceptionFormatter As New ExceptionFormatter
    ' MdbAccess
    Private _database As New MdbAccess

    ' *********************************
    '   SYSTEM
    ' *********************************

    Private pvyFirstSw As Byte 'èââÒãNìÆÉtÉâÉOÅiÉtÉHÅ[ÉÄÉâÉCÉìÅ{èââÒï\é¶å„ÇOÇ∆ÇµèàóùÇçsÇÈÅj
    ''' <summary>
    ''' No initializer is given for pvyFirstSw, so it starts at 0 as a Byte does by default; this
    ''' flag starts False.
    ''' </summary>
    Private pvbEnterKey As Boolean = False  'àÍï∂éöì¸óÕå„ÇuÅïÉ{É^ÉìÅñÇ©Ç∑Ç‡ÇÃ
    Private pvsShoriMode As String = ""  '   ------------         Å°ADD Å°BROWSE/UPD/DEL
    ''' <summary>
    ''' A DateTime field with no initializer starts at DateTime.MinValue, not at today's date.
    ''' </summary>
    Private pvoChosaYmd As DateTime '  åüç∏ì˙
    Private pviChosaNen As Integer  '   ------------         Å°ï∂éöÇD
    ''' <summary>
    ''' Unlike pvsShoriMode and pvsJiShori, this has no initializer and starts as Nothing; VB's =
    ''' treats Nothing and "" as equal, but calling a String member on it would throw.
    ''' </summary>
    Private pvsKanjaId As String    ' åüç∏éÅÉRÅ[Éh
    Private pviEdaNo As Integer     ' åüç∏é`î‘çÜ
    Private pvsJiShori As String = ""    ' é©ìÆèàóùÅiÉRÉRÇÊÇËÅ®BI FAI SDLÅj

    ''' <summary>
    ''' Starts as the same text as the name of the cmdQ010 field.
    ''' </summary>
    Private pvsQNext As String = "cmdQ010"
#End Region

    ''' <summary>
    ''' VB runs the field initializers above, such as New ComProcMdb, before this body, so they
    ''' already exist when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components may be Nothing, and it is freed only when disposing is True, not on the
            ' finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally, so the base form is still disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
