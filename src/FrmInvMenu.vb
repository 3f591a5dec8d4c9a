' Lists inventory records from an Oracle table in a read-only grid, newest ID first, and hands the
' one the user picks to the FrmInvUbi form. Datos runs on both Load and Activated, so the list is
' queried again every time the form comes to the front. Clicking a row stores its ID and INVID and
' enables the start button. Back, refresh and start each clear that selection, so the button is
' disabled until a row is clicked again.
Imports System.Data
Imports Devart.Data.Oracle
Imports System.Data.SqlServerCe
Public Class FrmInvMenu
    Dim quest As Integer
    ''' <summary>
    ''' strCod holds the selected row's INVID (grid column 1) and strID its ID (column 0); both
    ''' empty means nothing is selected.
    ''' </summary>
    Dim strCod As String
    Dim strID As String
    ''' <summary>
    ''' Hides rather than closes, so this form instance and its grid survive for the next visit.
    ''' </summary>
    Private Sub BtBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBack.Click
        LblInv.Text = ""
        strCod = ""
        strID = ""
        BtComenzar.Enabled = False
        FrmInicio.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Activated fires whenever the form regains focus, including after FrmInvUbi or FrmInicio hand
    ''' control back, so the list is refreshed then too.
    ''' </summary>
    Private Sub FrmInvMenu_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Datos()
    End Sub

    Private Sub FrmInvMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Datos()
    End Sub
    Sub Datos()
        DataGrid1.DataSource = BS1
        Listar()
    End Sub

    Private Sub Listar()
        Try
            '* Cambia el cursor
            Cursor.Current = Cursors.WaitCursor

            '* Conecta con la base de datos
            If OraConn.State = ConnectionState.Closed Then OraConn.Open()

            '* Carga los datos de la consulta
            OraAdapter = New OracleDataAdapter("Select ID, INVID, MODIFICADO From Comp01.INVID Order By ID DESC", OraConn)

            '-Si esta opción la hago antes que creo las tablas, me hace falta la
            'llave primaria
            Dim OraCmdBuilder As OracleCommandBuilder = New OracleCommandBuilder(OraAdapter)

            Dim tSource As DataTable = New DataTable()
            Dim cId, cInvId, cModificado As DataColumn
            '-Estable el Locale con instrucciones que entiende el motor SQL
            'sin este código se produce el error
            ' Conversión de cadena "1,2" a tipo Double no válido.
            tSource.Locale = System.Globalization.CultureInfo.InvariantCulture

            '-Rellena el DataSet
            OraAdapter.Fill(tSource)

            '-Le quitamos el permiso de escritura a las columnas
            tSource.Columns(0).ReadOnly = True
            tSource.Columns(1).ReadOnly = True
            tSource.Columns(2).ReadOnly = True

            ' Old styles are removed first so that only the style built below applies to the
            ' rebound table.
            Me.DataGrid1.TableStyles.Clear()
            BS1.DataSource = tSource

            '*Crea las columnas
            Dim gList1 As New DataGridTableStyle
            ' The style applies only when its MappingName matches the bound table's name.
            gList1.MappingName = tSource.TableName

            '* Actualiza los nombres
            cId = tSource.Columns(0)
            cInvId = tSource.Columns(1)
            cModificado = tSource.Columns(2)

            '* Crea las columnas personalizadas (puedes modificar las propiedades)
            Dim ColA1 As New DataGridTextBoxColumn
            Dim ColA2 As New DataGridTextBoxColumn
            Dim ColA3 As New DataGridTextBoxColumn
            ' Widths are in pixels; the ID column is kept narrow and the modification column
            ' widest.
            ColA1.Width = 20
            ColA1.MappingName = cId.ColumnName
            ColA1.HeaderText = cId.ColumnName
            ColA2.Width = 120
            ColA2.MappingName = cInvId.ColumnName
            ColA2.HeaderText = cInvId.ColumnName
            ColA3.Width = 140
            ColA3.MappingName = cModificado.ColumnName
            ColA3.HeaderText = cModificado.ColumnName

            gList1.GridColumnStyles.Add(ColA1)
            gList1.GridColumnStyles.Add(ColA2)
            gList1.GridColumnStyles.Add(ColA3)

            Me.DataGrid1.TableStyles.Add(gList1)

            DataGrid1.Enabled = True
            ' veri ends as the value of the last row read; Count(*) returns a single row, so it is
            ' the table's row count.
            Dim veri As Integer = 0
            OraCmd = New OracleCommand("Select Count(*) from COMP01.INVID", OraConn)
            OraReader = OraCmd.ExecuteReader

            While OraReader.Read()
                veri = CInt(OraReader.GetValue(0))
            End While
            OraReader.Close()
            ' An empty table leaves the grid disabled, so MouseUp cannot select a row that is not
            ' there.
            If veri = 0 Then
                DataGrid1.Enabled = False
            End If
            '* Cambia el cursor
            Cursor.Current = Cursors.Default
        Catch ex As Data.RowNotInTableException
            ' A failure skips the cursor reset above, so each catch repeats it.
            Cursor.Current = Cursors.Default
            MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("Listar:" & ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing until a row has been picked; the inventory, PDT and user labels and the ID are
    ''' copied onto FrmInvUbi before it is shown.
    ''' </summary>
    Private Sub BtComenzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtComenzar.Click
        If LblInv.Text <> "" Then

            FrmInvUbi.LblInv.Text = LblInv.Text
            FrmInvUbi.LblPDT.Text = LblPDT.Text
            FrmInvUbi.LblUserID.Text = LblUserID.Text
            FrmInvUbi.strID = strID
            FrmInvUbi.Show()
            ' The selection is cleared and the list reloaded before hiding, so the form is ready
            ' when it is shown again.
            LblInv.Text = ""
            strCod = ""
            strID = ""
            BtComenzar.Enabled = False
            Me.DataGrid1.DataSource = BS1
            Listar()
            Me.Hide()

        End If
    End Sub

    Private Sub DataGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp
        strCod = ""
        Try
            Dim x As Long
            x = Me.DataGrid1.CurrentRowIndex
            ' Reads from the grid's current row, not the bound table; a row with ID 5 and INVID "
            ' A1 " yields strID "5" and strCod "A1" after trimming.
            strCod = Trim(CStr(Me.DataGrid1.Item(CInt(x), 1)))
            strID = Trim(CStr(Me.DataGrid1.Item(CInt(x), 0)))
            LblInv.Text = strCod

            If Not (strCod = "") And Not (strID = "") Then
                BtComenzar.Enabled = True
            End If

        Catch ex As Exception
            MsgBox("Error en selección: " & ex.Message.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the selection the same way as the back button, then queries the list again.
    ''' </summary>
    Private Sub BtRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRefresh.Click
        LblInv.Text = ""
        strCod = ""
        strID = ""
        BtComenzar.Enabled = False
        Me.DataGrid1.DataSource = BS1
        Listar()
    End Sub

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged

    End Sub
End Class
