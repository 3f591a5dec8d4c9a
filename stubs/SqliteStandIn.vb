' Shared SQLite plumbing of the stand-ins for Devart.Data.Oracle and System.Data.SqlServerCe
' (not the real libraries): statements run on a SQLite file through Mono.Data.Sqlite.
' A reader is handed out over rows already read into a DataTable, so that no open reader keeps
' a SQLite statement, and with it a lock, alive.
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports Mono.Data.Sqlite

Namespace SqliteStandIn

    Public MustInherit Class StandInConnection
        Protected Friend Lite As SqliteConnection
        Private ReadOnly settings As New DbConnectionStringBuilder()

        Protected Sub New(ByVal connectionString As String)
            settings.ConnectionString = connectionString
        End Sub

        Protected Function Setting(ByVal key As String) As String
            Return If(settings.ContainsKey(key), CStr(settings(key)), "")
        End Function

        Public ReadOnly Property State As ConnectionState
            Get
                If Lite Is Nothing Then Return ConnectionState.Closed
                Return Lite.State
            End Get
        End Property

        ''' <summary>Opens SQLite on database; a missing file fails as an unreachable server would.</summary>
        Protected Sub OpenLite(ByVal database As String, ByVal attachAs As String)
            database = database.Replace("\", "/")
            If Not File.Exists(database) Then Throw New IOException("No se encuentra la base de datos: " & database)
            ' Mono.Data.Sqlite sets the journal mode on Open (Delete unless told): WAL keeps the
            ' handheld's and the server's connections on the one file from blocking each other.
            Lite = New SqliteConnection("Journal Mode=WAL;Data Source=" & If(attachAs = "", database, ":memory:"))
            Lite.Open()
            Using pragma As New SqliteCommand("PRAGMA busy_timeout = 10000", Lite)
                pragma.ExecuteNonQuery()
            End Using
            If attachAs <> "" Then
                Using attach As New SqliteCommand("ATTACH DATABASE :file AS " & attachAs, Lite)
                    attach.Parameters.AddWithValue("file", database)
                    attach.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Lite IsNot Nothing Then Lite.Close()
            Lite = Nothing
        End Sub
    End Class

    Public Class StandInParameter
        Friend Name As String
        Public Property Value As Object
    End Class

    Public Class StandInParameterCollection
        Friend ReadOnly Items As New List(Of StandInParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As StandInParameter
            Dim p As New StandInParameter With {.Name = name, .Value = value}
            Items.Add(p)
            Return p
        End Function
    End Class

    Public MustInherit Class StandInCommand
        Private ReadOnly sql As String
        Private ReadOnly connection As StandInConnection
        Protected ReadOnly Bound As StandInParameterCollection

        Protected Sub New(ByVal sql As String, ByVal connection As StandInConnection, ByVal parameters As StandInParameterCollection)
            Me.sql = Translate(sql)
            Me.connection = connection
            Bound = parameters
        End Sub

        Protected Overridable Function Translate(ByVal sql As String) As String
            Return sql
        End Function

        ''' <summary>Runs the statement and returns the rows it gives (none for INSERT, UPDATE, DELETE).</summary>
        Friend Function Run(ByVal table As DataTable) As Integer
            If connection Is Nothing OrElse connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("La conexión no está abierta")
            End If
            Using cmd As New SqliteCommand(sql, connection.Lite)
                For Each p In Bound.Items
                    cmd.Parameters.AddWithValue(p.Name, If(p.Value, DBNull.Value))
                Next
                ' Values keep the type each row stores (a NUMBER column holds 1 and 0.8 alike).
                Using reader = cmd.ExecuteReader()
                    For i = 0 To reader.FieldCount - 1
                        table.Columns.Add(If(table.Columns.Contains(reader.GetName(i)), "", reader.GetName(i)), GetType(Object))
                    Next
                    Dim values(reader.FieldCount - 1) As Object
                    While reader.Read()
                        reader.GetValues(values)
                        table.Rows.Add(values)
                    End While
                    Return table.Rows.Count
                End Using
            End Using
        End Function
    End Class

    Public MustInherit Class StandInReader
        Private ReadOnly rows As DataTable
        Private current As Integer = -1

        Protected Sub New(ByVal command As StandInCommand)
            rows = New DataTable()
            rows.Locale = CultureInfo.InvariantCulture
            command.Run(rows)
        End Sub

        Public Function Read() As Boolean
            current += 1
            Return current < rows.Rows.Count
        End Function

        Public Function GetValue(ByVal i As Integer) As Object
            Return rows.Rows(current)(i)
        End Function

        ''' <summary>The text of any value, numbers included, as the code reads NUMBER columns.</summary>
        Public Function GetString(ByVal i As Integer) As String
            Return Convert.ToString(GetValue(i), CultureInfo.InvariantCulture)
        End Function

        Public Function IsDBNull(ByVal i As Integer) As Boolean
            Return Convert.IsDBNull(GetValue(i))
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return rows.Rows(current)(name)
            End Get
        End Property

        Public Sub Close()
            current = rows.Rows.Count
        End Sub
    End Class

End Namespace
