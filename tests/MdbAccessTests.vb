''' <summary>
''' Checks MdbAccess against the work folder's database: a failed open, a row written and read back
''' through parameterised commands, and a statement on a missing table. The connection comes back
''' through pufnc_DBOpen's first argument and goes into each command NewCommand builds, and each
''' test that opens it closes it with pusub_DBClose.
''' </summary>
Public Class MdbAccessTests

    Private ReadOnly _mdb As New ShogaiHyoka.MdbAccess

    ' The program's own System.Data.OleDb types (the Jet stand-in) share their names with the
    ' framework's, so they are made and called late-bound here.
    Private Const TypeVarChar As Integer = 200, TypeDate As Integer = 7, TypeBoolean As Integer = 11, TypeInteger As Integer = 3

    Private Function NewCommand(ByVal cn As Object, ByVal sql As String) As Object
        Dim cmd As Object = GetType(ShogaiHyoka.MdbAccess).Assembly.CreateInstance("System.Data.OleDb.OleDbCommand")
        cmd.Connection = cn
        cmd.CommandText = sql
        Return cmd
    End Function

    <Fact>
    Public Sub OpenFailsWhenTheFileIsMissing()
        TestEnv.NewWorkFolder(False)
        Dim cn As Object = Nothing
        Using d As New Dialogs()
            Assert.False(_mdb.pufnc_DBOpen(cn, "..\Mdb\Data.Mdb"))
            Assert.Single(d.Messages)
        End Using
        ' The failed open leaves no database file behind.
        Assert.False(File.Exists(Path.Combine("..", "Mdb", "Data.Mdb")))
    End Sub

    <Fact>
    Public Sub RowWrittenIsReadBackWithItsTypes()
        TestEnv.NewWorkFolder(True)
        Dim cn As Object = Nothing
        Assert.True(_mdb.pufnc_DBOpen(cn, "..\Mdb\Data.Mdb"))
        Dim cmd As Object = NewCommand(cn, "INSERT INTO tm_KanjaInfo (kanja_id, kanja_nm, birth_ymd, end_kbn, end_age) VALUES (@id, @nm, @birth, @end, @age)")
        cmd.Parameters.Add("@id", TypeVarChar, 6).Value = "a00001"
        cmd.Parameters.Add("@nm", TypeVarChar).Value = "山田太郎"
        cmd.Parameters.Add("@birth", TypeDate).Value = #1/2/1940#
        cmd.Parameters.Add("@end", TypeBoolean).Value = True
        ' The age goes in as text and comes back as the number 70.
        cmd.Parameters.Add("@age", TypeInteger).Value = "70"
        Dim count As Integer
        Assert.True(_mdb.pufnc_ExecuteNonQuery(cmd, "登録", count))
        Assert.Equal(1, count)

        cmd.Parameters.Clear()
        cmd.CommandText = "SELECT * FROM tm_KanjaInfo WHERE kanja_id = @id"
        ' Upper-case A finds the row stored with a lower-case a, so the ID match ignores case.
        cmd.Parameters.Add("@id", TypeVarChar, 6).Value = "A00001"
        Dim rd As Object = Nothing
        Assert.True(_mdb.pufnc_ExecuteReader(cmd, "参照", rd))
        Assert.True(rd.Read())
        Assert.Equal("山田太郎", rd("kanja_nm"))
        Assert.Equal(#1/2/1940#, rd("birth_ymd"))
        Assert.True(rd("end_kbn") = True)
        Assert.Equal(70, CInt(rd("end_age")))
        rd.Close()
        _mdb.pusub_DBClose(cn)
    End Sub

    <Fact>
    Public Sub FaultyStatementTakesTheOleDbExceptionPath()
        TestEnv.NewWorkFolder(True)
        Dim cn As Object = Nothing
        Assert.True(_mdb.pufnc_DBOpen(cn, "..\Mdb\Data.Mdb"))
        Dim cmd As Object = NewCommand(cn, "DELETE FROM tm_Nothing")
        Using d As New Dialogs()
            ' The single message shown names the missing table.
            Assert.False(_mdb.pufnc_ExecuteNonQuery(cmd, "削除", 0))
            Assert.Contains("tm_Nothing", Assert.Single(d.Messages))
        End Using
        _mdb.pusub_DBClose(cn)
    End Sub

End Class
