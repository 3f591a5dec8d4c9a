' Stand-in for SQL Server Compact, the handheld's local database engine (not the real library):
' the database named by the connection string's Data Source is a SQLite file ("\" turned into "/").
Imports SqliteStandIn

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Inherits StandInConnection

        Public Sub New(ByVal connectionString As String)
            MyBase.New(connectionString)
        End Sub

        Public Sub Open()
            OpenLite(Setting("Data Source"), "")
        End Sub
    End Class

    Public Class SqlCeCommand
        Inherits StandInCommand

        Public Sub New(ByVal sql As String, ByVal connection As SqlCeConnection)
            MyBase.New(sql, connection, New StandInParameterCollection())
        End Sub

        Public ReadOnly Property Parameters As StandInParameterCollection
            Get
                Return Bound
            End Get
        End Property

        Public Function ExecuteReader() As SqlCeDataReader
            Return New SqlCeDataReader(Me)
        End Function
    End Class

    Public Class SqlCeDataReader
        Inherits StandInReader

        Friend Sub New(ByVal command As SqlCeCommand)
            MyBase.New(command)
        End Sub
    End Class

    Public Class SqlCeDataAdapter
        Private ReadOnly command As SqlCeCommand

        Public Sub New(ByVal command As SqlCeCommand)
            Me.command = command
        End Sub

        ''' <summary>Runs the command, whatever its kind, and adds the rows it gives to table.</summary>
        Public Function Fill(ByVal table As DataTable) As Integer
            Return command.Run(table)
        End Function
    End Class

    ''' <summary>The code builds one beside each adapter and calls nothing on it.</summary>
    Public Class SqlCeCommandBuilder
        Public Sub New(ByVal adapter As SqlCeDataAdapter)
        End Sub
    End Class

End Namespace
