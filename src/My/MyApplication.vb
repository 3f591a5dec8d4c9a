Namespace My
    ' The program starts on the login screen; closing it (ID 999) ends the program.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BeltaLor.FrmUser
        End Sub
    End Class
End Namespace
