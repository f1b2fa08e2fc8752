''' <summary>
''' Opens the registration screen from the main menu, ends it with 終了, then ends the menu; only one
''' end question is recorded, so the menu's own end asks nothing.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub MenuOpensPatientRegistrationAndEnds()
        TestEnv.NewWorkFolder(True)
        Dim menu As New ShogaiHyoka.shogaiHyokaf01
        Dim opened As Boolean
        Using d As New Dialogs(DialogResult.Yes)
            d.OnForm = Sub(f)
                           If f Is menu Then
                               menu.cmdKanjaHoshu.PerformClick()
                               menu.cmdEnd.PerformClick()
                           ElseIf TypeOf f Is ShogaiHyoka.KanjaHoshuf01 Then
                               ' Set only if the menu actually opened the registration screen.
                               opened = True
                               Dialogs.ClickToolButton(CType(f, ShogaiHyoka.KanjaHoshuf01).tbaMenu, 0)
                           End If
                       End Sub
            menu.ShowDialog()
            Assert.Equal({"処理を終了します。よろしいですか？"}, d.Messages)
        End Using
        Assert.True(opened)
    End Sub

End Class
