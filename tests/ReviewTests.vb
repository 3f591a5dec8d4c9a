Imports BeltaLor.My

''' <summary>"Revision Previa" from the main menu, on the handheld's local tables.</summary>
Public Class ReviewTests
    ''' <summary>
    ''' Report files are written here, one per order, named by the order number with a .txt
    ''' extension.
    ''' </summary>
    Private Const Reports As String = Db.Casio & "Revision/Reportes/"

    ''' <summary>
    ''' Rebuilds the three review tables with two orders: 7001 has two uncounted-by-default items,
    ''' and 7002 has one item already counted 6 of 6, with 3 kg and 0.6 m3. The counted argument is
    ''' pasted into the SQL as B100's captured quantity, so the default leaves it uncounted and "10"
    ''' makes it match its system quantity.
    ''' </summary>
    Private Shared Sub Orders(Optional ByVal counted As String = "NULL")
        Db.Fresh("RvActualiza", "RvPedido", "RvDetalle")
        ' The '01' row is inserted after the '02' row, yet the orders screen is expected to show
        ' the '01' row's text as its last update.
        Db.Exec("INSERT INTO RvActualiza VALUES ('02', 'otra'), ('01', '14/12/2026 18:00');" &
                "INSERT INTO RvPedido VALUES ('7001', 'CLI A', 'MEXICO'), ('7002', 'CLI B', 'PERU');" &
                "INSERT INTO RvDetalle VALUES ('7001', 'B100', 10, 0.25, 4.5, " & counted & ", NULL, NULL, 'SILLA', '7502'), ('7001', 'B200', 2, 0.8, 12, NULL, NULL, NULL, 'MESA', '7503'), ('7002', 'B300', 6, 0.1, 0.5, 6, 3, 0.6, 'COJIN', '7504')")
    End Sub

    ''' <summary>Main menu, "Revision Previa", a tap on an order's row.</summary>
    Private Shared Function OpenOrders(ByVal row As Integer) As FrmRvMain
        ' Logs in through MainMenu, opens the review screen and activates it, as the handheld
        ' would, before tapping the given row to pick that order.
        MainMenu().BT_Rev.PerformClick()
        Dim main = MyProject.Forms.FrmRvMain
        Activate(main)
        Tap(main.DataGrid1, row)
        Return main
    End Function

    ''' <summary>
    ''' Types an item code and then a quantity, each confirmed with Enter as the keypad sends it;
    ''' returning the same form lets calls be chained, as in the finishing test.
    ''' </summary>
    Private Shared Function Count(ByVal capture As FrmRvCap, ByVal code As String, ByVal quantity As String) As FrmRvCap
        capture.TxtCodigo.Text = code
        Press(capture.TxtCodigo, Keys.Enter)
        capture.TxtCant.Text = quantity
        Press(capture.TxtCant, Keys.Enter)
        Return capture
    End Function

    <Fact>
    Public Sub OrdersAreListedPickedAndOpened()
        Orders()
        Run(Sub()
                MainMenu().BT_Rev.PerformClick()
                Dim main = MyProject.Forms.FrmRvMain
                Activate(main)
                ' Before any tap the picked order is 7002, the second seeded row, while the grid's
                ' first row lists 7001 with its client and country.
                Assert.Equal("14/12/2026 18:00", main.LblLastUp.Text)
                Assert.Equal("7002", main.TxtPedido.Text)
                Assert.Equal("7001|CLI A|MEXICO", String.Join("|", main.DataGrid1.Item(0, 0), main.DataGrid1.Item(0, 1), main.DataGrid1.Item(0, 2)))
                ' Tapping row 0 picks 7001, which the capture and consult screens then both carry.
                Tap(main.DataGrid1, 0)
                Assert.Equal("7001", main.TxtPedido.Text)
                main.Button_Next.PerformClick()
                Dim capture = MyProject.Forms.FrmRvCap
                Assert.True(capture.Visible)
                Assert.Equal("7001|CLI A|MEXICO", String.Join("|", capture.LblPedido.Text, capture.LblCliente.Text, capture.LblPais.Text))
                capture.Button_Salir.PerformClick()
                Assert.True(main.Visible)
                main.BT_Cons.PerformClick()
                Assert.True(MyProject.Forms.FrmRvCon.Visible)
                Assert.Equal("7001", MyProject.Forms.FrmRvCon.LblPedido.Text)
                MyProject.Forms.FrmRvCon.Button_Salir.PerformClick()

                ' A tap on an empty list is ignored.
                Db.Exec("DELETE FROM RvPedido")
                ' With the orders deleted, the reactivated grid is empty, so the tap must neither
                ' fail nor change screens; Back then returns to the main menu and hides this one.
                Activate(main)
                Tap(main.DataGrid1, 0)
                main.Button_Back.PerformClick()
                Assert.True(MyProject.Forms.FrmInicio.Visible)
                Assert.False(main.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CaptureStoresCountsUpToTheSystemQuantity()
        Orders()
        Run(Sub()
                OpenOrders(0).Button_Next.PerformClick()
                Dim capture = MyProject.Forms.FrmRvCap
                capture.TxtCodigo.Text = "B100"
                Press(capture.TxtCodigo, Keys.Enter)
                ' Entering the item code B100 shows its barcode 7502, m3 0.25, kg 4.5, system
                ' quantity 10 and nothing counted yet; later steps enter the barcode instead.
                Assert.Equal("7502|0.25|4.5|10|0", String.Join("|", capture.LblCod.Text, capture.LblM3.Text, capture.LblKG.Text, capture.LblSist.Text, capture.LblAcu.Text))
                capture.TxtCant.Text = "4"
                Press(capture.TxtCant, Keys.Enter)
                ' Storing 4 also stores derived weight and volume, 4 × 4.5 = 18 kg and 4 × 0.25 =
                ' 1 m3, and the code box is emptied for the next scan.
                Assert.Equal("4|18|1", Db.Exec("SELECT CantCap, KG, M3 FROM RvDetalle WHERE Codigo = '7502'"))
                Assert.Equal("", capture.TxtCodigo.Text)

                ' A further 7 would make 4 + 7 = 11, over the system's 10, so it is refused with a
                ' message and the running count stays 4; 6 then reaches exactly 10, giving 45 kg
                ' and 2.5 m3.
                Count(capture, "7502", "7")
                Assert.Equal({"La cantidad Exece del Total en el Sistema"}, Said)
                Assert.Equal("4", capture.LblAcu.Text)
                capture.TxtCant.Text = "6"
                Press(capture.TxtCant, Keys.Enter)
                Assert.Equal("10|45|2.5", Db.Exec("SELECT CantCap, KG, M3 FROM RvDetalle WHERE Codigo = '7502'"))

                ' Text that is not a number, and an eight-digit number, are both cleared from the
                ' quantity box without being stored.
                For Each refused In {"abc", "12345678"}
                    Count(capture, "B200", refused)
                    Assert.Equal("", capture.TxtCant.Text)
                Next
                ' 7504 is the barcode of order 7002's item, so it is rejected while order 7001 is
                ' open.
                capture.TxtCodigo.Text = "7504"
                Press(capture.TxtCodigo, Keys.Enter)
                Assert.Equal("Este codigo 7504 no pertenece a este pedido", Said.Last())
                ' GROUP_CONCAT skips NULLs, so "10|" shows B100 holds 10 and B200 stayed uncounted
                ' after its refused quantities.
                Assert.Equal("10|", Db.Exec("SELECT GROUP_CONCAT(CantCap, '|') FROM RvDetalle WHERE Pedido = '7001'") & "|")
            End Sub)
    End Sub

    <Fact>
    Public Sub FinishingWritesTheReportAndShowsItsView()
        Orders()
        ' The old report is deleted so that its absence and its contents reflect only this run.
        File.Delete(Reports & "7001.txt")
        Run(Sub()
                OpenOrders(0).Button_Next.PerformClick()
                Dim capture = MyProject.Forms.FrmRvCap
                ' Leaving capture before any count shows a message, returns to the orders screen
                ' and writes no report.
                capture.Button_Salir.PerformClick()
                Assert.Equal({"No se realizo ninguna captura"}, Said)
                Assert.True(MyProject.Forms.FrmRvMain.Visible)
                Assert.False(File.Exists(Reports & "7001.txt"))

                MyProject.Forms.FrmRvMain.Button_Next.PerformClick()
                ' Leaving after counting 4 of B100 writes the report and opens the consult screen.
                Count(capture, "B100", "4").Button_Salir.PerformClick()
                Dim report = File.ReadAllLines(Reports & "7001.txt")
                ' The first line ends with a date, so only its start is compared; item rows pad
                ' the order, system and counted columns, print kg with six decimals and m3 with
                ' four, and uncounted B200 shows zeros.
                Assert.StartsWith("No. Pedido: 7001 - Nombre del Cliente: CLI A - Pais: MEXICO - Fecha: ", report(0))
                Assert.Equal("7001      " & vbTab & "B100" & vbTab & "7502" & vbTab & "10            " & vbTab & "4            " & vbTab & "18.000000" & vbTab & "1.0000", report(3))
                Assert.Equal("7001      " & vbTab & "B200" & vbTab & "7503" & vbTab & "2             " & vbTab & "0            " & vbTab & "0.000000" & vbTab & "0.0000", report(4))
                ' The system total 12 is 10 + 2 against 4 counted, so the order is incomplete and
                ' the consult screen's difference label reads D.
                Assert.Equal("Total en Sist. = 12     Total Cap. = 4", report(6).Trim())
                Assert.Equal("Pedido Incompleto", report(8).Trim())
                Dim view = MyProject.Forms.FrmRvCon
                Assert.True(view.Visible)
                Assert.Equal("D", view.LblDif.Text)

                view.Button_Salir.PerformClick()
                MyProject.Forms.FrmRvMain.Button_Next.PerformClick()
                ' Adding 6 to B100 (4 + 6 = 10) and 2 of B200 makes 12 of 12, so the rewritten
                ' report says complete and the same consult form now shows C.
                Count(Count(capture, "B100", "6"), "B200", "2").Button_Salir.PerformClick()
                Assert.Equal("Pedido Completo", File.ReadAllLines(Reports & "7001.txt")(8).Trim())
                Assert.Equal("C", view.LblDif.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReportFromTheOrdersScreen()
        Orders()
        File.Delete(Reports & "7002.txt")
        Run(Sub()
                Dim main = OpenOrders(1)
                ' The report button asks first; answering No writes nothing, answering Yes writes
                ' the file and reports it.
                Answer = DialogResult.No
                main.Button_Gen.PerformClick()
                Assert.False(File.Exists(Reports & "7002.txt"))
                Answer = DialogResult.Yes
                main.Button_Gen.PerformClick()
                Assert.Equal("Se ha generado el reporte", Said.Last())
                Dim report = File.ReadAllLines(Reports & "7002.txt")
                ' Generated from the orders screen, the header carries no date, and with one item
                ' the totals and status lines sit one row earlier than in 7001's report.
                Assert.Equal("No. Pedido: 7002 - Nombre del Cliente: CLI B - Pais: PERU", report(0))
                Assert.Equal("7002      " & vbTab & "B300" & vbTab & "7504" & vbTab & "6             " & vbTab & "6            " & vbTab & "3.000000" & vbTab & "0.6000", report(3))
                Assert.Equal("Total en Sist. = 6     Total Cap. = 6", report(5).Trim())
                Assert.Equal("Pedido Completo", report(7).Trim())
            End Sub)
    End Sub

    <Fact>
    Public Sub ViewsListTheOrderItsDifferencesAndItsCounts()
        ' B100 is seeded as fully counted, 10 of 10, while B200 stays at 0 of 2.
        Orders("10")
        Run(Sub()
                OpenOrders(0).BT_Cons.PerformClick()
                Dim view = MyProject.Forms.FrmRvCon
                Activate(view)
                ' Joins each listed row as its column-1 code and column-3 count, over as many rows
                ' as the binding source holds.
                Dim shown = Function() String.Join(";", Enumerable.Range(0, view.BSList.Count).Select(Function(r) view.DataGrid1.Item(r, 1) & "=" & view.DataGrid1.Item(r, 3)))
                ' The three buttons filter one list: all items, only those whose count differs
                ' from the system, and only counted ones.
                view.Button_Org.PerformClick()
                Assert.Equal("B100=10;B200=0", shown())
                view.Button_Dif.PerformClick()
                Assert.Equal("B200=0", shown())
                view.Button_Cap.PerformClick()
                Assert.Equal("B100=10", shown())
                view.Button_Salir.PerformClick()
                Assert.True(MyProject.Forms.FrmRvMain.Visible)
                Assert.False(view.Visible)
            End Sub)
    End Sub
End Class
