''' <summary>
''' Checks SQLiteEngine against a new file in its own random temp folder, so test runs share no
''' data. One test opens an empty file, creates and fills a table, and expects SqlExecute to return
''' False on a missing table. It then reads the rows back in order and expects Connection to be
''' Nothing after CloseDB. The other test expects OpenDB to fail on a path with no file and to leave
''' no file behind.
''' </summary>
Public Class SQLiteEngineTests

    Private Shared Function TempFile() As FileInfo
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        Return New FileInfo(Path.Combine(folder.FullName, "library.db"))
    End Function

    <Fact>
    Public Sub OpensWritesReadsAndCloses()
        Dim file = TempFile()
        IO.File.WriteAllBytes(file.FullName, New Byte() {})
        Dim db As New SQLiteEngine(file)

        Assert.True(db.OpenDB())
        Assert.True(db.SqlExecute("CREATE TABLE Assets (Name TEXT, Level INTEGER)", db.Connection))
        Assert.True(db.SqlExecute("INSERT INTO Assets VALUES ('Truss', 1), ('Spot', 2)", db.Connection))
        Assert.False(db.SqlExecute("DELETE FROM Missing", db.Connection))
        Dim table = db.ReadTable("SELECT Name, Level FROM Assets ORDER BY Level")
        Assert.Equal(2, table.Rows.Count)
        Assert.Equal("Truss", table.Rows(0)("Name"))
        Assert.Equal("Spot", table.Rows(1)("Name"))

        db.CloseDB()
        Assert.Null(db.Connection)
    End Sub

    <Fact>
    Public Sub OpenOnMissingFileFailsWithoutCreatingIt()
        Dim file = TempFile()
        Assert.False(New SQLiteEngine(file).OpenDB())
        Assert.False(IO.File.Exists(file.FullName))
    End Sub

End Class
