' Captures country-and-serial pairs for one item of an order into the SeriePais table of a SQL
' Server Compact database, shows them in a grid, and writes the order's captures to a text file.
' Enter in the country box moves to the serial box, and Enter there inserts a row, reloads the
' grid through Listar and raises the counter LblIni toward LblTotal. Tapping a grid row copies its
' country and serial back into the boxes and arms deletion through StrBorrar, which the delete
' button requires. iIdent counts the inserts made, and Imprimir uses it to decide whether to write
' the file before returning to FrmListCap.
Imports System.Data.SqlServerCe
Imports System.IO
Public Class FrmListSeriePais
    ''' <summary>
    ''' Number of inserts since load or the last return; Imprimir writes the file only when it is
    ''' above zero and then resets it.
    ''' </summary>
    Dim iIdent As Integer = 0
    ''' <summary>
    ''' Only a grid tap sets this to "SI", and a successful delete sets it back to "NO"; BT_Elim
    ''' deletes only while it is "SI".
    ''' </summary>
    Dim StrBorrar As String = "NO"

    Private Sub Txt_Pais_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Pais.KeyDown
        ' Enter with an empty country does nothing, so a serial can never be taken without a
        ' country.
        If e.KeyData = Keys.Enter And Txt_Pais.Text <> "" Then
            Txt_Serie.Focus()
        End If
    End Sub

    Private Sub Txt_Pais_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Pais.TextChanged
    End Sub

    Private Sub Txt_Serie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Serie.KeyDown
        If e.KeyData = Keys.Enter And Txt_Pais.Text <> "" And Txt_Serie.Text <> "" Then
            ' VB turns the label text into a number here: "4" + 1 gives 5, which is stored back as
            ' text.
            LblIni.Text = LblIni.Text + 1
            ' The order, package, code and reference come from the header labels, and the capture
            ' time is the current clock time.
            LSqlCmd = New SqlCeCommand("Insert Into SeriePais (Pedido, Bulto, Codigo, Referencia, Pais, Serie, UsuarioPDT, FechaCap) Values (@pedido, @bulto, @codigo, @referencia, @pais, @serie, @usuario, @fecha)", SqlConn)
            LSqlCmd.Parameters.AddWithValue("@pedido", Lbl_Pedido.Text)
            LSqlCmd.Parameters.AddWithValue("@bulto", Lbl_Bulto.Text)
            LSqlCmd.Parameters.AddWithValue("@codigo", Lbl_Codigo.Text)
            LSqlCmd.Parameters.AddWithValue("@referencia", Lbl_Ref.Text)
            LSqlCmd.Parameters.AddWithValue("@pais", Txt_Pais.Text)
            LSqlCmd.Parameters.AddWithValue("@serie", Txt_Serie.Text)
            LSqlCmd.Parameters.AddWithValue("@usuario", FrmInicio.LblUserID.Text)
            LSqlCmd.Parameters.AddWithValue("@fecha", Date.Now)
            ListAdap = New SqlCeDataAdapter(LSqlCmd)
            Dim ListCommandBuilder As SqlCeCommandBuilder = New SqlCeCommandBuilder(ListAdap)
            Dim ListTable As DataTable = New DataTable
            ListTable.Locale = System.Globalization.CultureInfo.InvariantCulture
            ' Fill is what runs the insert; the table gets no rows and is not used afterwards.
            ListAdap.Fill(ListTable)
            DataGrid1.DataSource = BS1
            Listar()
            ' The notice fires only on equality: with LblTotal at 10, the tenth insert shows it
            ' and an eleventh does not.
            If CDbl(LblIni.Text) = CDbl(LblTotal.Text) Then
                MsgBox("Ha caputado el total de series para este articulo", MsgBoxStyle.Information)
            End If
            iIdent = iIdent + 1
            ' The country stays filled, so several serials can be scanned under one country.
            Txt_Serie.Text = ""
            Txt_Serie.Focus()
            Update()
        End If
    End Sub

    Private Sub Txt_Serie_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Serie.TextChanged
    End Sub

    ''' <summary>
    ''' Reloads the grid with every saved row for the current order and code; all six columns are
    ''' made read-only so the grid can only display them.
    ''' </summary>
    Private Sub Listar()
        Try
            ' The current code's serials: country and serial are columns 4 and 5.
            SqlCmd = New SqlCeCommand("Select Pedido, Bulto, Codigo, Referencia, Pais, Serie From SeriePais Where Pedido = @pedido And Codigo = @codigo", SqlConn)
            SqlCmd.Parameters.AddWithValue("@pedido", Lbl_Pedido.Text)
            SqlCmd.Parameters.AddWithValue("@codigo", Lbl_Codigo.Text)
            InvAdap = New SqlCeDataAdapter(SqlCmd)
            Dim InvdCommandBuilder As SqlCeCommandBuilder = New SqlCeCommandBuilder(InvAdap)
            Dim InvTable As DataTable = New DataTable
            InvTable.Locale = System.Globalization.CultureInfo.InvariantCulture
            InvAdap.Fill(InvTable)
            InvTable.Columns(0).ReadOnly = True
            InvTable.Columns(1).ReadOnly = True
            InvTable.Columns(2).ReadOnly = True
            InvTable.Columns(3).ReadOnly = True
            InvTable.Columns(4).ReadOnly = True
            InvTable.Columns(5).ReadOnly = True
            ' The grid lets go of the old table first: Mono's DataGrid would read the new rows
            ' through the old table's columns and stop taking taps.
            DataGrid1.DataSource = Nothing
            BS1.DataSource = InvTable
            DataGrid1.DataSource = BS1
        Catch ex As System.Data.RowNotInTableException
            MessageBox.Show("No Hay Datos en la base de datos")
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the list and selects the country text so the next typed country replaces it.
    ''' </summary>
    Private Sub BT_Act_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_Act.Click
        DataGrid1.DataSource = BS1
        Listar()
        Txt_Pais.SelectAll()
        Txt_Serie.Text = ""
        Txt_Pais.Focus()
    End Sub
    ''' <summary>
    ''' Writes every row of the order, across all codes, to PS plus the order number .txt,
    ''' overwriting any earlier file; whether or not it writes, it then clears iIdent and returns to
    ''' FrmListCap.
    ''' </summary>
    Private Sub Imprimir()
        If iIdent > 0 Then
            Try
                Dim ArchText As New StreamWriter("\Application\Casio\PaiSeries\PS" & Lbl_Pedido.Text & ".txt", False)
                Using ArchText
                    SqlCmd = New SqlCeCommand("Select Pedido, Bulto, Codigo, Referencia, Pais, Serie, UsuarioPDT, FechaCap, ID From SeriePais Where Pedido = @pedido", SqlConn)
                    SqlCmd.Parameters.AddWithValue("@pedido", Lbl_Pedido.Text)
                    InvReader = SqlCmd.ExecuteReader
                    While InvReader.Read
                        ' One tab-separated line per row; columns 0 to 6 are read with GetString,
                        ' while the capture time and ID go through GetValue and become text
                        ' through the concatenation.
                        ArchText.WriteLine(InvReader.GetString(0) & "" & vbTab & "" & InvReader.GetString(1) & "" & vbTab & "" & InvReader.GetString(2) & "" & vbTab & "" & InvReader.GetString(3) & "" & vbTab & "" & InvReader.GetString(4) & "" & vbTab & "" & InvReader.GetString(5) & "" & vbTab & "" & InvReader.GetString(6) & "" & vbTab & "" & InvReader.GetValue(7) & vbTab & "" & InvReader.GetValue(8))
                    End While
                    InvReader.Close()
                End Using
                MsgBox("El archivo se guardo correctamente", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try
        ElseIf iIdent = 0 Then
            MsgBox("No se realizo ninguna captura", MsgBoxStyle.Exclamation)
        End If
        iIdent = 0
        FrmListCap.Show()
        FrmListCap.TxtCod.Focus()
        Me.Hide()
    End Sub
    Private Sub BT_Regresar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_Regresar.Click
        Imprimir()
    End Sub

    Private Sub FrmListSeriePais_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts with no inserts counted and deletion disarmed.
        iIdent = 0
        StrBorrar = "NO"
    End Sub

    Private Sub BT_Elim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_Elim.Click
        ' If the flag is armed but a box has been emptied, neither branch runs and the button does
        ' nothing.
        If Txt_Pais.Text <> "" And Txt_Serie.Text <> "" And StrBorrar = "SI" Then
            Try
                ' Removes every row that matches order, code, country and serial, so repeated
                ' captures of the same pair are removed together while LblIni drops by only one.
                LSqlCmd = New SqlCeCommand("Delete From SeriePais Where Pedido = @pedido And Codigo = @codigo And Pais = @pais And Serie = @serie", SqlConn)
                LSqlCmd.Parameters.AddWithValue("@pedido", Lbl_Pedido.Text)
                LSqlCmd.Parameters.AddWithValue("@codigo", Lbl_Codigo.Text)
                LSqlCmd.Parameters.AddWithValue("@pais", Txt_Pais.Text)
                LSqlCmd.Parameters.AddWithValue("@serie", Txt_Serie.Text)
                ListAdap = New SqlCeDataAdapter(LSqlCmd)
                Dim ListCommandBuilder As SqlCeCommandBuilder = New SqlCeCommandBuilder(ListAdap)
                Dim ListTable As DataTable = New DataTable
                ListTable.Locale = System.Globalization.CultureInfo.InvariantCulture
                ListAdap.Fill(ListTable)
                DataGrid1.DataSource = BS1
                Listar()
                MsgBox("El Numero de serie: " & Txt_Serie.Text & " se ha eliminado satisfactoriamente")
                ' Disarms deletion, so the next delete needs a fresh tap on the grid.
                StrBorrar = "NO"
                LblIni.Text = LblIni.Text - 1
                Txt_Pais.SelectAll()
                Txt_Serie.Text = ""
                Txt_Pais.Focus()

            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try
        ElseIf StrBorrar = "NO" Then
            MsgBox("Debe seleccionar un numero de serie de la lista", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub DataGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp
        Try
            ' If reading the row fails, for example on an empty grid, the exception is swallowed
            ' before StrBorrar is set, so the deletion state stays as it was.
            Dim line As Long = DataGrid1.CurrentRowIndex()
            Txt_Pais.Text = Trim(DataGrid1.Item(line, 4))
            Txt_Serie.Text = Trim(DataGrid1.Item(line, 5))
            StrBorrar = "SI"
        Catch ex As Exception
        End Try
    End Sub
End Class
