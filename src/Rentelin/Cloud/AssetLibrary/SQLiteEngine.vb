' Wraps one SQLite database file. The constructor stores the file, OpenDB opens the public
' Connection field, ReadTable queries through that field, and CloseDB releases it. ReadTable
' therefore relies on OpenDB having succeeded first. SqlExecute uses the connection passed to it,
' not the field.
Imports System.Data.SQLite
Imports System.IO

Namespace Rentelin.Cloud.AssetLibrary
''' <summary>
''' A wrapper for the SQLite-dll, so that you can use a database like in the RDBMS-era :-)
''' </summary>
''' <remarks></remarks>
Public Class SQLiteEngine

    Dim _FileInfo As FileInfo
    Public Connection As SQLiteConnection


    Public Sub New(_File As FileInfo)

        _FileInfo = _File

    End Sub

    ''' <summary>
    ''' Returns False without connecting when the file is missing, so no new database file is
    ''' created here. A failure to open shows a message box and also returns False.
    ''' </summary>
    Public Function OpenDB() As Boolean

        Try
            If _FileInfo.Exists Then

                Try
                    Connection = New SQLiteConnection

                    Connection.ConnectionString = "Data Source=" & _FileInfo.FullName
                    Connection.Open()

                    Return True
                Catch
                    MsgBox("Error open local database")
                    Return False
                End Try
            Else
                Return False
            End If
        Catch
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Does nothing when no connection is held. Setting Connection to Nothing makes a second call
    ''' skip this block.
    ''' </summary>
    Public Sub CloseDB()

        If Not Connection Is Nothing Then
            Connection.Close()
            Connection.Dispose()
            Connection = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If

    End Sub

    ''' <summary>
    ''' Fills a new DataTable from the query. On any error, including a missing connection, it shows
    ''' the message and returns Nothing, so callers must check the result.
    ''' </summary>
    Public Function ReadTable(sql As String) As DataTable

        Try
            Dim cmd As New SQLiteCommand(sql, Connection)
            Dim da As New SQLiteDataAdapter(cmd)
            Dim dt As New DataTable

            da.Fill(dt)
            da.Dispose()
            cmd.Dispose()

            Return dt
        Catch ex As Exception
            MsgBox("Can't read Table: " & ex.Message)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' The parameter shadows the Connection field. Returns False on any error, and Finally disposes
    ''' the command either way.
    ''' </summary>
    Public Function SqlExecute(sql As String, Connection As SQLiteConnection) As Boolean
        Dim cmd As SQLiteCommand = Nothing

        Try
            cmd = New SQLiteCommand(sql, Connection)
            cmd.ExecuteNonQuery()
            Return True
        Catch
            Return False
        Finally
            If cmd IsNot Nothing Then
                cmd.Dispose()
                cmd = Nothing
            End If
        End Try

    End Function


End Class
End Namespace
