' Lists the inventory records for one inventory and location in a grid, and opens an edit form for
' a tapped row. Datos runs on both Load and Activated, so the list is rebuilt each time the form
' comes back into view, for example after the edit form hides it. The caller must set strINVID and
' strUBICAID before showing the form. Tapping a row copies its cells into FrmInvConsEdit and hides
' this form, and Back returns to FrmInvUbi.
Imports Devart.Data.Oracle

Public Class FrmInvCons

    ''' <summary>
    ''' Both queries filter on these two fields, and a value of Nothing is sent as an empty string.
    ''' </summary>
    Public strINVID As String
    Public strUBICAID As String
    ''' <summary>
    ''' Holds the ID (grid column 3) of the last tapped row.
    ''' </summary>
    Dim strCodigo As String

    Private Sub BtBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBack.Click
        FrmInvUbi.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Fills a DataTable, makes every column read-only, and builds a table style with the columns
    ''' in the order reference, quantity, captured, ID. The row taps in DataGrid1_MouseUp rely on
    ''' that column order.
    ''' </summary>
    Private Sub Listar()
        Try
            Cursor.Current = Cursors.WaitCursor

            ' The connection is opened only when it is closed, so it is reused across calls.
            If OraConn.State = ConnectionState.Closed Then OraConn.Open()
            ' Ordering by ID DESC puts the highest ID first.
            Dim SelCmd As New OracleCommand("Select REFERENCIA, CANTIDAD, CAPTURADO, ID From Comp01.INVDATA where IDINV = :IDINV and IDUBICA = :IDUBICA Order By ID DESC", OraConn)
            SelCmd.Parameters.AddWithValue("IDINV", If(strINVID, String.Empty))
            SelCmd.Parameters.AddWithValue("IDUBICA", If(strUBICAID, String.Empty))
            OraAdapter = New OracleDataAdapter(SelCmd)
            Dim OraCom As New OracleCommandBuilder(OraAdapter)
            Dim dt As New DataTable
            Dim colReferencia, colCantidad, colCapturado, colID As DataColumn
            Dim numeroR As Integer

            dt.Locale = System.Globalization.CultureInfo.InvariantCulture

            OraAdapter.Fill(dt)


            dt.Columns(0).ReadOnly = True
            dt.Columns(1).ReadOnly = True
            dt.Columns(2).ReadOnly = True
            dt.Columns(3).ReadOnly = True
            ' Listar runs on every activation, so the old style is cleared first, which avoids
            ' adding a second style with the same mapping name.
            DataGrid1.TableStyles.Clear()
            BS1.DataSource = dt


            Dim ts As New DataGridTableStyle
            ' The grid applies a style only when its MappingName equals the bound table's name.
            ts.MappingName = dt.TableName
            colReferencia = dt.Columns(0)
            colCantidad = dt.Columns(1)
            colCapturado = dt.Columns(2)
            colID = dt.Columns(3)

            Dim tcCantidad As New DataGridTextBoxColumn

            Dim tcReferencia As New DataGridTextBoxColumn

            Dim tcCapturado As New DataGridTextBoxColumn

            Dim tcID As New DataGridTextBoxColumn
            tcID.Width = 20
            tcID.MappingName = colID.ColumnName
            tcID.HeaderText = colID.ColumnName

            tcReferencia.Width = 100
            tcReferencia.MappingName = colReferencia.ColumnName
            tcReferencia.HeaderText = colReferencia.ColumnName

            tcCantidad.Width = 40
            tcCantidad.MappingName = colCantidad.ColumnName
            tcCantidad.HeaderText = colCantidad.ColumnName


            tcCapturado.Width = 140
            tcCapturado.MappingName = colCapturado.ColumnName
            tcCapturado.HeaderText = colCapturado.ColumnName

            ts.GridColumnStyles.Add(tcReferencia)
            ts.GridColumnStyles.Add(tcCantidad)
            ts.GridColumnStyles.Add(tcCapturado)
            ts.GridColumnStyles.Add(tcID)
            DataGrid1.TableStyles.Add(ts)
            DataGrid1.Enabled = True
            numeroR = 0

            ' The count covers this inventory and location, so an empty location disables the grid.
            OraCmd = New OracleCommand("Select Count(*) from COMP01.INVDATA where IDINV = :IDINV and IDUBICA = :IDUBICA", OraConn)
            OraCmd.Parameters.AddWithValue("IDINV", If(strINVID, String.Empty))
            OraCmd.Parameters.AddWithValue("IDUBICA", If(strUBICAID, String.Empty))
            OraReader = OraCmd.ExecuteReader()

            ' The count query returns a single row, so the loop keeps that one value.
            While OraReader.Read()
                numeroR = CInt(OraReader.GetValue(0))
            End While
            OraReader.Close()

            If numeroR = 0 Then DataGrid1.Enabled = False

            Cursor.Current = Cursors.Default
        Catch ex As RowNotInTableException
            Cursor.Current = Cursors.Default
            MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("Listar:" & ex.Message.ToString)
        End Try


    End Sub


    ''' <summary>
    ''' This also fires when the edit form returns control, so edits show up without a manual
    ''' refresh.
    ''' </summary>
    Private Sub FrmInvCons_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Datos()
    End Sub

    Private Sub FrmInvCons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Datos()
    End Sub

    ''' <summary>
    ''' Indexes 0, 1 and 3 follow the style's column order and give reference, quantity and ID. Any
    ''' exception is caught and discarded.
    ''' </summary>
    Private Sub DataGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp
        Try
            Dim celIndex As Long

            celIndex = DataGrid1.CurrentRowIndex
            strCodigo = Trim(DataGrid1.Item(CInt(celIndex), 3))

            FrmInvConsEdit.LblRef.Text = Trim(DataGrid1.Item(CInt(celIndex), 0))
            FrmInvConsEdit.TxtCant.Text = Trim(DataGrid1.Item(CInt(celIndex), 1))
            FrmInvConsEdit.strID = strCodigo

            FrmInvConsEdit.Show()
            ' Selecting and focusing after Show lets the user type over the quantity right away.
            FrmInvConsEdit.TxtCant.SelectAll()
            FrmInvConsEdit.TxtCant.Focus()

            Me.Hide()
        Catch ex As Exception

        End Try


    End Sub

    Public Sub Datos()
        DataGrid1.DataSource = BS1
        Listar()
    End Sub

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged

    End Sub
End Class
