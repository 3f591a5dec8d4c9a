' Shows the detail rows of the order number held in LblPedido, read from the RvDetalle table of a
' SQL Server Compact database, in three views: all items, items whose captured quantity differs
' from the system quantity, and items that have a captured quantity. Each view method builds a
' parameterized query on the shared SqlCmd and SqlConn, fills a new DataTable and rebinds BSList,
' which DataGrid1 displays. LblDif holds the active filter: "D" or "C" makes Load and Activated
' rerun that view.
Imports System.Data.SqlServerCe
Imports System.Globalization
Public Class FrmRvCon
    Private Sub Button_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Salir.Click
        ' Clearing LblDif stops Load and Activated from reapplying a filtered view the next time
        ' the form is shown.
        LblDif.Text = ""
        FrmRvMain.Show()
        FrmRvMain.Focus()
        Me.Hide()
    End Sub
    Private Sub Listar()
        Try
            ' COALESCE turns a missing capture into 0, so uncaptured items show CantCap as 0
            ' rather than empty.
            SqlCmd = New SqlCeCommand("Select Codigo, Referencia, CantSist, COALESCE(CantCap, 0) As CantCap From RvDetalle Where Pedido = @pedido", SqlConn)
            SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
            InvAdap = New SqlCeDataAdapter(SqlCmd)
            ' The builder generates insert, update and delete commands for InvAdap, so an Update
            ' call on that adapter can write edited CantCap values back.
            Dim InvBuild As New SqlCeCommandBuilder(InvAdap)
            Dim InvTable As New DataTable
            ' With the invariant culture, sorting and number formatting in the table do not depend
            ' on the device's regional settings.
            InvTable.Locale = CultureInfo.InvariantCulture
            InvAdap.Fill(InvTable)
            ' Indexes 0 to 2 need the query to return at least three columns; fewer raise an
            ' exception that the last Catch below shows.
            InvTable.Columns(0).ReadOnly = True
            InvTable.Columns(1).ReadOnly = True
            InvTable.Columns(2).ReadOnly = True
            ' Replacing the binding source's data refreshes DataGrid1, which shows BSList.
            BSList.DataSource = InvTable
        Catch rowNotInTableEx As RowNotInTableException
            MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub
    Private Sub Button_Org_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Org.Click
        LblDif.Text = ""
        DataGrid1.DataSource = BSList
        Listar()
    End Sub
    Private Sub Diferencia()
        Try
            ' Missing captures count as 0. For example, CantSist 5 with CantCap null compares 0 <>
            ' 5 and is listed. CantSist 0 with CantCap null is not listed.
            SqlCmd = New SqlCeCommand("Select Codigo, Referencia, CantSist, COALESCE(CantCap, 0) As CantCap From RvDetalle Where Pedido = @pedido And COALESCE(CantCap, 0) <> CantSist", SqlConn)
            SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
            InvAdap = New SqlCeDataAdapter(SqlCmd)
            Dim InvBuild As New SqlCeCommandBuilder(InvAdap)
            Dim InvTable As New DataTable
            InvTable.Locale = CultureInfo.InvariantCulture
            InvAdap.Fill(InvTable)
            InvTable.Columns(0).ReadOnly = True
            InvTable.Columns(1).ReadOnly = True
            InvTable.Columns(2).ReadOnly = True
            BSList.DataSource = InvTable
        Catch rowNotInTableEx As RowNotInTableException
            MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub Button_Dif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Dif.Click
        ' Unlike the other view buttons, this one leaves LblDif unchanged.
        DataGrid1.DataSource = BSList
        Diferencia()
    End Sub
    Private Sub Capturado()
        Try
            ' Rows with no capture are excluded here, but rows captured as 0 still appear.
            SqlCmd = New SqlCeCommand("Select Codigo, Referencia, CantSist, COALESCE(CantCap, 0) As CantCap From RvDetalle Where Pedido = @pedido And CantCap Is Not Null", SqlConn)
            SqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
            InvAdap = New SqlCeDataAdapter(SqlCmd)
            Dim InvBuild As New SqlCeCommandBuilder(InvAdap)
            Dim InvTable As New DataTable
            InvTable.Locale = CultureInfo.InvariantCulture
            InvAdap.Fill(InvTable)
            InvTable.Columns(0).ReadOnly = True
            InvTable.Columns(1).ReadOnly = True
            InvTable.Columns(2).ReadOnly = True
            BSList.DataSource = InvTable
        Catch rowNotInTableEx As RowNotInTableException
            MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub Button_Cap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cap.Click
        LblDif.Text = ""
        DataGrid1.DataSource = BSList
        Capturado()
    End Sub

    Private Sub FrmRvCon_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        DataGrid1.DataSource = BSList
        ' Activated fires each time the form comes back to the front, so a filtered view is
        ' queried again. With LblDif empty, the grid keeps whatever BSList already holds.
        If LblDif.Text = "D" Then
            Diferencia()
        ElseIf LblDif.Text = "C" Then
            Capturado()
        End If
    End Sub

    Private Sub FrmRvCon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGrid1.DataSource = BSList
        If LblDif.Text = "D" Then
            Diferencia()
        ElseIf LblDif.Text = "C" Then
            Capturado()
        End If
    End Sub
End Class
