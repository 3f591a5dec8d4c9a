Imports System
Imports System.Globalization
Imports System.Windows.Forms
Imports System.Data
Imports Devart.Data.Oracle
Imports System.Data.SqlServerCe

Public Class FrmListConsultas

    ''' <summary>
    ''' Holds the answer of the last Yes/No box, compared against vbYes and vbNo.
    ''' </summary>
    Private Quest As Integer
    ''' <summary>
    ''' Declared without a type, so both are Object. They first receive the per-unit label text,
    ''' then the product with the quantity that Guardar sends as M3 and KG.
    ''' </summary>
    Private CantM3, CantKG
    ''' <summary>
    ''' StrBultoIni and StrBultoFin are the two halves of LblBulto's "start-end" text, and they
    ''' serve as keys in the UPDATE and DELETE statements and in PesoAcu.
    ''' </summary>
    Private StrCodigo, StrBultoIni, StrBultoFin, StrID As String
    Private Code As String
    ''' <summary>
    ''' Pieces of the reference split on the quote character, joined again by Busqueda.
    ''' </summary>
    Private CodTrans() As String
    Private StrCodAlter As String
    ''' <summary>
    ''' Counter and index for Busqueda's quote-doubling loop; Guardar declares its own local iCant,
    ''' which hides this one there.
    ''' </summary>
    Private iCant, iInd As Integer
    ''' <summary>
    ''' Running KG sums built by PesoAcu: one package range, then the whole order.
    ''' </summary>
    Private dbPesoBulto, dbPesoPedido As Double


    ''' <summary>
    ''' Runs on every activation, including return after BT_Salir hid the form, so the grid always
    ''' shows current database rows.
    ''' </summary>
    Private Sub FrmListConsultas_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        DataGrid1.DataSource = BSList
        Listar()
    End Sub

    Private Sub FrmListConsultas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGrid1.DataSource = BSList
        Listar()
    End Sub


    Private Sub BT_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Salir.Click

        ' The form is only hidden, not closed, so its fields and labels keep their values until it
        ' is shown again.
        FrmListPedido.Show()
        FrmListPedido.TxtPedido.SelectAll()
        FrmListPedido.TxtPedido.Focus()
        Me.Hide()

    End Sub

    Private Sub BT_Buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Buscar.Click
        DataGrid1.DataSource = BSList
        Listar()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database. It fills a fresh DataTable, binds it through BSList,
    ''' replaces the table style with five fixed-width text columns, and disables the grid when the
    ''' order has no lines.
    ''' </summary>
    Private Sub Listar()
        Try

            Dim I As Integer

            Dim StrListData As String

            Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            'Se llena el DataTable con los datos del pedido
            StrListData = "Select (BultoIni || '-' || BultoFin) as Bultos, Referencia, Cantidad, ID, UsuarioPDT From Comp01.ListData where Pedido = :pPedido Order By ID"
            OraAdapter = New OracleDataAdapter(StrListData, OraConn)
            OraAdapter.SelectCommand.Parameters.AddWithValue("pPedido", Me.LblPedido.Text)

            Dim cmdbldr As New OracleCommandBuilder(OraAdapter)
            Dim MyData As New DataTable
            Dim colBulto, colCodigo, colCantidad, colID, colUserPDT As DataColumn
            Dim MyDataGridTableStyle As DataGridTableStyle

            MyData.Locale = System.Globalization.CultureInfo.InvariantCulture
            OraAdapter.Fill(MyData)

            ' The grid is view-only; edits go through TxtCant and the buttons, not through cell
            ' editing.
            MyData.Columns(0).ReadOnly = True
            MyData.Columns(1).ReadOnly = True
            MyData.Columns(2).ReadOnly = True
            MyData.Columns(3).ReadOnly = True
            MyData.Columns(4).ReadOnly = True

            ' Clearing first keeps repeated calls from stacking table styles on the grid.
            DataGrid1.TableStyles.Clear()
            BSList.DataSource = MyData


            'Crea el estilo de tabla y define la tabla de la que procede 
            'Las definiciones de columna del DataGrid proceden
            'de DataTable conde proceden los datos. Vincula en nombre de 
            'DataTable a MappingName del estilo de tabla para que se pueda 
            'asignar correctamente al origen del DataGrid. 
            MyDataGridTableStyle = New DataGridTableStyle()
            MyDataGridTableStyle.MappingName = MyData.TableName

            'Crea columnas controladas por TextBox con su propio estilo. Cada 
            'columna se asigna a una columna de tabla de datos existente con el  
            'evento  MappingName.  Cada  columna  tiene similares HeaderText y 
            'anchura de control adecuada desde el nombre de columna. El estilo 
            'de columna se agrega a  GridColumnStyles del DataGrid después de
            'establecer las propiedades MappingName y HeaderText. 
            colBulto = MyData.Columns(0)
            colCodigo = MyData.Columns(1)
            colCantidad = MyData.Columns(2)
            colID = MyData.Columns(3)
            colUserPDT = MyData.Columns(4)

            Dim tStylBulto = New DataGridTextBoxColumn()
            Dim tstylCodigo = New DataGridTextBoxColumn()
            Dim tStylCantidad = New DataGridTextBoxColumn()
            Dim tStylID = New DataGridTextBoxColumn()
            Dim tStylUser = New DataGridTextBoxColumn()

            ' Widths are in pixels. The column order matches the SELECT list, which
            ' DataGrid1_MouseUp relies on when it reads cells by index 0 to 4.
            tStylBulto.Width = 75
            tStylBulto.MappingName = colBulto.ColumnName
            tStylBulto.HeaderText = colBulto.ColumnName

            tstylCodigo.Width = 125
            tstylCodigo.MappingName = colCodigo.ColumnName
            tstylCodigo.HeaderText = colCodigo.ColumnName

            tStylCantidad.Width = 50
            tStylCantidad.MappingName = colCantidad.ColumnName
            tStylCantidad.HeaderText = colCantidad.ColumnName

            tStylID.Width = 20
            tStylID.MappingName = colID.ColumnName
            tStylID.HeaderText = colID.ColumnName

            tStylUser.Width = 30
            tStylUser.MappingName = colUserPDT.ColumnName
            tStylUser.HeaderText = colUserPDT.ColumnName

            MyDataGridTableStyle.GridColumnStyles.Add(tStylBulto)
            MyDataGridTableStyle.GridColumnStyles.Add(tstylCodigo)
            MyDataGridTableStyle.GridColumnStyles.Add(tStylCantidad)
            MyDataGridTableStyle.GridColumnStyles.Add(tStylID)
            MyDataGridTableStyle.GridColumnStyles.Add(tStylUser)

            ' Las columnas se agregan a TableStyle. 
            DataGrid1.TableStyles.Add(MyDataGridTableStyle)
            DataGrid1.Enabled = True

            I = 0
            ' A separate count query decides whether the grid stays enabled. The loop keeps the
            ' last value read, which for Count(*) is its single row.
            OraCmd = New OracleCommand("Select Count(*) from COMP01.ListData where pedido = :pPedido", OraConn)
            OraCmd.Parameters.AddWithValue("pPedido", Me.LblPedido.Text)
            OraReader = OraCmd.ExecuteReader

            While OraReader.Read()
                I = OraReader.GetValue(0)
            End While
            OraReader.Close()

            If I = 0 Then
                DataGrid1.Enabled = False
            End If


            Cursor.Current = Cursors.Default

        Catch ex As RowNotInTableException
            Cursor.Current = Cursors.Default
            ' Ocurrió una excepción. Mostrar el mensaje de error en la ventana de diálogo. 
            MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("Listar:" & ex.Message.ToString)
        End Try

    End Sub

    Private Sub ListarClear()


    End Sub

    Private Sub ImpSalir()

    End Sub

    ''' <summary>
    ''' Copies the clicked row's cells into the edit controls by column index: 0 package range, 1
    ''' reference, 2 quantity, 3 ID. Setting LblBulto fires LblBulto_TextChanged, which enables the
    ''' update and delete buttons.
    ''' </summary>
    Private Sub DataGrid1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp

        StrCodigo = ""

        Try
            Dim vIndex As Long
            vIndex = DataGrid1.CurrentRowIndex
            StrCodigo = Trim(CType(DataGrid1.Item(vIndex, 1), String))
            StrID = Trim(CType(DataGrid1.Item(vIndex, 3), String))
            LblBulto.Text = Trim(CType(DataGrid1.Item(vIndex, 0), String))
            LblCodigo.Text = Trim(CType(DataGrid1.Item(vIndex, 1), String))
            TxtCant.Text = Trim(CType(DataGrid1.Item(vIndex, 2), String))

            ' The per-unit lookup runs only when the row has a reference.
            If StrCodigo = "" Then
            Else

                Busqueda()

            End If
        Catch ex As Exception
            MsgBox("Error en selección: " + ex.Message.ToString, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub BT_Actualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Actualizar.Click

        ' MsgBox returns the pressed button; only Yes leads to Calcular and then Guardar.
        Quest = MsgBox("¿Desea actualizar el registo " & Me.LblCodigo.Text & "?", MsgBoxStyle.YesNo)
        If Quest = vbYes Then
            Calcular()
        ElseIf Quest = vbNo Then
            Me.TxtCant.Focus()
        Else
        End If

    End Sub

    Private Sub BT_Elim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Elim.Click
        Dim StrCodEli As String

        Quest = MsgBox("¿Desea eliminar el registo " & Me.LblCodigo.Text & "?", MsgBoxStyle.YesNo)

        If Quest = vbYes Then
            Try
                Cursor.Current = Cursors.WaitCursor

                If OraConn.State = ConnectionState.Closed Then
                    OraConn.Open()
                End If

                ' With LblBulto "3-5", Split gives "3" and "5". Text without "-" yields one
                ' element, so reading index 1 throws and the Catch shows the error.
                Dim strArray(1) As String
                strArray = Split(LblBulto.Text, "-")
                StrBultoIni = strArray(0).ToString
                StrBultoFin = strArray(1).ToString

                ' All four keys must match, so only the selected row's reference within that
                ' package range is removed.
                StrCodEli = "Delete From COMP01.ListData Where Pedido = :pPedido and  BultoIni = :pBultoIni and  BultoFin = :pBultoFin and Referencia = :pReferencia"

                OraCmd2 = New OracleCommand(StrCodEli, OraConn)
                OraCmd2.Parameters.AddWithValue("pPedido", Me.LblPedido.Text)
                OraCmd2.Parameters.AddWithValue("pBultoIni", StrBultoIni)
                OraCmd2.Parameters.AddWithValue("pBultoFin", StrBultoFin)
                OraCmd2.Parameters.AddWithValue("pReferencia", Me.LblCodigo.Text)
                OraAdapter = New OracleDataAdapter(OraCmd2)

                Dim cmdbldr As New OracleCommandBuilder(OraAdapter)
                Dim MyData As New DataTable

                MyData.Locale = System.Globalization.CultureInfo.InvariantCulture
                ' Fill executes the DELETE through the adapter; no rows come back, so MyData stays
                ' empty.
                OraAdapter.Fill(MyData)
                ' Weights are recomputed after the delete so the removed row's KG no longer
                ' counts.
                PesoAcu()
                MsgBox("Se elimino el registro: " & Me.LblCodigo.Text & " exitosamente", MsgBoxStyle.Information)

                DataGrid1.DataSource = BSList
                Listar()

                ' Clearing LblBulto also clears the other edit fields and disables both buttons
                ' through LblBulto_TextChanged.
                Me.LblBulto.Text = ""
                Cursor.Current = Cursors.Default
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MsgBox("Error: " + ex.Message.ToString, MsgBoxStyle.Critical)

            End Try
        ElseIf Quest = vbNo Then
            Me.BT_Salir.Focus()
        Else
        End If


    End Sub


    ''' <summary>
    ''' Central switch for the edit state: an empty package range means no row is selected.
    ''' </summary>
    Private Sub LblBulto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblBulto.TextChanged

        If Me.LblBulto.Text = "" Then
            Me.LblCodigo.Text = ""
            Me.TxtCant.Text = ""
            Me.LblM3.Text = ""
            Me.LblKG.Text = ""
            Me.BT_Actualizar.Enabled = False
            Me.BT_Elim.Enabled = False
        Else
            Me.BT_Actualizar.Enabled = True
            Me.BT_Elim.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Writes the new quantity, the M3 and KG computed by Calcular, the user from FrmInicio and the
    ''' current time to the selected row, then recomputes weights and reloads the grid.
    ''' </summary>
    Private Sub Guardar()
        Dim strCodig As String
        Dim iCant As Integer

        Try

            Dim strArray(1) As String
            strArray = Split(LblBulto.Text, "-")
            StrBultoIni = strArray(0).ToString
            StrBultoFin = strArray(1).ToString

            ' Implicit conversion of the text; non-numeric input throws here and is reported by
            ' the Catch before any database work.
            iCant = Me.TxtCant.Text

            Cursor.Current = Cursors.WaitCursor

            'Verificar si la conexión esta abierta
            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            strCodig = "UpDate COMP01.ListData Set Cantidad = :pCantidad, M3 = :pM3, KG = :pKG, UsuarioPDT = :pUsuarioPDT, FECHACAP = :pFechaCap Where Pedido = :pPedido and  BultoIni = :pBultoIni and  BultoFin = :pBultoFin and Referencia = :pReferencia"
            OraCmd2 = New OracleCommand(strCodig, OraConn)
            ' Every value is passed as text, including the capture date formatted by CStr.
            OraCmd2.Parameters.AddWithValue("pCantidad", CStr(iCant))
            OraCmd2.Parameters.AddWithValue("pM3", CStr(CantM3))
            OraCmd2.Parameters.AddWithValue("pKG", CStr(CantKG))
            OraCmd2.Parameters.AddWithValue("pUsuarioPDT", FrmInicio.LblUserID.Text)
            OraCmd2.Parameters.AddWithValue("pFechaCap", CStr(Date.Now))
            OraCmd2.Parameters.AddWithValue("pPedido", Me.LblPedido.Text)
            OraCmd2.Parameters.AddWithValue("pBultoIni", StrBultoIni)
            OraCmd2.Parameters.AddWithValue("pBultoFin", StrBultoFin)
            OraCmd2.Parameters.AddWithValue("pReferencia", Me.LblCodigo.Text)
            OraAdapter = New OracleDataAdapter(OraCmd2)

            Dim cmdbldr As New OracleCommandBuilder(OraAdapter)
            Dim MyData As New DataTable

            MyData.Locale = System.Globalization.CultureInfo.InvariantCulture
            ' Fill executes the UPDATE; it returns no rows.
            OraAdapter.Fill(MyData)
            ' Must follow the UPDATE so the package and order sums use the new KG value.
            PesoAcu()
            MsgBox("Se actualizo el registro: " & Me.LblCodigo.Text & " exitosamente", MsgBoxStyle.Information)

            DataGrid1.DataSource = BSList
            Listar()

            Me.LblBulto.Text = ""
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("Error: " + ex.Message.ToString, MsgBoxStyle.Critical)

        End Try

    End Sub


    ''' <summary>
    ''' Computes the totals from the per-unit labels filled by Busqueda and saves only if no
    ''' conversion failed. For example, 2.5 KG per unit and quantity 4 give CantKG 10.
    ''' </summary>
    Private Sub Calcular()
        Dim err As Integer = 0

        Try
            CantM3 = Me.LblM3.Text
            CantKG = Me.LblKG.Text
            ' The quantity is whole, as Guardar stores it, so the totals match the stored count.
            CantM3 = CantM3 * CInt(Me.TxtCant.Text)
            CantKG = CantKG * CInt(Me.TxtCant.Text)
        Catch ex As Exception
            MsgBox("Error: " + ex.Message.ToString, MsgBoxStyle.Critical)
            ' The flag stops Guardar from running after a failed conversion, such as an empty
            ' label or a non-numeric quantity.
            err = 1
        End Try

        If err = 0 Then
            Guardar()
        End If


    End Sub


    ''' <summary>
    ''' Looks up the selected reference in the article tables and fills LblM3, LblKG and Code from
    ''' the first matching active article.
    ''' </summary>
    Private Sub Busqueda()

        Try
            Cursor.Current = Cursors.WaitCursor
            'Verificar si la conexión esta abierta
            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If
            ' Quotes in the reference are doubled because the value is placed inside a quoted SQL
            ' literal. For example, if CountCharacter gives 1 for "AB'C", Split gives "AB" and
            ' "C", and the loop builds "AB''C".
            If Me.LblCodigo.Text.IndexOf("'") = -1 Then
                StrCodAlter = Me.LblCodigo.Text
            Else
                iInd = 1
                StrCodAlter = ""
                iCant = CountCharacter(Me.LblCodigo.Text, "'"c)
                CodTrans = Split(Me.LblCodigo.Text, "'")
                StrCodAlter = CodTrans(0)

                ' Appends pieces 1 to iCant after piece 0, so iCant must equal the number of
                ' pieces minus one.
                While iInd <= iCant
                    StrCodAlter = StrCodAlter & "''" & CodTrans(iInd)
                    iInd = iInd + 1
                End While

            End If
            Dim encontrado As Boolean = False
            ' The rownum condition limits the result to one row.
            OraCmd = New OracleCommand("SELECT a.no_arti, a.descripcion, b.cod_alterno, a.m3, a.kg FROM arinda a, arincodalt b, arinma c WHERE a.no_cia = '" & "90" & "' AND b.no_cia = a.no_cia AND b.no_arti = a.no_arti AND a.ind_activo = 'S' AND c.no_cia = a.no_cia AND c.clase = a.clase AND c.categoria = a.categoria AND c.no_arti = a.no_arti AND a.no_arti = '" & StrCodAlter & "' AND rownum = '1'", OraConn)
            OraReader = OraCmd.ExecuteReader

            While OraReader.Read()
                ' Compares with the original, undoubled label text, since the database returns the
                ' stored value.
                If Trim(OraReader.GetString(0)) = Me.LblCodigo.Text Then
                    encontrado = True
                    Code = Trim(OraReader.GetString(2))
                    Me.LblM3.Text = Trim(OraReader.GetString(3))
                    Me.LblKG.Text = Trim(OraReader.GetString(4))
                    ' Repaints the form so the new per-unit values show at once.
                    Me.Update()
                End If
            End While

            OraReader.Close()
            ' A reference with no article leaves no per-unit values, so Calcular saves nothing.
            If Not encontrado Then
                Me.LblM3.Text = ""
                Me.LblKG.Text = ""
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' Closes a reader left open by a failed read so the next command on OraConn can run.
            If OraReader IsNot Nothing Then OraReader.Close()
            MsgBox("Busqueda de peso: " + ex.Message.ToString)
        End Try
    End Sub


    Private Sub VerifyCap()


    End Sub

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged

    End Sub

    ''' <summary>
    ''' Recomputes two stored totals from the KG column in two independent phases. Because each
    ''' phase has its own Try, a failure in the package phase still lets the order phase run.
    ''' </summary>
    Private Sub PesoAcu()

        Dim strArray(1) As String
        ' This split sits outside both Try blocks, so a malformed LblBulto throws to the caller,
        ' which is Guardar or BT_Elim_Click, and that caller reports it.
        strArray = Split(LblBulto.Text, "-")
        StrBultoIni = strArray(0).ToString
        StrBultoFin = strArray(1).ToString

        dbPesoBulto = 0
        dbPesoPedido = 0

        'Verificar si la conexión esta abierta
        Try
            Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            OraCmd = New OracleCommand("Select Pedido, BultoIni, BultoFin, KG From Comp01.Listdata " & _
                                       "Where Pedido = :pPedido and  BultoIni = :pBultoIni and " & _
                                       "BultoFin = :pBultoFin", OraConn)
            OraCmd.Parameters.AddWithValue("pPedido", Me.LblPedido.Text)
            OraCmd.Parameters.AddWithValue("pBultoIni", StrBultoIni)
            OraCmd.Parameters.AddWithValue("pBultoFin", StrBultoFin)

            OraReader = OraCmd.ExecuteReader

            ' Sums KG over every line in the same order and package range. For example, lines with
            ' KG 10 and 4.5 in range 3-5 give 14.5.
            While OraReader.Read()
                If Me.LblPedido.Text = Trim(OraReader.GetString(0)) And StrBultoIni = Trim(OraReader.GetString(1)) And StrBultoFin = Trim(OraReader.GetString(2)) Then
                    ' The trimmed text is added to a Double through late-bound conversion; text
                    ' that does not convert throws, and the Catch reports it.
                    dbPesoBulto = dbPesoBulto + Trim(OraReader.GetString(3))
                End If
            End While

            OraReader.Close()

            ' The same package sum is written to every line of that range.
            Dim strCom As String = "UpDate COMP01.ListData Set PesoBulto = :pPesoBulto Where Pedido = :pPedido and  BultoIni = :pBultoIni and BultoFin = :pBultoFin"
            OraCmd2 = New OracleCommand(strCom, OraConn)
            OraCmd2.Parameters.AddWithValue("pPesoBulto", CStr(dbPesoBulto))
            OraCmd2.Parameters.AddWithValue("pPedido", Me.LblPedido.Text)
            OraCmd2.Parameters.AddWithValue("pBultoIni", StrBultoIni)
            OraCmd2.Parameters.AddWithValue("pBultoFin", StrBultoFin)
            OraAdapter = New OracleDataAdapter(OraCmd2)

            Dim cmdbldr As New OracleCommandBuilder(OraAdapter)
            Dim MyData As New DataTable

            MyData.Locale = System.Globalization.CultureInfo.InvariantCulture
            OraAdapter.Fill(MyData)

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            If OraReader IsNot Nothing Then OraReader.Close()
            MsgBox("Act Peso Bulto:" + ex.Message.ToString)
        End Try
        Try
            Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            ' Second phase: the sum covers every line of the order and is written to all of them
            ' as PesoPedido.
            OraCmd = New OracleCommand("Select Pedido, KG From Comp01.Listdata " & _
                                       "Where Pedido = :pPedido", OraConn)
            OraCmd.Parameters.AddWithValue("pPedido", Me.LblPedido.Text)

            OraReader = OraCmd.ExecuteReader

            While OraReader.Read()
                If Me.LblPedido.Text = Trim(OraReader.GetString(0)) Then
                    dbPesoPedido = dbPesoPedido + Trim(OraReader.GetString(1))
                End If
            End While

            OraReader.Close()

            Dim strCom As String = "UpDate COMP01.ListData Set PesoPedido = :pPesoPedido Where Pedido = :pPedido"

            OraCmd2 = New OracleCommand(strCom, OraConn)
            OraCmd2.Parameters.AddWithValue("pPesoPedido", CStr(dbPesoPedido))
            OraCmd2.Parameters.AddWithValue("pPedido", Me.LblPedido.Text)
            OraAdapter = New OracleDataAdapter(OraCmd2)

            Dim cmdbldr As New OracleCommandBuilder(OraAdapter)
            Dim MyData As New DataTable

            MyData.Locale = System.Globalization.CultureInfo.InvariantCulture
            OraAdapter.Fill(MyData)

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            If OraReader IsNot Nothing Then OraReader.Close()
            ' Shows the same message prefix as the first phase, so the text alone does not tell
            ' which phase failed.
            MsgBox("Act Peso Bulto:" + ex.Message.ToString)
        End Try

    End Sub


End Class
