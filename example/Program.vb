''' <summary>
''' Runs SQL statements on an existing SQLite file while the update dialog shows their progress.
''' </summary>
Module Program

    Sub Main(args As String())
        If args.Length < 2 Then
            Console.WriteLine("Usage: AssetLibraryExample.exe <database file> <statement> [<statement>...]")
            Return
        End If

        Dim db As New SQLiteEngine(New FileInfo(args(0)))
        ' OpenDB fails on a missing file rather than creating an empty database, so a mistyped
        ' path stops here.
        If Not db.OpenDB() Then
            Console.WriteLine("Cannot open " & args(0) & ": no such database file.")
            Return
        End If

        Dim dialog As New frmAssetLibraryUpdate()
        dialog.Show()
        Dim statements = args.Skip(1).ToArray()
        For i = 0 To statements.Length - 1
            Dim statement = statements(i)
            frmAssetLibraryUpdate.Info = statement
            ' Progress is the share of statements already started, using integer division: with 4
            ' statements it shows 0, 25, 50 and 75, and never 100.
            frmAssetLibraryUpdate.ProgressValue = i * 100 \ statements.Length
            ' Pumps the message loop for about a second so the dialog repaints and a Cancel click
            ' can register; a click ends the wait early.
            Dim until = Date.Now.AddSeconds(1)
            While Date.Now < until AndAlso Not frmAssetLibraryUpdate.CancelClicked
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            If frmAssetLibraryUpdate.CancelClicked Then
                Console.WriteLine("Cancelled.")
                Exit For
            End If

            ' Only statements that start with SELECT, in any case and after leading spaces, are
            ' read as a table; everything else goes to SqlExecute and its result is printed.
            If statement.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then
                Dim table = db.ReadTable(statement)
                If table IsNot Nothing Then
                    For Each row As DataRow In table.Rows
                        Console.WriteLine(String.Join(vbTab, row.ItemArray))
                    Next
                End If
            Else
                Console.WriteLine(statement & vbTab & db.SqlExecute(statement, db.Connection))
            End If
        Next
        dialog.Close()
        db.CloseDB()
    End Sub

End Module
