' Records counted quantities for the lines of one order, shown in LblPedido, in the RvDetalle
' table, and writes a text report when counting ends. Typing a code or reference and pressing
' Enter runs Busqueda, which loads that line's unit M3, unit KG, system quantity and quantity
' counted so far into labels. Enter in the quantity box then adds the entry to the accumulated
' count, and CrearActualizacion plus an adapter Fill store it. The exit button checks whether any
' line was counted and, if so, GenerarFile writes the report and passes the order to FrmRvCon with
' a completeness flag. The form-level Cant, M3 and Kg carry the computed values from the key
' handler into the update command.
Imports System.IO
Public Class FrmRvCap
    Dim Code As String
    ''' <summary>
    ''' Counted total for the current code; being an Integer, it rounds the Double sums assigned to
    ''' it, so an entry of 2.5 on 0 accumulated stores 2.
    ''' </summary>
    Dim Cant As Integer
    ''' <summary>
    ''' Report outcome set by GenerarFile: 0 complete, 1 short of the system total, 2 over it.
    ''' </summary>
    Dim iDif As Integer
    ''' <summary>
    ''' Declared without a type, so they hold Object values; they carry the line's total volume and
    ''' weight, unit value times Cant, into CrearActualizacion.
    ''' </summary>
    Dim M3, Kg
    ' The order's lines, uncounted ones as 0, in the column order both readers take them.
    Private Const LineasPedido As String = "Select Pedido, Referencia, CantSist, M3U, KGU, COALESCE(CantCap, 0), COALESCE(KG, 0), COALESCE(M3, 0), Descripcion, Codigo From RvDetalle Where Pedido = @pedido"

    Private Sub FrmRvCap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub TxtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodigo.KeyDown
        ' Enter on a non-empty box starts the search; Enter on an empty box does nothing.
        If e.KeyData = Keys.Enter And TxtCodigo.Text <> "" Then
            Busqueda()
        End If
    End Sub

    Private Sub Button_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Salir.Click
        LblCodigo.Text = "" : LblCant.Text = ""
        Dim iRows As Integer = 0
        Dim iRows2 As Integer = 0
        ' The order's lines, then those not counted: equal counts mean nothing was counted.
        SqlCmd = New SqlServerCe.SqlCeCommand("Select Count(*) From RvDetalle Where Pedido = @pedido", SqlConn)
        SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
        InvReader = SqlCmd.ExecuteReader
        Do While InvReader.Read
            iRows = InvReader.GetValue(0)
        Loop
        InvReader.Close()
        SqlCmd = New SqlServerCe.SqlCeCommand("Select Count(*) From RvDetalle Where Pedido = @pedido And CantCap Is Null", SqlConn)
        SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
        InvReader = SqlCmd.ExecuteReader
        Do While InvReader.Read
            iRows2 = InvReader.GetValue(0)
        Loop
        InvReader.Close()
        ' If every line of the order still has a null CantCap, no report is written and the main
        ' form returns; otherwise the report is generated.
        If iRows = iRows2 Then
            MsgBox("No se realizo ninguna captura")
            FrmRvMain.Show()
            Me.Hide()
        ElseIf iRows <> iRows2 Then
            GenerarFile()
        End If

    End Sub

    Private Sub TxtCant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCant.KeyDown
        If e.KeyData = Keys.Enter And TxtCant.Text <> "" Then
            If IsNumeric(TxtCant.Text) Then
                ' Entries longer than seven characters are discarded and must be retyped.
                If TxtCant.TextLength > 7 Then
                    TxtCant.Text = ""
                Else
                    ' The order lines are read again only to find the row of the code on screen;
                    ' the numbers come from the labels filled by Busqueda.
                    USqlCmd = New SqlServerCe.SqlCeCommand(LineasPedido, SqlConn)
                    USqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
                    RevReader = USqlCmd.ExecuteReader
                    Do While RevReader.Read()
                        If LblPedido.Text = Trim(RevReader.GetString(0)) And LblCod.Text = Trim(RevReader.GetString(9)) Then
                            ' An entry that keeps accumulated plus entry below the system
                            ' quantity, or makes it equal in the next branch, is saved; with
                            ' system 10 and accumulated 4, an entry of 6 is stored as 10 but 7 is
                            ' rejected as 11.
                            If CDbl(TxtCant.Text) + CDbl(LblAcu.Text) < CDbl(LblSist.Text) Then

                                Cant = CDbl(LblAcu.Text) + CDbl(TxtCant.Text)
                                M3 = CDbl(LblM3.Text) * Cant
                                Kg = CDbl(LblKG.Text) * Cant

                                CrearActualizacion()
                                ' Fill executes SqlCmd, the UPDATE built just above, as its select
                                ' command, and that execution is what writes the row.
                                RevAdap = New SqlServerCe.SqlCeDataAdapter(SqlCmd)
                                Dim Revupd = New SqlServerCe.SqlCeCommandBuilder(RevAdap)
                                Dim Revtbl = New DataTable()
                                Revtbl.Locale = Globalization.CultureInfo.InvariantCulture
                                RevAdap.Fill(Revtbl)

                                ' Echoes the last saved code and total; clearing TxtCodigo fires
                                ' its TextChanged handler, which blanks the line labels for the
                                ' next scan.
                                LblCodigo.Text = TxtCodigo.Text
                                LblCant.Text = Cant
                                TxtCodigo.Text = ""
                                TxtCodigo.Focus()
                            ElseIf CDbl(TxtCant.Text) + CDbl(LblAcu.Text) = CDbl(LblSist.Text) Then

                                Cant = CDbl(LblAcu.Text) + CDbl(TxtCant.Text)
                                M3 = CDbl(LblM3.Text) * Cant
                                Kg = CDbl(LblKG.Text) * Cant

                                CrearActualizacion()
                                RevAdap = New SqlServerCe.SqlCeDataAdapter(SqlCmd)
                                Dim Revupd = New SqlServerCe.SqlCeCommandBuilder(RevAdap)
                                Dim Revtbl = New DataTable()
                                Revtbl.Locale = Globalization.CultureInfo.InvariantCulture
                                RevAdap.Fill(Revtbl)

                                LblCodigo.Text = TxtCodigo.Text
                                LblCant.Text = Cant
                                TxtCodigo.Text = ""
                                TxtCodigo.Focus()

                            ElseIf CDbl(TxtCant.Text) + CDbl(LblAcu.Text) > CDbl(LblSist.Text) Then
                                MsgBox("La cantidad Exece del Total en el Sistema")
                                TxtCant.SelectAll()
                            End If
                        End If
                    Loop
                    RevReader.Close()
                End If
            ElseIf Not IsNumeric(TxtCant.Text) Then
                TxtCant.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' The update that stores the counted total Cant with its KG and M3 for the code on screen.
    ''' </summary>
    Private Sub CrearActualizacion()
        ' Matches by order and code, so every row of this order with that code receives the same
        ' values.
        SqlCmd = New SqlServerCe.SqlCeCommand("Update RvDetalle Set CantCap = @cant, KG = @kg, M3 = @m3 Where Pedido = @pedido And Codigo = @codigo", SqlConn)
        SqlCmd.Parameters.AddWithValue("@cant", Cant)
        SqlCmd.Parameters.AddWithValue("@kg", Kg)
        SqlCmd.Parameters.AddWithValue("@m3", M3)
        SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
        SqlCmd.Parameters.AddWithValue("@codigo", LblCod.Text)
    End Sub

    Private Sub TxtCant_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCant.TextChanged

    End Sub
    ''' <summary>
    ''' Scans all lines of the order and accepts a match on either Codigo or Referencia; if several
    ''' rows match, the labels keep the last one read.
    ''' </summary>
    Private Sub Busqueda()
        Dim encontrado As Boolean
        encontrado = False
        RSqlCmd = New SqlServerCe.SqlCeCommand("Select Codigo, Referencia, M3U, KGU, CantSist, CantCap From RvDetalle Where Pedido = @pedido", SqlConn)
        RSqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
        RevReader = RSqlCmd.ExecuteReader
        Do While RevReader.Read
            If Trim(RevReader.GetString(0)) = TxtCodigo.Text Or Trim(RevReader.GetString(1)) = TxtCodigo.Text Then
                encontrado = True
                LblCod.Text = Trim(RevReader.GetString(0))
                LblRef.Text = Trim(RevReader.GetString(1))
                LblM3.Text = Trim(RevReader.GetString(2))
                LblKG.Text = Trim(RevReader.GetString(3))
                LblSist.Text = Trim(RevReader.GetString(4))
                ' A null CantCap means the line is not yet counted, shown as an accumulated 0.
                If Not RevReader.IsDBNull(5) Then
                    LblAcu.Text = Trim(RevReader.GetString(5))
                Else
                    LblAcu.Text = "0"
                End If
                ' A match enables the quantity box and moves focus there, so the next Enter
                ' records a count.
                TxtCant.Enabled = True

                TxtCant.Focus()
            End If
        Loop
        RevReader.Close()

        ' With no match, the code is rejected and cleared for a new scan.
        If encontrado = False Then
            MsgBox("Este codigo " & TxtCodigo.Text & " no pertenece a este pedido")
            TxtCodigo.Text = "" : TxtCodigo.Focus()
        End If
    End Sub

    Private Sub TxtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodigo.TextChanged

        ' Clearing the code blanks the line's labels and quantity, while LblCod keeps its value.
        If TxtCodigo.Text = "" Then
            LblRef.Text = ""
            LblM3.Text = ""
            LblKG.Text = ""
            LblSist.Text = ""
            LblAcu.Text = ""
            TxtCant.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Writes the order report to a text file named after the order, replacing any earlier one,
    ''' then classifies the order by comparing summed system and counted quantities.
    ''' </summary>
    Private Sub GenerarFile()
        Dim iTotalSist As Integer = 0
        Dim iTotalCap As Integer = 0
        'Export The files
        iDif = 0
        'Generar Reporte
        Dim MiArchivo As StreamWriter
        MiArchivo = New StreamWriter("\Application\Casio\Revision\Reportes\" & LblPedido.Text & ".txt")
        MiArchivo.WriteLine("No. Pedido: " & LblPedido.Text & " - Nombre del Cliente: " & LblCliente.Text & " - Pais: " & LblPais.Text & " - Fecha: " & Date.Now)
        MiArchivo.WriteLine(" ")
        'No. Pedido[tab]Referencia[tab]Codigo[tab]Cantidad Sist.[tab]Cantidad Cap.[tab]Peso[tab]M3
        MiArchivo.WriteLine("No. Pedido" & vbTab & "Referencia" & vbTab & "Codigo       " & vbTab & "Cantidad Sist." & vbTab & "Cantidad Cap." & vbTab & "Peso    " & vbTab & "M3     ")
        SqlCmd = New SqlServerCe.SqlCeCommand(LineasPedido, SqlConn)
        SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
        InvReader = SqlCmd.ExecuteReader
        Do While InvReader.Read
            ' Order, system and counted columns are padded with spaces and cut to fixed widths by
            ' Mid; order 123 becomes 123 followed by seven spaces, and a longer value is
            ' truncated. Weight gets six decimals and volume four.
            MiArchivo.WriteLine(Mid(Trim(InvReader.GetString(0)) & "          ", 1, 10) & vbTab & Trim(InvReader.GetString(1)) & vbTab & Trim(InvReader.GetString(9)) & vbTab & Mid(Trim(InvReader.GetString(2)) & "              ", 1, 14) & vbTab & Mid(Trim(InvReader.GetString(5)) & "             ", 1, 13) & vbTab & FormatNumber(Trim(InvReader.GetString(6)), 6) & vbTab & FormatNumber(Trim(InvReader.GetString(7)), 4))
            ' The totals are Integer, so each Double sum is rounded as it is stored; uncounted
            ' lines add 0 through the COALESCE in the query.
            iTotalSist = iTotalSist + CDbl(Trim(InvReader.GetString(2)))
            iTotalCap = iTotalCap + CDbl(Trim(InvReader.GetString(5)))
        Loop
        InvReader.Close()

        'Forma archivo
        MiArchivo.Flush()
        MiArchivo.WriteLine(" ")
        MiArchivo.WriteLine("                            Total en Sist. = " & iTotalSist & "     Total Cap. = " & iTotalCap)
        MiArchivo.WriteLine(" ")
        ' For system quantities 10 and 5 against counted 10 and 3, the totals are 15 and 13,
        ' giving Pedido Incompleto and iDif 1.
        If iTotalCap = iTotalSist Then
            MiArchivo.WriteLine("                                        Pedido Completo")
            iDif = 0
        ElseIf iTotalCap < iTotalSist Then
            MiArchivo.WriteLine("                                      Pedido Incompleto")
            iDif = 1
        ElseIf iTotalCap > iTotalSist Then
            MiArchivo.WriteLine("                                El Pedido Esta Excedido")
            iDif = 2
        End If
        MiArchivo.Close()
        MsgBox("Se ha generado el reporte")
        ' Only complete (C) and incomplete (D) orders go on to FrmRvCon; with iDif 2 this form
        ' stays open after the message.
        If iDif = 0 Then
            'Dif = C : Pedidos RV Completos
            FrmRvCon.LblPedido.Text = LblPedido.Text
            FrmRvCon.LblDif.Text = "C"
            FrmRvCon.Show()
            Me.Hide()
        ElseIf iDif = 1 Then
            'Dif = D : Pedidos RV Incompletos
            FrmRvCon.LblPedido.Text = LblPedido.Text
            FrmRvCon.LblDif.Text = "D"
            FrmRvCon.Show()
            Me.Hide()
        End If
    End Sub

End Class
