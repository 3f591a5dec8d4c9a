' Takes an order number, looks up its customer name in Oracle, and then sends the user to the
' package screen or the query screen. Pressing Enter in the order box runs the lookup, which turns
' on the query and next buttons. Emptying the box turns them off again. The connection, command
' and reader are shared objects kept outside this class; the lookup opens the connection only when
' it is closed and leaves it open.
Imports Devart.Data.Oracle

Public Class FrmListPedido

    Private Sub FrmListPedido_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    End Sub

    Private Sub FrmListPedido_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' This form is hidden, not closed, so the typed order number is still there when the form is
    ''' shown again.
    ''' </summary>
    Private Sub Button_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back.Click
        FrmInicio.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Gives the order number to the package form, empties that form's package box and puts focus
    ''' on it, then hides this form.
    ''' </summary>
    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        If TxtPedido.Text <> "" Then
            FrmListBulto.Show()
            FrmListBulto.LblPedido.Text = TxtPedido.Text
            FrmListBulto.TxtBulto.Text = ""
            FrmListBulto.TxtBulto.Focus()
            Me.Hide()
        Else
            MsgBox("Debe ingresar el numero de pedido primero", vbExclamation)
            TxtPedido.Focus()
        End If
    End Sub

    ''' <summary>
    ''' KeyDown fires before the text changes, so Backspace on "1" only deletes the character; it
    ''' returns to the start form only when the box is already empty.
    ''' </summary>
    Private Sub TxtPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPedido.KeyDown

        If e.KeyData = Keys.Enter And TxtPedido.Text <> "" Then
            BuscarInfo()

        ElseIf e.KeyData = Keys.Back And TxtPedido.Text = "" Then
            FrmInicio.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the order for company '90' and joins the customer table to get the name, passing
    ''' the order number as the :pedido parameter.
    ''' </summary>
    Private Sub BuscarInfo()
        Try
            Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then OraConn.Open()

            Dim Flag As Boolean = False
            OraCmd = New OracleCommand("Select a.no_factu, b.nombre " & _
            "FROM comp01.arfafec a, comp01.arccmc b " & _
            "WHERE a.no_cia = '90' AND a.no_factu = :pedido " & _
            "AND b.no_cia = a.no_cia " & _
            "AND b.no_cliente = a.no_cliente", OraConn)
            OraCmd.Parameters.AddWithValue("pedido", TxtPedido.Text)


            OraReader = OraCmd.ExecuteReader()
            Do While OraReader.Read()
                ' A stored "123   " trims to "123" and matches a typed "123". If several rows
                ' match, the last name read is the one shown.
                If Trim(OraReader.GetString(0)) = TxtPedido.Text Then ' Search
                    Flag = True
                    LblCusto.Text = Trim(OraReader.GetString(1))
                End If
            Loop
            OraReader.Close()

            ' The buttons below are turned on whether or not a customer was found.
            If Flag = False Then
                LblCusto.ForeColor = Color.Red
                LblCusto.Text = "NO HAY CLIENTE ASOCIADO"
            Else
                LblCusto.ForeColor = Color.Black
            End If


            Cursor.Current = Cursors.Default
            BT_Consultar.Enabled = True
            Button_Next.Enabled = True
            Button_Next.Focus()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            If OraReader IsNot Nothing Then OraReader.Close()
            MsgBox("Busqueda Info:" & ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Any key pressed while this button has focus acts like clicking it.
    ''' </summary>
    Private Sub Button_Next_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button_Next.KeyDown
        If TxtPedido.Text <> "" Then
            FrmListBulto.Show()
            FrmListBulto.LblPedido.Text = TxtPedido.Text
            FrmListBulto.TxtBulto.Text = ""
            FrmListBulto.TxtBulto.Focus()
            Me.Hide()
        Else
            MsgBox("Debe ingresar el numero de pedido primero", vbExclamation)
            TxtPedido.Focus()
        End If
    End Sub

    Private Sub Iniciar()

    End Sub

    ''' <summary>
    ''' Only the order label on the query form is set here.
    ''' </summary>
    Private Sub BT_Consultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Consultar.Click
        If TxtPedido.Text <> "" Then
            FrmListConsultas.LblPedido.Text = TxtPedido.Text
            FrmListConsultas.Show()
            Me.Hide()
        Else
            MsgBox("Debe ingresar el numero de pedido primero", vbExclamation)
            TxtPedido.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears the customer name and turns off both buttons until the next lookup.
    ''' </summary>
    Private Sub TxtPedido_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPedido.TextChanged
        If TxtPedido.Text = "" Then
            LblCusto.Text = ""
            BT_Consultar.Enabled = False
            Button_Next.Enabled = False
        End If

    End Sub

End Class
