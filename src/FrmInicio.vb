' Main menu form: on load it shows a device label from a text file and today's date, then reads a
' switch value from an Oracle table into sVer. Each button opens another form and hides this one,
' and some buttons pass along the user and device labels. BT_Lista_Click uses sVer to decide
' whether the packing list opens.
Imports Devart.Data.Oracle
Imports System
Imports System.Data
Imports System.IO
Imports System.Text
Public Class FrmInicio
    ''' <summary>
    ''' Holds the last Estado value read by buscarVersion; it stays empty if the query fails or
    ''' returns no rows.
    ''' </summary>
    Dim sVer As String
    Private Sub BT_Inv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Inv.Click
        FrmInvMenu.Show()
        ' Labels are copied after Show, so the menu's first Load runs before these values arrive.
        FrmInvMenu.LblUserID.Text = LblUserID.Text
        FrmInvMenu.LblPDT.Text = LblPDT.Text
        Me.Hide()
    End Sub

    Private Sub BT_Rev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Rev.Click
        FrmRvMain.Show()
        Me.Hide()
    End Sub

    Private Sub BT_Lista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Lista.Click

        ' Both branches open the packing list the same way; any sVer other than empty, 0 or 1
        ' leaves this menu showing and nothing opens. Text that is not a number is not compared
        ' as one.
        If sVer = "" OrElse IsNumeric(sVer) AndAlso sVer = 0 Then
            FrmListPedido.Show()
            FrmListPedido.LblUserID.Text = LblUserID.Text
            FrmListPedido.TxtPedido.Text = ""
            FrmListPedido.TxtPedido.Focus()
            Me.Hide()
        ElseIf IsNumeric(sVer) AndAlso sVer = 1 Then
            FrmListPedido.Show()
            FrmListPedido.LblUserID.Text = LblUserID.Text
            FrmListPedido.TxtPedido.Text = ""
            FrmListPedido.TxtPedido.Focus()
            Me.Hide()
        End If

    End Sub

    Private Sub FrmInicio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objReader As StreamReader
        Try
            ' Only the first line is read; a missing file or failed read puts "Error" in the label
            ' and loading continues.
            objReader = New StreamReader("\Application\Casio\PDT.txt")
            LblPDT.Text = objReader.ReadLine()
            objReader.Close()
        Catch ex As Exception
            LblPDT.Text = "Error"
        End Try

        LblFecha.Text = System.DateTime.Now.ToShortDateString

        ' Runs after the labels are filled, so a query failure message still leaves them shown.
        buscarVersion()

    End Sub
    'Buscar el valor de la versión
    Private Sub buscarVersion()
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Opens the shared connection only when it is closed and does not close it afterwards.
            If OraConn.State = ConnectionState.Closed Then OraConn.Open()
            OraCmd = New OracleCommand("Select Estado From COMP01.VERSIONSWITCH", OraConn)
            OraReader = OraCmd.ExecuteReader
            Do While OraReader.Read
                ' Each row overwrites sVer, so with several rows the last one read wins.
                sVer = Trim(OraReader.GetString(0))
            Loop
            OraReader.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            If OraReader IsNot Nothing Then OraReader.Close()
            MsgBox("Busqueda Info:" & ex.Message.ToString)
        End Try
    End Sub


    Private Sub BtChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtChange.Click
        ' Clears the user ID before showing the login form, so it starts blank.
        FrmUser.TxtUserID.Text = ""
        FrmUser.Show()
        Me.Hide()

    End Sub
End Class
