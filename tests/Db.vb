''' <summary>
''' The handheld's folder and its database for the tests: /Application/Casio/INV.sdf made anew from
''' the stand-in server's schema and the local one, read and written here with the sqlite3 tool.
''' </summary>
Public Module Db
    Public Const Casio As String = "/Application/Casio/"
    Private ReadOnly Root As String = FindRoot()
    Private made As Boolean

    Private Function FindRoot() As String
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dir, "run.sh"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return dir
    End Function

    ''' <summary>Makes the database once per run, then empties the tables the test names.</summary>
    Public Sub Fresh(ParamArray tables() As String)
        If Not made Then
            For Each folder In {"Data", "BackUp", "Pedido", "PaiSeries", "Revision/Reportes"}
                Directory.CreateDirectory(Casio & folder)
            Next
            For Each f In {"INV.sdf", "INV.sdf-wal", "INV.sdf-shm"}
                File.Delete(Casio & f)
            Next
            Exec(File.ReadAllText(Path.Combine(Root, "stubs/server-schema.sql")) & File.ReadAllText(Path.Combine(Root, "src/local-schema.sql")))
            File.Copy(Path.Combine(Root, "stubs/conn.ini"), Casio & "conn.ini", True)
            File.WriteAllText(Casio & "PDT.txt", "07" & vbLf)
            made = True
        End If
        For Each table In tables
            Exec("DELETE FROM " & table)
        Next
    End Sub

    ''' <summary>Runs SQL and gives what sqlite3 prints, one line a row, columns split by "|".</summary>
    Public Function Exec(ByVal sql As String) As String
        Dim info As New ProcessStartInfo("sqlite3", Casio & "INV.sdf") With {
            .RedirectStandardInput = True, .RedirectStandardOutput = True, .UseShellExecute = False}
        Using p = Process.Start(info)
            p.StandardInput.WriteLine(".timeout 10000")
            p.StandardInput.WriteLine(sql)
            p.StandardInput.Close()
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function
End Module
