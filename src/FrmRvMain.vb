' Runs the main order review screen. It loads the orders from RvPedido into a grid and lets the
' user pick one by tapping a row. It then passes that order, with its client and country, to the
' capture or consultation screen. On load, Iniciar shows the last-update value and preselects an
' order, and each activation calls Listar to rebind the grid. The screen also writes a per-order
' text report from RvDetalle that compares system and captured quantities.
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Globalization
Imports System.IO

Public Class FrmRvMain

    ''' <summary>
    ''' Holds the result of the latest Yes/No MsgBox, which is compared against vbNo.
    ''' </summary>
    Dim quest As Integer
    ''' <summary>
    ''' Client and Pais are set together with TxtPedido, either by Iniciar or by a grid tap, and
    ''' fill the capture screen labels and the report header.
    ''' </summary>
    Dim Client As String
    Dim Pais As String

    ''' <summary>
    ''' Runs on every activation, so coming back to this form rebinds the grid and reloads the order
    ''' list from the database.
    ''' </summary>
    Private Sub FrmRvMain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.DataGrid1.DataSource = Me.BSList
        Listar()
    End Sub

    ''' <summary>
    ''' Load runs before the first activation, so Iniciar's preselected order is in place before
    ''' Listar first fills the grid.
    ''' </summary>
    Private Sub FrmRvMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Iniciar()
    End Sub

    Private Sub Button_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back.Click
        FrmInicio.Show()
        Me.Hide()
    End Sub

    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        If TxtPedido.Text <> "" Then
            ' The capture form is shown before its labels are filled and its code box is focused.
            ' Focus only takes effect on a visible control, so moving Show lower would leave the
            ' cursor elsewhere.
            FrmRvCap.Show()
            FrmRvCap.LblPedido.Text = TxtPedido.Text
            FrmRvCap.LblCliente.Text = Client
            FrmRvCap.LblPais.Text = Pais
            FrmRvCap.TxtCodigo.Text = ""
            FrmRvCap.TxtCodigo.Focus()
            Me.Hide()
        End If
    End Sub

    Private Sub TxtUbi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPedido.KeyDown
        ' Enter in the order box only moves focus to Button_Next, and a second Enter there opens
        ' the capture screen. With an empty box, Enter does nothing.
        If e.KeyData = Keys.Enter And TxtPedido.Text <> "" Then
            Button_Next.Focus()
        End If
    End Sub

    Private Sub Button_Next_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button_Next.KeyDown
        ' Mirrors Button_Next_Click for keyboard use, so any change to what is handed to FrmRvCap
        ' must be made in both places.
        If e.KeyData = Keys.Enter And TxtPedido.Text <> "" Then
            FrmRvCap.Show()
            FrmRvCap.LblPedido.Text = TxtPedido.Text
            FrmRvCap.LblCliente.Text = Client
            FrmRvCap.LblPais.Text = Pais
            FrmRvCap.TxtCodigo.Text = ""
            FrmRvCap.TxtCodigo.Focus()
            Me.Hide()
        End If
    End Sub

    Private Sub Button_Elim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Elim.Click
        If TxtPedido.Text <> "" Then
            ' Two separate Yes answers are needed, and a No at either prompt returns focus to the
            ' button.
            quest = MsgBox("¿Desea Eliminar El Pedido?", MsgBoxStyle.YesNo)
            If quest = vbNo Then
                Button_Elim.Focus()
            Else
                quest = MsgBox("¿Esta seguro que desea eliminar Este pedido?", MsgBoxStyle.YesNo)
                If quest = vbNo Then
                    Button_Elim.Focus()
                Else
                    MsgBox("El Proceso tomara unos cuantos segundos, Presione Enter y Espere...", MsgBoxStyle.OkOnly)
                    InvAdap = New SqlCeDataAdapter(SqlCmd)

                    Dim Cb As New SqlCeCommandBuilder(InvAdap)

                    Dim dt As New DataTable
                    dt.Locale = CultureInfo.InvariantCulture
                    InvAdap.Fill(dt)

                    InvAdap = New SqlCeDataAdapter(SqlCmd)
                    Dim Cb1 As New SqlCeCommandBuilder(InvAdap)
                    Dim dt1 As New DataTable
                    dt1.Locale = CultureInfo.InvariantCulture
                    InvAdap.Fill(dt1)
                    MsgBox("El pedido: " & TxtPedido.Text & " Ha sido Eliminado", MsgBoxStyle.OkOnly)
                End If
            End If

        End If
    End Sub

    Private Sub Button_Gen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Gen.Click
        Dim Reporte As StreamWriter

        If TxtPedido.Text <> "" Then
            quest = MsgBox("¿Desea generar el reporte?", MsgBoxStyle.YesNo)
            If quest = vbNo Then
                Button_Gen.Focus()
            Else
                Dim Total_sist As Integer
                Dim Total_cap As Integer
                Total_sist = 0
                Total_cap = 0
                ' The file is named after the order number and is overwritten if it exists; for
                ' order 123 it is 123.txt in the Reportes folder.
                Reporte = New StreamWriter("\Application\Casio\Revision\Reportes\" & TxtPedido.Text & ".txt")
                Reporte.WriteLine("No. Pedido: " & TxtPedido.Text & " - Nombre del Cliente: " & Client & " - Pais: " & Pais)
                Reporte.WriteLine(" ")
                Reporte.WriteLine("No. Pedido" & ControlChars.Tab & "Referencia" & ControlChars.Tab & "Codigo       " & ControlChars.Tab & "Cantidad Sist." & ControlChars.Tab & "Cantidad Cap." & ControlChars.Tab & "Peso    " & ControlChars.Tab & "M3     ")
                SqlCmd = New SqlCeCommand("Select Pedido, Referencia, Codigo, CantSist, M3U, KGU, COALESCE(CantCap, 0), COALESCE(KG, 0), COALESCE(M3, 0) From RvDetalle Where Pedido = @pedido", SqlConn)
                SqlCmd.Parameters.AddWithValue("@pedido", TxtPedido.Text)
                InvReader = SqlCmd.ExecuteReader()
                Do While InvReader.Read()
                    ' Appending spaces to the trimmed value and taking Mid pads or cuts a field to
                    ' a fixed width, so order "123" becomes "123" plus seven spaces and the
                    ' tab-separated columns line up. Weight gets six decimals and M3 gets four.
                    ' Columns 6 to 8 come from COALESCE, so missing captured values print as 0.
                    Reporte.WriteLine(Mid((Trim(InvReader.GetString(0)) & Space(10)), 1, 10) & ControlChars.Tab & Trim(InvReader.GetString(1)) & ControlChars.Tab & Trim(InvReader.GetString(2)) & ControlChars.Tab & Mid((Trim(InvReader.GetString(3))) & Space(14), 1, 14) & ControlChars.Tab & Mid((Trim(InvReader.GetString(6))) & Space(13), 1, 13) & ControlChars.Tab & FormatNumber((Trim(InvReader.GetString(7))), 6) & ControlChars.Tab & FormatNumber((Trim(InvReader.GetString(8))), 4))
                    Total_sist = Total_sist + CDbl(Trim(InvReader.GetString(3)))
                    Total_cap = Total_cap + CDbl(Trim(InvReader.GetString(6)))
                Loop
                InvReader.Close()
                Reporte.WriteLine(" ")
                Reporte.WriteLine("                            Total en Sist. = " & Total_sist & "     Total Cap. = " & Total_cap)
                Reporte.WriteLine(" ")
                ' Compares the captured total with the system total: equal means complete, fewer
                ' means incomplete and more means exceeded. For example, system 10 and captured 8
                ' prints Pedido Incompleto.
                If Total_cap = Total_sist Then
                    Reporte.WriteLine("                                        Pedido Completo")
                ElseIf Total_cap < Total_sist Then
                    Reporte.WriteLine("                                        Pedido Incompleto")
                ElseIf Total_cap > Total_sist Then
                    Reporte.WriteLine("                                        El Pedido Esta Excedido")
                End If
                ' Closing flushes the writer, so the file is only complete after this line.
                Reporte.Close()

                MsgBox("Se ha generado el reporte", MsgBoxStyle.OkOnly)
            End If
        End If
    End Sub

    Private Sub Listar()
        Dim InvTab As DataTable

        Try
            InvAdap = New SqlCeDataAdapter(New SqlCeCommand("Select Pedido, Cliente, Pais From RvPedido", SqlConn))
            Dim Cb As New SqlCeCommandBuilder(InvAdap)
            InvTab = New DataTable
            InvTab.Locale = CultureInfo.InvariantCulture

            ' Fill the DataTable
            InvAdap.Fill(InvTab)
            ' The three columns are made read-only so the grid cannot edit order, client or
            ' country in the bound table.
            InvTab.Columns(0).ReadOnly = True
            InvTab.Columns(1).ReadOnly = True
            InvTab.Columns(2).ReadOnly = True

            ' The grid lets go of the old table first: Mono's DataGrid would read the new rows
            ' through the old table's columns and stop taking taps.
            DataGrid1.DataSource = Nothing
            BSList.DataSource = InvTab
            DataGrid1.DataSource = BSList

        Catch ex As RowNotInTableException
            ' A RowNotInTableException is reported as an empty database, and any other error is
            ' shown with the Listar prefix.
            MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            MsgBox("Listar:" & ex.Message.ToString)
        End Try
    End Sub

    Private Sub DataGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp
        Try
            Dim currRow As Long
            currRow = DataGrid1.CurrentRowIndex
            ' Columns 0, 1 and 2 of the selected row are taken as order, client and country, and
            ' are later handed to the capture screen. With no current row the read throws and the
            ' tap is ignored.
            TxtPedido.Text = Trim(CStr(DataGrid1.Item(CInt(currRow), 0)))
            Client = Trim(CStr(DataGrid1.Item(CInt(currRow), 1)))
            Pais = Trim(CStr(DataGrid1.Item(CInt(currRow), 2)))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BT_Cons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Cons.Click
        If TxtPedido.Text <> "" Then
            ' The consultation screen receives only the order number, not the client or country.
            FrmRvCon.LblPedido.Text = TxtPedido.Text
            FrmRvCon.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub Iniciar()

        ' Only the row whose Clave is "01" is used, and its Valor becomes the last-update text;
        ' rows with other keys are skipped.
        SqlCmd = New SqlCeCommand("Select Clave, Valor From RvActualiza", SqlConn)
        InvReader = SqlCmd.ExecuteReader()

        Do While InvReader.Read()

            If Trim(InvReader.GetString(0)) = "01" Then
                LblLastUp.Text = Trim(InvReader.GetString(1))
            End If

        Loop
        InvReader.Close()

        SqlCmd = New SqlCeCommand("Select Pedido, Cliente, Pais From RvPedido", SqlConn)
        InvReader = SqlCmd.ExecuteReader()
        ' Each row overwrites the previous one, so after the loop the last row read from RvPedido
        ' is the selected order. With no rows, TxtPedido, Client and Pais keep their earlier
        ' values.
        Do While InvReader.Read()


            TxtPedido.Text = Trim(InvReader.GetString(0))
            Client = Trim(InvReader.GetString(1))
            Pais = Trim(InvReader.GetString(2))
        Loop
        InvReader.Close()
    End Sub
End Class
