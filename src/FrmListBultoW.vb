' Lets the user record real weights for the order shown in LblPedido, reading its package ranges
' and order weights from COMP01.ListData. Load and every Activated reload the grid through Listar
' and the order weights through pesopedido. Clicking a grid row copies that range and its weights
' into the edit fields. The update button writes the typed package weight, order weight or both
' with UPDATE statements, then reloads. The back button hands the order number to FrmListBulto and
' clears this form; all queries share OraConn, which is opened on demand when closed.
Imports Devart.Data.Oracle

Public Class FrmListBultoW

    ''' <summary>
    ''' Start and end of the selected package range, split from LblBulto in actPesoBulto and used as
    ''' keys of its UPDATE.
    ''' </summary>
    Private StrBultoIni As String
    Private StrBultoFin As String

#Region "Botones de formularios"

    Private Sub BtBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBack.Click

        ' FrmListBulto is reached through its default instance, so that same form is reshown with
        ' this order number and an empty package box.
        FrmListBulto.Show()
        FrmListBulto.LblPedido.Text = LblPedido.Text
        FrmListBulto.TxtBulto.Text = ""
        FrmListBulto.TxtBulto.Focus()
        ' This form is hidden, not closed, so it would keep these values until shown again unless
        ' they are cleared here.
        LblPesoBulto.Text = ""
        LblBulto.Text = ""
        TxtPesoButlo.Text = ""
        TxtPesoPedido.Text = ""
        LblPesoPedido.Text = ""

        Me.Hide()

    End Sub
#End Region

#Region "Datos del datagrid"
    ''' <summary>
    ''' Activated fires whenever the form is shown again or regains focus, so the list and order
    ''' weights are reread from the database each time.
    ''' </summary>
    Private Sub FrmListBultoW_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        DataGrid1.DataSource = BSList

        Listar()

        pesopedido()


    End Sub

    Private Sub FrmListBultoW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DataGrid1.DataSource = BSList
        Listar()
        pesopedido()

    End Sub 'Datos de la lista

    Private Sub Listar()
        Try

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then OraConn.Open()
            ' Grouping by range and both weights folds the order's many ListData rows into one
            ' grid row per range, shown as text such as 3-5 that actPesoBulto later splits. A
            ' range whose rows hold different weights appears once per distinct pair.
            OraAdapter = New OracleDataAdapter("Select (BultoIni || '-' || BultoFin) as Bultos, PesoBulto, PesoBultoReal From Comp01.ListData where Pedido = :pedido Group by BultoIni, BultoFin, PesoBulto, PesoBultoReal Order by BultoIni", OraConn)
            OraAdapter.SelectCommand.Parameters.Add("pedido", OracleDbType.Char).Value = LblPedido.Text
            Dim builder As New OracleCommandBuilder(OraAdapter)
            Dim tabla As New DataTable
            tabla.Locale = System.Globalization.CultureInfo.InvariantCulture
            OraAdapter.Fill(tabla)
            ' With read-only columns the grid cannot be edited; weights change only through the
            ' text boxes and the update button.
            tabla.Columns(0).ReadOnly = True
            tabla.Columns(1).ReadOnly = True
            tabla.Columns(2).ReadOnly = True
            ' Listar runs again after each package save. Clearing first stops table styles from
            ' piling up on the grid, and leaves none bound to the old table when the new one comes.
            DataGrid1.TableStyles.Clear()
            BSList.DataSource = tabla
            Dim dgts1 As New DataGridTableStyle
            ' The style takes effect only while its MappingName matches the bound table's name;
            ' otherwise the grid uses its default columns.
            dgts1.MappingName = tabla.TableName
            Dim dgc0 As DataColumn = tabla.Columns(0)
            Dim dgc1 As DataColumn = tabla.Columns(1)
            Dim dgc2 As DataColumn = tabla.Columns(2)
            Dim nuevadg0 As New DataGridTextBoxColumn
            Dim nuevadg1 As New DataGridTextBoxColumn
            Dim nuevadg2 As New DataGridTextBoxColumn
            nuevadg0.Width = 75
            nuevadg0.MappingName = dgc0.ColumnName
            nuevadg0.HeaderText = dgc0.ColumnName
            nuevadg1.Width = 100
            nuevadg1.MappingName = dgc1.ColumnName
            nuevadg1.HeaderText = dgc1.ColumnName
            nuevadg2.Width = 100
            nuevadg2.MappingName = dgc2.ColumnName
            nuevadg2.HeaderText = dgc2.ColumnName
            dgts1.GridColumnStyles.Add(nuevadg0)
            dgts1.GridColumnStyles.Add(nuevadg1)
            dgts1.GridColumnStyles.Add(nuevadg2)
            DataGrid1.TableStyles.Add(dgts1)
            DataGrid1.Enabled = True

            'busca si hay registros
            Dim n As Integer = 0
            ' Counts the order's raw ListData rows; when there are none the grid is disabled, so
            ' no empty row can be picked.
            OraCmd = New OracleCommand("Select Count(*) from COMP01.ListData where pedido = :pedido", OraConn)
            OraCmd.Parameters.Add("pedido", OracleDbType.Char).Value = LblPedido.Text
            OraReader = OraCmd.ExecuteReader()
            While OraReader.Read
                n = OraReader.GetValue(0)
            End While
            OraReader.Close()
            If n = 0 Then
                DataGrid1.Enabled = False
            End If


            System.Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox("Listar: " & ex.Message.ToString())
        End Try

    End Sub 'Muestra los datos en el datagrid

#End Region

    Private Sub pesopedido()
        Try

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then OraConn.Open()
            ' rownum = 1 limits the result to the first row Oracle returns, so the order-level
            ' weights are read from a single detail row.
            OraCmd = New OracleCommand("Select Pedido, PesoPedido, PesoPedidoReal from Comp01.ListData where Pedido = :pedido AND rownum = '1'", OraConn)
            OraCmd.Parameters.Add("pedido", OracleDbType.Char).Value = LblPedido.Text
            OraReader = OraCmd.ExecuteReader()
            While OraReader.Read()
                ' Char columns come back padded, so the stored order number is trimmed before
                ' comparing; if the label text itself has spaces, nothing matches and both weight
                ' fields keep their previous values.
                If Trim(OraReader.GetString(0)) = LblPedido.Text Then
                    If Not OraReader.IsDBNull(1) Then
                        LblPesoPedido.Text = Trim(OraReader.GetString(1))
                    Else
                        LblPesoPedido.Text = ""
                    End If
                    If Not OraReader.IsDBNull(2) Then
                        ' A stored real weight is selected and focused so typing replaces it;
                        ' Update repaints the form at once.
                        TxtPesoPedido.Text = Trim(OraReader.GetString(2))
                        TxtPesoPedido.SelectAll()
                        TxtPesoPedido.Focus()
                        Me.Update()
                    Else
                        TxtPesoPedido.Text = ""
                    End If
                    Me.Update()
                End If
            End While
            OraReader.Close()


            System.Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default

            MsgBox("Busqueda de peso: " & ex.Message.ToString())

        End Try

    End Sub

#Region "Desde el datagrid"
    Private Sub DataGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp
        Dim i As Long
        Dim PesoReal As String = ""
        Try

            ' The row used is whichever row the grid holds as current after the click.
            i = DataGrid1.CurrentRowIndex


            ' Column 0 is the range text such as 3-5; a DBNull in column 1 makes Trim throw and
            ' the outer Catch reports it.
            LblBulto.Text = Trim(DataGrid1.Item(i, 0))
            LblPesoBulto.Text = Trim(DataGrid1.Item(i, 1))
            ' The real weight is DBNull until one is saved. Trim on DBNull throws, so the inner
            ' Catch leaves PesoReal as "".
            Try
                PesoReal = Trim(DataGrid1.Item(i, 2))
            Catch ex As Exception
            End Try

            If PesoReal <> "" Then
                TxtPesoButlo.Text = Trim(DataGrid1.Item(i, 2))
            Else
                TxtPesoButlo.Text = ""
            End If

            TxtPesoButlo.SelectAll()
            TxtPesoButlo.Focus()


        Catch ex As Exception
            MsgBox("Error en selección: " & ex.Message.ToString(), MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

#Region "Actualizacion de datos"
    Private Sub btAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAct.Click


        ' Either weight may be saved alone. With both filled, the package weight is written first,
        ' and its refresh clears TxtPesoButlo; the order weight is then written and reloaded.
        If (TxtPesoButlo.Text <> "") And (TxtPesoPedido.Text <> "") Then

            actPesoBulto()
            actPesoPedido()

        ElseIf (TxtPesoButlo.Text = "") And (TxtPesoPedido.Text <> "") Then

            actPesoPedido()

        ElseIf (TxtPesoButlo.Text <> "") And (TxtPesoPedido.Text = "") Then

            actPesoBulto()

        ElseIf (TxtPesoButlo.Text = "") And (TxtPesoPedido.Text = "") Then

            MsgBox("Debe introducir los pesos primero", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)


        End If

    End Sub 'Actualizar datos

#Region "Actualizar peso por bulto"

    Private Sub actPesoBulto()

        Try

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then OraConn.Open()

            ' Split replaces this two-slot array. For LblBulto 3-5 it gives 3 and 5; with no row
            ' picked the label is empty, Split yields one element, reading Pu(1) throws and the
            ' Catch shows the error before any update runs.
            Dim Pu As String() = New String(1) {}
            Pu = Split(LblBulto.Text, "-")

            StrBultoIni = Pu(0).ToString
            StrBultoFin = Pu(1).ToString

            ' Matches every ListData row of the order in that range, so they all regroup under the
            ' new real weight.
            OraCmd2 = New OracleCommand("UpDate COMP01.ListData Set PesoBultoReal = :pesobulto Where Pedido = :pedido" & _
            " and  BultoIni = :bultoini and  BultoFin = :bultofin", OraConn) 'actualiza los los pesos en la bases
            ' Weights are sent as the typed text; nothing here checks that they are numeric.
            OraCmd2.Parameters.Add("pesobulto", OracleDbType.Char).Value = TxtPesoButlo.Text
            OraCmd2.Parameters.Add("pedido", OracleDbType.Char).Value = LblPedido.Text
            OraCmd2.Parameters.Add("bultoini", OracleDbType.Char).Value = StrBultoIni
            OraCmd2.Parameters.Add("bultofin", OracleDbType.Char).Value = StrBultoFin

            OraAdapter = New OracleDataAdapter(OraCmd2)

            Dim builder As New OracleCommandBuilder(OraAdapter)
            Dim tabla As New DataTable
            tabla.Locale = System.Globalization.CultureInfo.InvariantCulture
            ' Fill runs the adapter's select command, which here is the UPDATE; no rows come back,
            ' so tabla stays empty and only the database change matters.
            OraAdapter.Fill(tabla)

            DataGrid1.DataSource = BSList
            ' The grid reloads to show the new weight, and the selection fields are cleared, so
            ' another package must be picked before the next save.
            Listar()
            LblPesoBulto.Text = ""
            LblBulto.Text = ""
            TxtPesoButlo.Text = ""


            System.Windows.Forms.Cursor.Current = Cursors.Default

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox("Error en actPesoBulto: " & ex.Message.ToString())
        End Try

    End Sub 'Actualizar peso por bulto

#End Region

#Region "Actualizar peso por pedido"

    Private Sub actPesoPedido()

        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then OraConn.Open()

            ' Sets the real order weight on every ListData row of the order, so whichever row
            ' pesopedido reads with rownum = 1 carries it.
            OraCmd2 = New OracleCommand("UpDate COMP01.ListData Set PesoPedidoReal = :pesopedido Where Pedido = :pedido", OraConn) 'actualiza los los pesos en la bases
            OraCmd2.Parameters.Add("pesopedido", OracleDbType.Char).Value = TxtPesoPedido.Text
            OraCmd2.Parameters.Add("pedido", OracleDbType.Char).Value = LblPedido.Text

            OraAdapter = New OracleDataAdapter(OraCmd2)

            Dim builder As New OracleCommandBuilder(OraAdapter)
            Dim tabla As New DataTable
            tabla.Locale = System.Globalization.CultureInfo.InvariantCulture
            OraAdapter.Fill(tabla)

            ' Rereads the order weights, which also refocuses TxtPesoPedido with the saved value
            ' selected.
            pesopedido()

            System.Windows.Forms.Cursor.Current = Cursors.Default

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox("Error en actPesoPedido: " & ex.Message.ToString())
        End Try

    End Sub 'Actualizar peso por pedido

#End Region

#End Region


End Class
