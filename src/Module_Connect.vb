' Holds the Oracle and SQL Server CE connections shared across forms, along with command, reader
' and adapter variables. The Oracle connection string is the first line of conn.ini, read when the
' module initializes. The local database is INV.sdf. The connections are created here but opened
' by the forms.
Imports System.IO
Imports Devart.Data.Oracle
Imports System.Data.SqlServerCe

Module Module_Connect
    Public ConnectFile As StreamReader = New System.IO.StreamReader("\Application\Casio\conn.ini")
    ''' <summary>
    ''' Field initializers run in order, so the file is opened before this read, and the string is
    ''' read before the OracleConnection is built.
    ''' </summary>
    Public ConnectionString As String = ConnectFile.ReadLine
    Public OraConn As New OracleConnection(ConnectionString)
    Public SqlConn As New SqlCeConnection("Data Source=\Application\Casio\INV.sdf")
    Public OraCmd As OracleCommand
    Public OraCmd2 As OracleCommand
    Public OraReader As OracleDataReader
    Public OraAdapter As OracleDataAdapter
    Public InvReader As SqlCeDataReader
    Public RevReader As SqlCeDataReader
    Public ListReader As SqlCeDataReader
    Public InvAdap As SqlCeDataAdapter
    Public RevAdap As SqlCeDataAdapter
    Public ListAdap As SqlCeDataAdapter
    Public SqlCmd As SqlCeCommand
    Public RSqlCmd As SqlCeCommand
    Public USqlCmd As SqlCeCommand
    Public LSqlCmd As SqlCeCommand


    Public Function CountCharacter(ByVal value As String, ByVal ch As Char) _
            As Integer
        ' Counts occurrences of ch, so "a,b,c" with "," gives 2.
        Dim cnt As Integer = 0

        For Each c As Char In value
            If c = ch Then cnt += 1
        Next

        Return cnt
    End Function


End Module
