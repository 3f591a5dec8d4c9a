' Collects a numeric user ID, pads it to three digits and passes it to FrmInicio before hiding
' itself. On load it opens the shared Oracle and SQL Server CE connections from Module_Connect if
' they are closed, and shows the assembly version. Typing removes any text containing non-digits.
' Enter in the box, or any key on the focused OK button, submits the ID. Cancel clears the box,
' except when the ID is 999, which closes the Oracle connection and the form.
Imports System.Data.SqlServerCe
Imports Devart.Data.Oracle
Public Class FrmUser

    Private Sub TxtUserID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtUserID.KeyDown
        If TxtUserID.Text <> "" And e.KeyCode = Keys.Enter Then
            IdCompleted()
            BtOK.Enabled = True
            BtOK.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Pads a one- or two-character ID with leading zeros to three characters, so "7" becomes "007"
    ''' and "42" becomes "042". Longer IDs stay unchanged.
    ''' </summary>
    Private Sub IdCompleted()
        If TxtUserID.TextLength = 1 Then
            TxtUserID.Text = "00" + TxtUserID.Text
        ElseIf TxtUserID.TextLength = 2 Then
            TxtUserID.Text = "0" + TxtUserID.Text
        ElseIf TxtUserID.TextLength = 3 Then
            TxtUserID.Text = TxtUserID.Text
        End If
    End Sub
    Private Sub TxtUserID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserID.TextChanged
        If TxtUserID.TextLength > 0 Then
            BtOK.Enabled = True
        End If

        If TxtUserID.Text <> "" Then
            ' Clearing text with anything but digits fires TextChanged again with empty text, which disables
            ' both buttons.
            If TxtUserID.Text Like "*[!0-9]*" Then
                TxtUserID.Text = ""
            End If
            BtCancel.Enabled = True
        ElseIf TxtUserID.Text = "" Then
            BtCancel.Enabled = False
            BtOK.Enabled = False
        End If

    End Sub

    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        ' 999 acts as an exit code: it closes the Oracle connection and the form instead of
        ' clearing the box.
        If TxtUserID.Text = "999" Then
            If OraConn.State = System.Data.ConnectionState.Open Then OraConn.Close()
            Me.Close()
        Else
            TxtUserID.Text = ""
            TxtUserID.Focus()
        End If
    End Sub

    Private Sub BtOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtOK.Click
        If TxtUserID.Text <> "" Then
            IdCompleted()
            ' This runs after IdCompleted, so FrmInicio receives the padded ID.
            FrmInicio.LblUserID.Text = TxtUserID.Text
            FrmInicio.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub BtOK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtOK.KeyDown
        ' Any key on the focused button submits the text, padded as Enter in the box pads it.
        If TxtUserID.Text <> "" Then
            IdCompleted()
            FrmInicio.LblUserID.Text = TxtUserID.Text
            FrmInicio.Show()
            Me.Hide()
        End If
    End Sub
    ' Open the connection 
    Private Sub FrmUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Module_Connect.OraConn.State = ConnectionState.Closed Then
                Module_Connect.OraConn.Open()
                LblLastUp.Text = "Conexión:" & Module_Connect.OraConn.State.ToString
            End If
            If Module_Connect.SqlConn.State = ConnectionState.Closed Then Module_Connect.SqlConn.Open()

        Catch ex As Exception
            ' Both opens share one Try, so if the Oracle open throws, the SQL CE connection is not
            ' attempted.
            MsgBox("Iniciando conexión: " & ex.Message.ToString)
        End Try

        Try
            Dim Version As String = Me.GetType().Assembly.GetName().Version.ToString()
            LblVer.Text = "BeltaLor " & Version
        Catch ex As Exception
        End Try
    End Sub
End Class
