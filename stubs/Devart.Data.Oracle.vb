' Stand-in for Devart's provider for Oracle and the Oracle server behind it (not the real library):
' the server is a SQLite file, named by the connection string's Data Source and attached under its
' User Id, so that COMP01.X, Comp01.x and unqualified names all find its tables.
' The SQL is run as given, with one translation: a UNION branch that holds "AND rownum = '1'"
' loses that condition and is wrapped as SELECT * FROM (branch LIMIT 1), which keeps its first row.
Imports System.Text.RegularExpressions
Imports SqliteStandIn

Namespace Devart.Data.Oracle

    Public Enum OracleDbType
        [Char]
    End Enum

    Public Class OracleConnection
        Inherits StandInConnection

        Public Sub New(ByVal connectionString As String)
            MyBase.New(connectionString)
        End Sub

        Public Sub Open()
            OpenLite(Setting("Data Source"), Setting("User Id"))
        End Sub
    End Class

    Public Class OracleParameterCollection
        Inherits StandInParameterCollection

        Public Function Add(ByVal name As String, ByVal type As OracleDbType) As StandInParameter
            Return AddWithValue(name, Nothing)
        End Function
    End Class

    Public Class OracleCommand
        Inherits StandInCommand
        Private Shared ReadOnly RowNum As New Regex("\s+AND\s+rownum\s*=\s*'1'", RegexOptions.IgnoreCase)

        Public Sub New(ByVal sql As String, ByVal connection As OracleConnection)
            MyBase.New(sql, connection, New OracleParameterCollection())
        End Sub

        Public ReadOnly Property Parameters As OracleParameterCollection
            Get
                Return CType(Bound, OracleParameterCollection)
            End Get
        End Property

        Protected Overrides Function Translate(ByVal sql As String) As String
            Dim branches = Regex.Split(sql, "\s+union\s+", RegexOptions.IgnoreCase)
            For i = 0 To branches.Length - 1
                If RowNum.IsMatch(branches(i)) Then
                    branches(i) = "SELECT * FROM (" & RowNum.Replace(branches(i), "") & " LIMIT 1)"
                End If
            Next
            Return String.Join(" UNION ", branches)
        End Function

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(Me)
        End Function
    End Class

    Public Class OracleDataReader
        Inherits StandInReader

        Friend Sub New(ByVal command As OracleCommand)
            MyBase.New(command)
        End Sub
    End Class

    Public Class OracleDataAdapter
        Public Property SelectCommand As OracleCommand

        Public Sub New(ByVal sql As String, ByVal connection As OracleConnection)
            SelectCommand = New OracleCommand(sql, connection)
        End Sub

        Public Sub New(ByVal command As OracleCommand)
            SelectCommand = command
        End Sub

        ''' <summary>Runs the command, whatever its kind, and adds the rows it gives to table.</summary>
        Public Function Fill(ByVal table As DataTable) As Integer
            Return SelectCommand.Run(table)
        End Function
    End Class

    ''' <summary>The code builds one beside each adapter and calls nothing on it.</summary>
    Public Class OracleCommandBuilder
        Public Sub New(ByVal adapter As OracleDataAdapter)
        End Sub
    End Class

End Namespace
