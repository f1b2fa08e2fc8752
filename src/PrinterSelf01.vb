' Printer selection dialog that edits the PrinterSettings of an assigned PrintDocument in place.
' On load it bounds the copies box and fills a combo box with the installed printers, preselecting
' the one the document already names. Picking a printer writes its name straight back to the
' settings. The properties button copies the current DEVMODE into unmanaged buffers, opens the
' printer and shows the driver dialog through DocumentProperties, applying the result only on OK.
' Print stores copies and collation and closes with DialogResult.OK, Cancel closes with Cancel,
' and Document must be set before the form loads.
Imports System.Runtime.InteropServices


Public Class PrinterSelf01
    '定数定義
    Private Const DM_OUT_BUFFER As Integer = 2

    ''' <summary>
    ''' Mode flags for DocumentProperties; DM_PROMPT and DM_IN_PROMPT share the value 4, and only
    ''' DM_IN_PROMPT and DM_IN_BUFFER are combined in the call.
    ''' </summary>
    Private Const DM_PROMPT As Integer = 4          'ダイアログボックスの表示
    Private Const DM_IN_PROMPT As Integer = 4       'ダイアログボックスの表示
    Private Const DM_IN_BUFFER As Integer = 8       'DocumentPropertiesの動作

    Private pvoComInp As ComInputHandler = New ComInputHandler
    ''' <summary>
    ''' Set to 0 in pvsub_Load and to 1 on the first activation.
    ''' </summary>
    Private pvyFirstSw As Byte      ' 初回起動フラグ

    ' ALT+ENTER連打対策用フラグ
    Private pvbEnterKey As Boolean = False

    '-------------------------------------------------------------------------------
    '   変数宣言
    '-------------------------------------------------------------------------------
    Private pvoPrintDoc As Printing.PrintDocument = Nothing

    ''' <summary>
    ''' Must be assigned before the form loads, since pvsub_Load and every button read its
    ''' PrinterSettings.
    ''' </summary>
    Public Property Document() As Printing.PrintDocument
        Get
            Return (pvoPrintDoc)
        End Get
        Set(ByVal value As Printing.PrintDocument)
            pvoPrintDoc = value
        End Set
    End Property
    ''' <summary>
    ''' Reads through pvoPrintDoc, so it throws NullReferenceException while Document is unset.
    ''' </summary>
    Public ReadOnly Property PrinterSettings() As Printing.PrinterSettings
        Get
            Return pvoPrintDoc.PrinterSettings
        End Get
    End Property

    'プリンタのハンドルを取得
    Private Declare Unicode Function OpenPrinter Lib _
                    "winspool.drv" Alias "OpenPrinterW" (
                    ByVal pPrinterName As String, _
                    ByRef phPrinter As IntPtr, _
                    ByVal pDefault As IntPtr _
                    ) As Boolean

    'OpenPrinter関数の戻りを待って、該当プリンタのハンドルを閉じている
    Private Declare Unicode Function ClosePrinter Lib "winspool.Drv" ( _
                            ByVal hPrinter As IntPtr _
                            ) As Boolean

    'プリンター情報を取得
    Private Declare Unicode Function DocumentProperties Lib "winspool.Drv" Alias "DocumentPropertiesW" _
                    (ByVal hWnd As IntPtr, _
                     ByVal hPrinter As IntPtr, _
                     <MarshalAs(UnmanagedType.LPTStr)> ByVal pDeviceName As String, _
                     ByVal pDevModeOutput As IntPtr, _
                     ByVal pDevModeInput As IntPtr, _
                     ByVal fMode As Int32 _
                     ) As Int32

    'グローバルメモリの操作
    Private Declare Function GlobalLock Lib "kernel32" (ByVal hMem As IntPtr) As IntPtr
    Private Declare Function GlobalUnlock Lib "kernel32" (ByVal hMem As IntPtr) As Boolean
    Private Declare Function GlobalFree Lib "kernel32" (ByVal hMem As IntPtr) As IntPtr
    Private Declare Function GlobalSize Lib "kernel32" (ByVal hMem As IntPtr) As IntPtr
    '-------------------------------------------------------------------------------
    '   関数定義
    '-------------------------------------------------------------------------------

    '===============================================================================
    '   機能︰開始処理(Function)
    '   返値︰True
    '   機能︰各種初期処理を行う
    '===============================================================================
    Public Function pufnc_Start() As Boolean
        '-- 初期処理 --

        Return (True)
    End Function

    '===============================================================================
    '   機能︰終了処理(Sub)
    '   返値︰なし
    '   機能︰終了処理を行う
    '===============================================================================
    Public Sub pusub_End()
        '-- 終了処理 --

    End Sub

    ''' <summary>
    ''' The form and control handlers only forward to the matching pvsub_ methods.
    ''' </summary>
    Private Sub PrinterSelf01_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        pvsub_Load()

    End Sub

    Private Sub PrinterSelf01_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        pvsub_Activated()

    End Sub

    Private Sub PrinterSelf01_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        pvsub_Shown()
    End Sub

    Private Sub cmbPrinterSel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPrinterSel.SelectedIndexChanged
        pvsub_cmbPrinterSel_SelectedIndexChanged(sender, e)

    End Sub
    Private Sub cmdPrinterSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrinterSet.Click
        pvsub_cmdPrinterSet_Click(sender, e)

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        pvsub_cmdPrint_Click(sender, e)

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        pvsub_cmdCancel_Click(sender, e)

    End Sub

    Private Sub pvsub_Load()
        pvyFirstSw = 0
        pvoComInp.pusub_FormInit(Me)
        Me.Text = "印刷"

        cmbPrinterSel.TabStop = True
        cmdPrinterSet.TabStop = True
        cmdPrint.TabStop = True
        cmdCancel.TabStop = True

        '最大最小値設定

        nmdBusu.Minimum = 1
        ' 印刷可能な最大数チェック
        If pvoPrintDoc.PrinterSettings.MaximumCopies > 1 Then
            nmdBusu.Maximum = pvoPrintDoc.PrinterSettings.MaximumCopies
        Else
            nmdBusu.Maximum = 1000
        End If

        ' Set after Minimum and Maximum so the value 1 always lies within the range.
        nmdBusu.Value = 1

        Dim pyLoop As Integer

        ' プリンターアイテム設定
        cmbPrinterSel.Items.Clear()
        ' Setting SelectedIndex on a match raises SelectedIndexChanged, which writes the same name
        ' back; if no installed printer matches, nothing is selected and PrinterName stays as it
        ' was.
        For pyLoop = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            cmbPrinterSel.Items.Add(System.Drawing.Printing.PrinterSettings.InstalledPrinters(pyLoop))

            ' プリンター取込み
            If pvoPrintDoc.PrinterSettings.PrinterName = System.Drawing.Printing.PrinterSettings.InstalledPrinters(pyLoop) Then
                cmbPrinterSel.SelectedIndex = pyLoop
            End If
        Next

    End Sub

    ''' <summary>
    ''' Only the first activation changes the flag; later ones leave it at 1.
    ''' </summary>
    Private Sub pvsub_Activated()
        '   初回起動時のみ
        If pvyFirstSw = 0 Then
            pvyFirstSw = 1  '２回目起動フラグ

        End If

    End Sub

    Private Sub pvsub_Shown()

    End Sub

    Private Sub pvsub_cmbPrinterSel_SelectedIndexChanged(ByVal poSender As System.Object, ByVal poE As System.EventArgs)
        ' Applied immediately, so the change stays in the document even if the dialog is then
        ' cancelled.
        pvoPrintDoc.PrinterSettings.PrinterName = Me.cmbPrinterSel.Text
    End Sub

    Private Sub pvsub_cmdPrinterSet_Click(ByVal poSender As System.Object, ByVal poE As System.EventArgs)
        '   [機能] プリンタのプロパティを設定する。
        '   [引数] ByVal poSender       ：呼び出し元
        'ByVal poE            ：イベント変数
        '   [戻値] なし
        '   [機能]
        '           ・指定したプリンタのプロパティを設定する。

        Dim phDevMode As IntPtr = IntPtr.Zero       ' デバイスモード構造体の現在値を格納するバッファへのポインタを格納するポインタ
        Dim phDevModeNew As IntPtr = IntPtr.Zero    ' デバイスモード構造体にダイアログボックスで得られた値を書き戻すメモリバッファへのポインタを格納するポインタ
        Dim phPrinter As IntPtr = IntPtr.Zero       ' 関連付けれたプリンタのハンドル
        Dim phHdevmode As IntPtr = IntPtr.Zero      ' 印刷設定から取得したデバイスモードのハンドル

        Try
            Const DM_OUT_BUFFER As Integer = 2

            Dim pyPrinterName As String

            pyPrinterName = pvoPrintDoc.PrinterSettings.PrinterName

            ' デバイスモードのサイズのメモリブロックを用意する。
            phHdevmode = pvoPrintDoc.PrinterSettings.GetHdevmode()
            ' GlobalSize gives the full size of the global DEVMODE block, including any
            ' driver-specific bytes after the public fields, and both working buffers get that
            ' size.
            Dim piSize As Integer = GlobalSize(phHdevmode).ToInt32()
            phDevMode = Marshal.AllocHGlobal(piSize)
            phDevModeNew = Marshal.AllocHGlobal(piSize)

            ' 現在のデバイスモードを複写する。
            Dim pbDevMode(piSize - 1) As Byte
            ' The global block is locked only long enough to copy it into a managed array, then
            ' the bytes are placed in the input buffer.
            Marshal.Copy(GlobalLock(phHdevmode), pbDevMode, 0, piSize)
            GlobalUnlock(phHdevmode)
            Marshal.Copy(pbDevMode, 0, phDevMode, piSize)

            ' プリンタへのハンドルを取得する。
            If OpenPrinter(pyPrinterName, phPrinter, IntPtr.Zero) = False Then
                ' Leaving here still runs Finally, which frees the buffers and the global handle
                ' and calls ClosePrinter with a zero handle.
                Return
            End If

            'プリンタのプロパティを取得
            Dim piRet As Integer
            ' The flags add to 8 + 4 + 2 = 14: read the current values from phDevMode, show the
            ' driver dialog parented to this form, and write the edited values to phDevModeNew.
            piRet = DocumentProperties(Me.Handle, phPrinter, pyPrinterName, phDevModeNew, phDevMode, DM_IN_BUFFER + DM_IN_PROMPT + DM_OUT_BUFFER)

            ' OKが押されたとき、デバイスモードを書き戻す。
            If piRet = 1 Then
                ' Takes effect at once, like a printer change, so a later Cancel does not undo it.
                pvoPrintDoc.PrinterSettings.SetHdevmode(phDevModeNew)
            End If

        Finally
            Marshal.FreeHGlobal(phDevMode)
            Marshal.FreeHGlobal(phDevModeNew)
            ClosePrinter(phPrinter)
            ' GetHdevmode hands back a global handle the caller must release with GlobalFree.
            If phHdevmode <> IntPtr.Zero Then
                GlobalFree(phHdevmode)
            End If
        End Try

    End Sub
    '   [機能] 印刷を開始する。
    '   [引数] ByVal poSender       ：呼び出し元
    '          ByVal poE            ：イベント変数
    '   [戻値] なし
    '   [機能]
    '           ・印刷部数と部単位印刷を設定し、画面を閉じる。
    Private Sub pvsub_cmdPrint_Click(ByVal poSender As System.Object, ByVal poE As System.EventArgs)
        ' The numeric box is bounded by nmdBusu.Maximum, and the decimal value is narrowed to
        ' Short for Copies.
        pvoPrintDoc.PrinterSettings.Copies = Convert.ToInt16(nmdBusu.Value)
        pvoPrintDoc.PrinterSettings.Collate = chkButani.Checked
        ' Setting DialogResult lets a caller that used ShowDialog see OK; Close then ends the
        ' dialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub pvsub_cmdCancel_Click(ByVal poSender As System.Object, ByVal poE As System.EventArgs)
        ' Only the result differs from Print; printer name and DEVMODE changes made earlier remain
        ' in the document.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
