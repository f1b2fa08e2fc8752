' Event handlers for the form. Each passes only what its pvsub_ routine needs: key handlers send
' the key value and Shift state, and print handlers pass sender and e through. print_start shows a
' print dialog set to one of two documents, chosen by comparing _formName with two titles. After
' OK it resets the page and row counters and prints that same document, which raises the matching
' PrintPage handler for each page.
Partial Public Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------
    '   機能：印刷処理
    '   引数：なし
    '   戻値：なし
    '--------------------------------------------------------------------
    Private Sub print_start(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs)

        With New ShogaiHyoka.PrinterSelf01 'プリントダイアログ表示
            If _formName = "調査票詳細" Then
                .Document = prdPrintShosai
            ElseIf _formName = "調査票一覧" Then
                .Document = prdPrintIchiran
            End If
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Both counters are form-level state, so each confirmed job starts again from zero
                ' instead of from where an earlier job stopped.
                pviPage = 0 : pviRow = 0
                ' Mono's preview leaves its own controller on the document, so the printer's is
                ' set back before printing.
                .Document.PrintController = New Printing.StandardPrintController
                ' This repeats the test used when setting .Document, so the document printed is
                ' the one the dialog was set up with.
                If _formName = "調査票詳細" Then
                    prdPrintShosai.Print()
                ElseIf _formName = "調査票一覧" Then
                    prdPrintIchiran.Print()
                End If
            End If
        End With

    End Sub

    Private Sub HyokaOutputf01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call pvsub_Load()
    End Sub

    Private Sub HyokaOutputf01_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Call pvsub_Activated()
    End Sub

    Private Sub HyokaOutputf01_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call pvsub_Shown()
    End Sub
    Private Sub tbaMenu_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaMenu.ButtonClick
        ' The button's zero-based position in the Buttons collection is sent, so reordering the
        ' toolbar changes the index each button sends.
        Call pvsub_ToolMenu(tbaMenu.Buttons.IndexOf(e.Button))
    End Sub

    Private Sub tbaMenu_KeyDown(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbaMenu.KeyDown
        ' Only the key value and Shift state are sent; other modifiers such as Control or Alt are
        ' not passed on.
        Call pvsub_tbaMenu_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub ppdPrintPreview_Load(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles ppdPrintPreview.Load
        Call pvsub_ppdPrintPreview_Load(sender, e)
    End Sub

    Private Sub prdPrintShosai_PrintPage(ByVal sender As Object, _
                                        ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prdPrintShosai.PrintPage

        ' e is passed through as is, so whatever the routine draws or sets on it, such as
        ' HasMorePages, governs this page and whether another follows.
        Call pvsub_prdPrintShosai_PrintPage(sender, e)
    End Sub

    Private Sub prdPrintIchiran_PrintPage(ByVal sender As Object, _
                                    ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prdPrintIchiran.PrintPage
        ' Same pass-through as the detail document, for the list document's pages.
        Call pvsub_prdPrintIchiran_PrintPage(sender, e)
    End Sub

    Private Sub uctChosaNen_KeyDown(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.KeyEventArgs) _
                                            Handles uctChosaNen.KeyDown

        Call pvsub_uctChosaNen_KeyDown(e.KeyValue, e.Shift)

    End Sub


    Private Sub uctKAnjaId_KeyDown(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) _
                                        Handles uctKanjaId.KeyDown

        Call pvsub_uctKanjaId_KeyDown(e.KeyValue, e.Shift)

    End Sub
    Private Sub cmdKanjaIdSel_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) _
                        Handles cmdKanjaIdSel.Click
        ' A click is sent as Enter without Shift, so clicking and pressing Enter share one path.
        Call pvsub_cmdKanjaIdSel_KeyDown(Keys.Enter, False)

    End Sub

    Private Sub cmdKanjaIdSel_KeyDown(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.KeyEventArgs) _
                        Handles cmdKanjaIdSel.KeyDown
        ' The key path is the same routine the Click handler calls with Enter, so a real Enter
        ' keypress and a click both go through it.
        Call pvsub_cmdKanjaIdSel_KeyDown(e.KeyValue, e.Shift)

    End Sub

End Class
