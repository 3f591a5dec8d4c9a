' Lets the user pick or type a storage location within one inventory (strID), creates it in the
' Oracle table INVUBICA when missing, then hands it to the capture form or the consult form. Datos
' runs on load and on each activation, clearing ubicaID and reloading the grid through Listar.
' BtIng either goes straight to Entrar or goes through verificar, which calls CrearUbi for a new
' name or asks before entering an existing one. Every database step uses the shared OraConn,
' OraCmd, OraReader and OraAdapter, opening the connection first when it is closed.
Imports Devart.Data.Oracle
Imports System.Data.SqlServerCe
Imports System.ComponentModel
Imports System.Globalization

Public Class FrmInvUbi

    ''' <summary>
    ''' Inventory ID set by the calling form; queries send Nothing as an empty string.
    ''' </summary>
    Public strID As String
    ''' <summary>
    ''' Upper-cased, trimmed location name, or the name picked in the grid; it is the key verificar
    ''' and Entrar search by.
    ''' </summary>
    Public ubica As String
    Dim quest As Integer
    ''' <summary>
    ''' Row ID of the chosen location; 0 (Nothing) means no location is chosen.
    ''' </summary>
    Dim ubicaID As Integer

    ''' <summary>
    ''' Goes back to the menu without clearing the text box or ubicaID.
    ''' </summary>
    Private Sub BtBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBack.Click
        FrmInvMenu.Show()
        Me.Hide()
    End Sub

    Private Sub BtIng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtIng.Click

        ' ubicaID is an Integer, so this tests for nonzero. A grid pick sets it and ubica; typed
        ' text, or a picked name edited since, goes through verificar first.
        If ubicaID <> Nothing And txtUbica.Text = ubica Then
            Entrar()
        Else
            verificar()
        End If

    End Sub

    ''' <summary>
    ''' BtCons is enabled only by verifyDatos, when INVDATA already has rows for this location.
    ''' </summary>
    Private Sub BtCons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCons.Click
        'Cargar FrmInvCons
        FrmInvCons.LblUbi.Text = txtUbica.Text
        FrmInvCons.strINVID = strID
        FrmInvCons.strUBICAID = ubicaID.ToString
        FrmInvCons.Show()
        ' Emptying the box fires txtUbica_TextChanged, which disables both buttons and calls Datos
        ' before this form hides.
        txtUbica.Text = ""
        'cerrar esta forma
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Activated also fires when the form is shown again after FrmInvCapt or FrmInvCons, so the
    ''' grid picks up locations added there.
    ''' </summary>
    Private Sub FrmInvUbi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Datos()
    End Sub
    Private Sub FrmInvUbi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Datos()
    End Sub
    ''' <summary>
    ''' Clearing ubicaID here means BtIng cannot reuse a grid pick from an earlier visit.
    ''' </summary>
    Public Sub Datos()
        ubicaID = Nothing
        DataGrid1.DataSource = BS1
        Listar()
    End Sub

    Private Sub verificar()
        Try
            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If
            '------------------------------------VERIFICAR INV EXISTE
            ubica = UCase(Trim(txtUbica.Text))
            ' Writing the normalized name back keeps BtIng's text-to-ubica comparison true for
            ' this name.
            txtUbica.Text = ubica
            Dim ya As Boolean = False

            OraCmd = New OracleCommand("Select UBICA, INVID, ID From Comp01.INVUBICA Where Ubica = :ubica and INVID = :invid", OraConn)
            OraCmd.Parameters.AddWithValue("ubica", ubica)
            OraCmd.Parameters.AddWithValue("invid", If(strID, ""))
            OraReader = OraCmd.ExecuteReader
            Dim str1 As String
            Dim inv As String
            ' Rows are compared again after trimming; when several match, the last row's ID is
            ' kept, and a non-numeric ID throws into the catch below.
            While OraReader.Read = True
                str1 = Trim(OraReader.GetString(0))
                inv = Trim(CStr(OraReader.GetValue(1)))
                If ubica = str1 And strID = inv Then
                    ya = True
                    ubicaID = Trim(CStr(OraReader.GetValue(2)))
                End If
            End While
            OraReader.Close()
            ' Not found leads to CrearUbi, which inserts the row and enters it. Found asks first:
            ' Yes enters and No selects the text for editing.
            If ya = False Then
                'crear la ubicacion
                CrearUbi()
            ElseIf ya = True Then
                quest = MsgBox("Esta ubicacion " & txtUbica.Text & " ya existe, ¿Desea ingresar?", MsgBoxStyle.YesNo)
                If quest = MsgBoxResult.Yes Then
                    Entrar()
                ElseIf quest = MsgBoxResult.No Then
                    txtUbica.SelectAll()
                    txtUbica.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox("Verificar:" & ex.Message.ToString)
        End Try

    End Sub

    Private Sub CrearUbi()
        Try
            Cursor.Current = Cursors.WaitCursor
            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If
            ' ID and MODIFICADO are not supplied, so their values come from the database; Entrar
            ' reads the new ID back by name afterwards.
            OraCmd2 = New OracleCommand("Insert Into COMP01.INVUBICA (Ubica, INVID, INVNAME, USERID, PDT) values (:ubica, :invid, :invname, :userid, :pdt)", OraConn)
            OraCmd2.Parameters.AddWithValue("ubica", ubica)
            OraCmd2.Parameters.AddWithValue("invid", If(strID, ""))
            OraCmd2.Parameters.AddWithValue("invname", LblInv.Text)
            OraCmd2.Parameters.AddWithValue("userid", LblUserID.Text)
            OraCmd2.Parameters.AddWithValue("pdt", LblPDT.Text)
            OraAdapter = New OracleDataAdapter(OraCmd2)
            Dim cbDevart As New OracleCommandBuilder(OraAdapter)
            Dim dt2 As New DataTable
            dt2.Locale = CultureInfo.InvariantCulture
            ' Fill runs the INSERT text as its command, so the row is written and dt2 stays empty.
            OraAdapter.Fill(dt2)
            Cursor.Current = Cursors.Default
            'Actualizar
            DataGrid1.DataSource = BS1
            Listar()
            Entrar()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("CrearUbi:" & ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When the query returns no row, ubicaID keeps its prior value, and that value is what
    ''' FrmInvCapt receives. A failed query is shown and opens nothing.
    ''' </summary>
    Private Sub Entrar()
        Try
            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If
            '------------------------------------VERIFICAR INV EXISTE
            OraCmd = New OracleCommand("Select UBICA, INVID, ID From Comp01.INVUBICA Where Ubica = :ubica and INVID = :invid", OraConn)
            OraCmd.Parameters.AddWithValue("ubica", ubica)
            OraCmd.Parameters.AddWithValue("invid", If(strID, ""))
            OraReader = OraCmd.ExecuteReader
            Dim str1 As String
            Dim inv As String
            While OraReader.Read = True
                str1 = Trim(OraReader.GetString(0))
                inv = Trim(CStr(OraReader.GetValue(1)))
                If ubica = str1 And strID = inv Then
                    ubicaID = Trim(CStr(OraReader.GetValue(2)))
                End If
            End While
            OraReader.Close()
        Catch ex As Exception
            MsgBox("Entrar:" & ex.Message.ToString)
            Exit Sub
        End Try

        ' The target form's fields are set before Show so they are in place when it opens.
        FrmInvCapt.LblUbi.Text = txtUbica.Text
        FrmInvCapt.strINVID = strID
        FrmInvCapt.strUBICAID = ubicaID.ToString
        FrmInvCapt.Show()
        FrmInvCapt.TxtCod.Text = ""
        FrmInvCapt.TxtCod.Focus()

        ' Clearing the box fires TextChanged, which also reloads the grid through Datos.
        txtUbica.Text = ""
        ubicaID = Nothing
        Me.Hide()
    End Sub

    Private Sub Listar()
        Try
            Cursor.Current = Cursors.WaitCursor
            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If
            ' Lists this inventory's locations, most recently modified first.
            OraAdapter = New OracleDataAdapter("Select UBICA, MODIFICADO, ID From Comp01.INVUBICA where INVID = :invid Order By MODIFICADO DESC", OraConn)
            OraAdapter.SelectCommand.Parameters.AddWithValue("invid", If(strID, ""))
            Dim cbListado As New OracleCommandBuilder(OraAdapter)
            Dim dt As New DataTable
            dt.Locale = CultureInfo.InvariantCulture
            OraAdapter.Fill(dt)
            ' Columns are made read-only so the grid cannot edit the listed rows.
            dt.Columns.Item(0).ReadOnly = True
            dt.Columns.Item(1).ReadOnly = True
            dt.Columns.Item(2).ReadOnly = True
            ' Styles are cleared first because Listar runs on every Datos and each call adds a new
            ' style.
            DataGrid1.TableStyles.Clear()
            BS1.DataSource = dt
            Dim ts1 As New DataGridTableStyle
            ts1.MappingName = dt.TableName
            Dim dcModificado As DataColumn
            Dim dcId As DataColumn
            Dim dcUbica As DataColumn
            dcUbica = dt.Columns.Item(0)
            dcModificado = dt.Columns.Item(1)
            dcId = dt.Columns.Item(2)

            Dim tcId As New DataGridTextBoxColumn
            Dim tcUbica As New DataGridTextBoxColumn
            Dim tcModificado As New DataGridTextBoxColumn
            tcId.Width = 20
            tcId.MappingName = dcId.ColumnName
            tcId.HeaderText = dcId.ColumnName
            tcUbica.Width = 140
            tcUbica.MappingName = dcUbica.ColumnName
            tcUbica.HeaderText = dcUbica.ColumnName
            tcModificado.Width = 140
            tcModificado.MappingName = dcModificado.ColumnName
            tcModificado.HeaderText = dcModificado.ColumnName
            ' Display order matches the query's column order, so DataGrid1_MouseUp's indexes 0 and
            ' 2 read the name and the ID.
            ts1.GridColumnStyles.Add(tcUbica)
            ts1.GridColumnStyles.Add(tcModificado)
            ts1.GridColumnStyles.Add(tcId)
            DataGrid1.TableStyles.Add(ts1)
            DataGrid1.Enabled = True
            Dim hay As Integer
            hay = 0
            ' A second count query disables the grid when the inventory has no locations, so an
            ' empty grid cannot be tapped.
            OraCmd = New OracleCommand("Select Count(*) from COMP01.INVUBICA where INVID = :invid", OraConn)
            OraCmd.Parameters.AddWithValue("invid", If(strID, ""))
            OraReader = OraCmd.ExecuteReader
            While OraReader.Read = True
                hay = OraReader.GetValue(0)
            End While
            OraReader.Close()
            If hay = 0 Then
                DataGrid1.Enabled = False
            End If


            Cursor.Current = Cursors.Default
        Catch ex As System.Data.RowNotInTableException
            Cursor.Current = Cursors.Default
            ' The "no data" message is shown only for this exception type; other failures show the
            ' Listar error.
            MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("Listar:" & ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Any non-empty text enables BtIng but leaves BtCons as it is; only a grid pick sets BtCons,
    ''' through verifyDatos.
    ''' </summary>
    Private Sub txtUbica_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUbica.TextChanged
        If txtUbica.Text <> "" Then
            BtIng.Enabled = True
        ElseIf txtUbica.Text = "" Then
            BtIng.Enabled = False
            BtCons.Enabled = False
            Datos()

        End If
    End Sub

    Private Sub DataGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp
        Dim num As Long
        Dim valor As String = ""
        Try
            ' Example: tapping a row showing A1 with ID 15 sets ubica to "A1" and ubicaID to 15,
            ' and the box shows "A1".
            num = DataGrid1.CurrentRowIndex
            valor = Trim(DataGrid1.Item(num, 0))
            ' Entrar looks the picked location up by this name.
            ubica = valor
            ' The ID cell text is converted to Integer; non-numeric text lands in the catch below.
            ubicaID = Trim(DataGrid1.Item(num, 2))
            txtUbica.Text = valor
            ' When strID is Nothing, it compares equal to an empty string in Visual Basic, so
            ' verifyDatos is skipped.
            If valor <> "" And strID <> "" Then
                BtIng.Enabled = True
                'verificar si hay datos
                verifyDatos()
            End If
        Catch exc As Exception
            MsgBox("Error en selección: " & exc.Message.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Counts INVDATA rows for this inventory and location; one or more enables BtCons and zero
    ''' disables it. For example, a count of 3 enables it.
    ''' </summary>
    Private Sub verifyDatos()
        Dim hay As Integer
        Try
            Cursor.Current = Cursors.WaitCursor
            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If
            hay = 0
            OraCmd = New OracleCommand("Select Count(*) from COMP01.INVDATA where IDINV = :idinv and IDUBICA = :idubica", OraConn)
            OraCmd.Parameters.AddWithValue("idinv", If(strID, ""))
            ' ubicaID is sent as text, so 15 is passed as "15".
            OraCmd.Parameters.AddWithValue("idubica", CStr(ubicaID))
            OraReader = OraCmd.ExecuteReader
            While OraReader.Read = True
                hay = OraReader.GetValue(0)
            End While
            OraReader.Close()
            If hay > 0 Then
                BtCons.Enabled = True
            ElseIf hay = 0 Then
                BtCons.Enabled = False
            End If
            Cursor.Current = Cursors.Default
        Catch exc As Exception
            Cursor.Current = Cursors.Default
            MsgBox("Busqueda Info:" & exc.Message.ToString)
        End Try
    End Sub

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged

    End Sub
End Class
