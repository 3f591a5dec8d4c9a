' Lets an operator record the total weight of one order, the order shown in LblPedido, and then
' export that order's lines. Each time the form loads or is activated, mostrarpeso reads any
' weight already stored in PedidoPeso into the entry box, and CalculoPesoPedido sums the package
' weights from ListData as a reference. Saving runs GuardarPeso to insert or update PedidoPeso,
' then ImpSalir writes a tab-separated file and returns to the order screen. Cancelling returns to
' the screen picked by the code in LblSalir. All queries share command, connection and reader
' fields, and each method closes its reader after reading.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization
Imports Devart.Data.Oracle
Imports System.Data.SqlServerCe
Imports System.IO
Public Class FrmListPeso
    ' The weight stored for the order, which GuardarPeso and mostrarpeso both look up.
    Private Const PesoPedido As String = "Select Pedido, Peso From PedidoPeso Where Pedido = @pedido"

#Region "BOTON CANCELAR Y SALIR"
    ''' <summary>
    ''' The calling screen puts a code in LblSalir, and this returns the order number to that
    ''' screen. Any code other than CA, CO or ME leaves the form open.
    ''' </summary>
    Private Sub BT_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Cancel.Click
        If LblSalir.Text = "CA" Then
            FrmListCap.LblPedido.Text = LblPedido.Text
            FrmListCap.Show()
            Me.Hide()
        ElseIf LblSalir.Text = "CO" Then
            FrmListConsultas.LblPedido.Text = LblPedido.Text
            FrmListConsultas.Show()
            Me.Hide()
        ElseIf LblSalir.Text = "ME" Then
            ' ME also clears the package box and focuses it, ready for the next package scan.
            FrmListBulto.LblPedido.Text = LblPedido.Text
            FrmListBulto.Show()
            FrmListBulto.TxtBulto.Text = ""
            FrmListBulto.TxtBulto.Focus()
            Me.Hide()
        End If
    End Sub
#End Region

#Region "BOTON GUARDAR"
    Private Sub BT_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Save.Click
        GuardarPeso()
        ImpSalir()
    End Sub
#End Region

    Private Sub ImpSalir()
        ' Passing False overwrites any earlier file for the same order rather than appending to
        ' it.
        Dim archivo As New StreamWriter("\Application\Casio\Pedido\" & LblPedido.Text & ".txt", False)
        Using archivo
            SqlCmd = New SqlCeCommand("Select Pedido, BultoIni, BultoFin, Referencia, Codigo, Descripcion, Cantidad, KG, M3, UsuarioPDT From ListData Where Pedido = @pedido", SqlConn)
            SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
            InvReader = SqlCmd.ExecuteReader()
            While InvReader.Read()
                Dim valor As String
                ' Only UsuarioPDT is checked for null and written as "0". A null in any other
                ' column makes GetString throw.
                If InvReader.IsDBNull(9) Then
                    valor = "0"
                Else
                    valor = InvReader.GetString(9)
                End If
                ' The columns go out in this order: Pedido, BultoIni, Descripcion, Cantidad, KG,
                ' BultoFin, Codigo, Referencia, the entered weight, M3, UsuarioPDT, and the logged
                ' user. The same entered weight repeats on every line.
                archivo.WriteLine(InvReader.GetString(0) & vbTab & InvReader.GetString(1) & vbTab & InvReader.GetString(5) & vbTab & InvReader.GetString(6) & vbTab & InvReader.GetString(7) & vbTab & InvReader.GetString(2) & vbTab & InvReader.GetString(4) & vbTab & InvReader.GetString(3) & vbTab & TxtPeso.Text & vbTab & InvReader.GetString(8) & vbTab & valor & vbTab & FrmListPedido.LblUserID.Text)
            End While
            InvReader.Close()
        End Using
        MsgBox("El peso para este pedido es: " & TxtPeso.Text & " KG", MsgBoxStyle.Information)
        FrmListPedido.Show()
        FrmListPedido.TxtPedido.Text = ""
        FrmListPedido.TxtPedido.Focus()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Activated fires again whenever the hidden form is shown, so the values are reloaded for
    ''' whatever order LblPedido now holds.
    ''' </summary>
    Private Sub FrmListPeso_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        mostrarpeso()
        CalculoPesoPedido()
    End Sub

    Private Sub FrmListPeso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mostrarpeso()
        CalculoPesoPedido()
    End Sub

    Private Sub TxtPeso_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPeso.KeyDown
        ' An empty box ignores Enter. A positive number only moves focus to Save, where a second
        ' Enter saves through BT_Save_KeyDown.
        If e.KeyCode = Keys.Enter And Not TxtPeso.Text = "" Then
            If Not IsNumeric(TxtPeso.Text) Then
                MsgBox("Solo se permite ingresar numeros", MsgBoxStyle.Critical)
                TxtPeso.SelectAll()
                TxtPeso.Focus()
            ElseIf CDbl(TxtPeso.Text) <= 0 Then
                MsgBox("La cantidad ingresada debe ser mayor a cero", MsgBoxStyle.Exclamation)
                TxtPeso.SelectAll()
                TxtPeso.Focus()
            Else
                BT_Save.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This keeps Save enabled only for a positive number. For example, the "0.0" that mostrarpeso
    ''' puts in for a new order leaves Save disabled. Text that is not numeric, including an empty
    ''' box, takes the first branch, so CDbl never sees it.
    ''' </summary>
    Private Sub TxtPeso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPeso.TextChanged
        Try
            If Not IsNumeric(TxtPeso.Text) Then
                BT_Save.Enabled = False
            ElseIf Not TxtPeso.Text = "" And CDbl(TxtPeso.Text) > 0 Then
                BT_Save.Enabled = True
            ElseIf TxtPeso.Text = "" Or CDbl(TxtPeso.Text) <= 0 Then
                BT_Save.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter pressed while Save has focus saves and leaves, as a click does; other keys do not.
    ''' </summary>
    Private Sub BT_Save_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BT_Save.KeyDown
        If e.KeyCode = Keys.Enter Then
            GuardarPeso()
            ImpSalir()
        End If
    End Sub

    ''' <summary>
    ''' Each package's weight is counted once, on its first row. For example, rows with BultoIni 1,
    ''' 1 and 2 and weights 5, 5 and 3 give 5 + 3 = 8.
    ''' </summary>
    Private Sub CalculoPesoPedido()
        Dim pesoTotal As Double = 0
        Dim ultimo As String = "0"
        Try
            ' Column 2 is the package's first number, so the package's rows come together.
            SqlCmd = New SqlCeCommand("Select Pedido, PesoBulto, BultoIni From ListData Where Pedido = @pedido Order By BultoIni, BultoFin", SqlConn)
            SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
            ' An order with no rows shows 0, not the previous order's total.
            LblPesoOri.Text = CStr(pesoTotal)
            ListReader = SqlCmd.ExecuteReader()
            While ListReader.Read()
                ' A row counts only if its order number, after trimming, equals the label text
                ' exactly.
                If LblPedido.Text = Trim(ListReader.GetString(0)) Then
                    ' The check compares only with the previous row. That is why the query order
                    ' matters: unsorted rows from one package would be counted more than once.
                    If ultimo <> Trim(ListReader.GetString(2)) Then
                        pesoTotal += CDbl(ListReader.GetString(1))
                        LblPesoOri.Text = CStr(pesoTotal)
                    End If
                    ultimo = Trim(ListReader.GetString(2))
                End If
            End While
            ListReader.Close()
        Catch ex As Exception
            MsgBox(ex.Message.ToString(), MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Checks for an existing row first, so each order keeps a single PedidoPeso row. It then
    ''' inserts or updates, storing the weight as the text typed.
    ''' </summary>
    Private Sub GuardarPeso()
        Try
            Dim encontrado As Boolean = False
            SqlCmd = New SqlCeCommand(PesoPedido, SqlConn)
            SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
            ListReader = SqlCmd.ExecuteReader()
            While ListReader.Read()
                If LblPedido.Text = Trim(ListReader.GetString(0)) Then
                    encontrado = True
                End If
            End While
            ListReader.Close()
            If Not encontrado Then
                Try
                    SqlCmd = New SqlCeCommand("Insert Into PedidoPeso (Pedido, Peso) Values (@pedido, @peso)", SqlConn)
                    SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
                    SqlCmd.Parameters.AddWithValue("@peso", TxtPeso.Text)
                    InvAdap = New SqlCeDataAdapter(SqlCmd)
                    Dim cmdBuilder As New SqlCeCommandBuilder(InvAdap)
                    Dim tabla As New DataTable()
                    tabla.Locale = CultureInfo.InvariantCulture
                    ' Fill runs the insert through the adapter. The table is not used afterwards.
                    InvAdap.Fill(tabla)
                Catch ex As Exception
                    MsgBox(ex.Message.ToString(), MsgBoxStyle.OkOnly)
                End Try
            Else
                Try
                    SqlCmd = New SqlCeCommand("Update PedidoPeso Set Peso = @peso Where Pedido = @pedido", SqlConn)
                    SqlCmd.Parameters.AddWithValue("@peso", TxtPeso.Text)
                    SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
                    InvAdap = New SqlCeDataAdapter(SqlCmd)
                    Dim cmdBuilder As New SqlCeCommandBuilder(InvAdap)
                    Dim tabla As New DataTable()
                    tabla.Locale = CultureInfo.InvariantCulture
                    InvAdap.Fill(tabla)
                Catch ex As Exception
                    MsgBox(ex.Message.ToString(), MsgBoxStyle.OkOnly)
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString(), MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' When a row is found, the stored weight fills both the reference label and the entry box and
    ''' is selected, so typing replaces it.
    ''' </summary>
    Private Sub mostrarpeso()
        Try
            Dim encontrado As Boolean = False
            SqlCmd = New SqlCeCommand(PesoPedido, SqlConn)
            SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
            ListReader = SqlCmd.ExecuteReader()
            While ListReader.Read()
                If LblPedido.Text = Trim(ListReader.GetString(0)) Then
                    encontrado = True
                    LblPesoReal.Text = Trim(ListReader.GetString(1))
                    TxtPeso.Text = Trim(ListReader.GetString(1))
                    TxtPeso.SelectAll()
                    TxtPeso.Focus()
                End If
            End While
            ListReader.Close()
            ' With no stored weight, the label shows "0" and the box shows "0.0".
            If Not encontrado Then
                LblPesoReal.Text = "0"
                TxtPeso.Text = "0.0"
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString(), MsgBoxStyle.OkOnly)
        End Try
    End Sub

End Class
