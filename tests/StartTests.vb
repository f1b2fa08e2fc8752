''' <summary>
''' Checks that the start routine refuses to run, showing exactly one missing-database message, when
''' Mdb/Data.Mdb is absent, and succeeds once it exists.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartNeedsTheDatabaseFile()
        TestEnv.NewWorkFolder(False)
        Using d As New Dialogs()
            Assert.False(ShogaiHyoka.My.MyProject.Forms.shogaiHyokaf01.pufnc_Start())
            Assert.Equal({"データベースファイルがありません"}, d.Messages)
        End Using
        ' A new folder with the database also moves the current directory there, so the same form
        ' now finds the file.
        TestEnv.NewWorkFolder(True)
        Assert.True(ShogaiHyoka.My.MyProject.Forms.shogaiHyokaf01.pufnc_Start())
    End Sub

End Class
