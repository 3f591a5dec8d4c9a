Imports BeltaLor.My

''' <summary>"Lista de Empaque" from the main menu, on the stand-in server.</summary>
Public Class PackingTests

    ''' <summary>
    ''' Customers, orders, articles and codes are seeded under '90' and '91', with order 500
    ''' belonging to C1 under '90'. The '91' rows are expected to be refused: order 501 finds no
    ''' customer and code 7501 is unknown, although each has its match under '91'. Per-unit M3 and
    ''' KG are 0.25 and 4.5 for B100 and 0.8 and 12 for B200; B300 has none.
    ''' </summary>
    Private Shared Sub Order()
        Db.Fresh("ListData", "PedidoPeso", "SeriePais", "arfafec", "arccmc", "arinda", "arincodalt", "arinma")
        Db.Exec("INSERT INTO arccmc VALUES ('90', 'C1', 'CLIENTE UNO'), ('91', 'C2', 'CLIENTE DOS');" &
                "INSERT INTO arfafec VALUES ('90', '500', 'C1'), ('91', '501', 'C2');" &
                "INSERT INTO arinda VALUES ('90', 'B100', 'SILLA', 'S', 'M', 'S', 0.25, 4.5), ('90', 'B200', 'MESA', 'S', 'M', 'M', 0.8, 12), ('90', 'B300', 'COJIN', 'S', 'M', 'C', NULL, NULL), ('91', 'A100', 'TORNILLO', 'S', 'F', 'T', 1, 1);" &
                "INSERT INTO arincodalt VALUES ('90', 'B100', '7502'), ('90', 'B200', '7503'), ('90', 'B300', '7504'), ('91', 'A100', '7501');" &
                "INSERT INTO arinma VALUES ('90', 'M', 'S', 'B100'), ('90', 'M', 'M', 'B200'), ('90', 'M', 'C', 'B300'), ('91', 'F', 'T', 'A100');")
    End Sub

    ''' <summary>
    ''' Three lines of order 500. Each line's KG and M3 are its quantity times the unit values: B100
    ''' gives 4 × 4.5 = 18 and 4 × 0.25 = 1, B200 gives 12 and 0.8, and B100 in package 0003 gives 2
    ''' × 4.5 = 9 and 0.5. PesoBulto is the KG of a range (18 + 12 = 30, and 9), and PesoPedido is
    ''' the order total of 39. The third line has no UsuarioPDT.
    ''' </summary>
    Private Shared Sub Lines()
        Db.Exec("INSERT INTO ListData (Pedido, BultoIni, BultoFin, Referencia, Codigo, Descripcion, Cantidad, KG, M3, UsuarioPDT, PesoBulto, PesoPedido) VALUES " &
                "('500', '0001', '0002', 'B100', '7502', 'SILLA', 4, 18, 1, '007', 30, 39), ('500', '0001', '0002', 'B200', '7503', 'MESA', 1, 12, 0.8, '007', 30, 39), ('500', '0003', '0003', 'B100', '7502', 'SILLA', 2, 9, 0.5, NULL, 9, 39)")
    End Sub

    ''' <summary>Main menu, "Lista de Empaque", the order typed with Enter.</summary>
    Private Shared Function OpenOrder(ByVal number As String) As FrmListPedido
        ' Enter in the order box runs the customer lookup that Next and Consultar depend on.
        Dim menu = MainMenu()
        menu.BT_Lista.PerformClick()
        Dim orderScreen = MyProject.Forms.FrmListPedido
        orderScreen.TxtPedido.Text = number
        Press(orderScreen.TxtPedido, Keys.Enter)
        Return orderScreen
    End Function

    ''' <summary>
    ''' Always opens order 500. Enter in each box pads the number and checks the range, as
    ''' RangeIsPaddedCheckedAndOpensCapture expects.
    ''' </summary>
    Private Shared Function OpenRange(ByVal first As String, ByVal last As String) As FrmListBulto
        OpenOrder("500").Button_Next.PerformClick()
        Dim range = MyProject.Forms.FrmListBulto
        range.TxtBulto.Text = first
        Press(range.TxtBulto, Keys.Enter)
        range.TxtBultoFin.Text = last
        Press(range.TxtBultoFin, Keys.Enter)
        Return range
    End Function

    <Fact>
    Public Sub OrderFindsItsCustomerAndLeadsOn()
        Order()
        Run(Sub()
                ' A customer that is found shows in black and enables both Next and Consultar.
                Dim orderScreen = OpenOrder("500")
                Assert.Equal("CLIENTE UNO", orderScreen.LblCusto.Text)
                Assert.Equal(Drawing.Color.Black, orderScreen.LblCusto.ForeColor)
                Assert.True(orderScreen.Button_Next.Enabled And orderScreen.BT_Consultar.Enabled)

                ' With no customer, the label turns red, yet Next and Consultar still lead on,
                ' carrying "501".
                orderScreen.TxtPedido.Text = "501"
                Press(orderScreen.TxtPedido, Keys.Enter)
                Assert.Equal("NO HAY CLIENTE ASOCIADO", orderScreen.LblCusto.Text)
                Assert.Equal(Drawing.Color.Red, orderScreen.LblCusto.ForeColor)
                orderScreen.Button_Next.PerformClick()
                Assert.True(MyProject.Forms.FrmListBulto.Visible)
                Assert.Equal("501", MyProject.Forms.FrmListBulto.LblPedido.Text)
                MyProject.Forms.FrmListBulto.BtBack.PerformClick()
                orderScreen.BT_Consultar.PerformClick()
                Assert.True(MyProject.Forms.FrmListConsultas.Visible)
                Assert.Equal("501", MyProject.Forms.FrmListConsultas.LblPedido.Text)
                MyProject.Forms.FrmListConsultas.BT_Salir.PerformClick()

                ' Clearing the box takes effect on the text change alone, with no Enter: the label
                ' empties and both buttons are disabled. Backspace on the empty box then returns
                ' to FrmInicio.
                orderScreen.TxtPedido.Text = ""
                Assert.Equal("", orderScreen.LblCusto.Text)
                Assert.False(orderScreen.Button_Next.Enabled Or orderScreen.BT_Consultar.Enabled)
                Press(orderScreen.TxtPedido, Keys.Back)
                Assert.True(MyProject.Forms.FrmInicio.Visible)
                Assert.False(orderScreen.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub RangeIsPaddedCheckedAndOpensCapture()
        Order()
        Run(Sub()
                ' "7" pads to "0007". "3" becomes "0003", which is below the start, so the message
                ' shows and the end box takes the start's value "0007".
                Dim range = OpenRange("7", "3")
                Assert.Equal("0007", range.TxtBulto.Text)
                Assert.Equal({"El bulto inicial no puede ser mayor al bulto final, verifique"}, Said)
                Assert.Equal("0007", range.TxtBultoFin.Text)
                ' A non-digit is cleared as soon as it is typed. "12" then pads to "0012", and Ok
                ' opens the capture with the order and both ends of the range.
                range.TxtBultoFin.Text = "1x"
                Assert.Equal("", range.TxtBultoFin.Text)
                range.TxtBultoFin.Text = "12"
                Press(range.TxtBultoFin, Keys.Enter)
                Assert.Equal("0012", range.TxtBultoFin.Text)
                range.BtOk.PerformClick()
                Dim capture = MyProject.Forms.FrmListCap
                Assert.True(capture.Visible)
                Assert.Equal("500|0007|0012", capture.LblPedido.Text & "|" & capture.LblBultIn.Text & "|" & capture.LblBultOut.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CaptureStoresQuantitiesAndWeights()
        Order()
        ' An extra line in package 0003, with no Codigo and no PesoPedido, shows which rows a
        ' capture rewrites.
        Db.Exec("INSERT INTO ListData (Pedido, BultoIni, BultoFin, Referencia, Cantidad, KG, M3, PesoBulto) VALUES ('500', '0003', '0003', 'B200', 1, 12, 0.8, 12)")
        Run(Sub()
                OpenRange("1", "2").BtOk.PerformClick()
                Dim capture = MyProject.Forms.FrmListCap
                capture.TxtCod.Text = "7502"
                Press(capture.TxtCod, Keys.Enter)
                ' 7502 shows B100's per-unit values. The accumulated count is 0 because no line of
                ' order 500 holds B100 yet.
                Assert.Equal("B100|SILLA|0.25|4.5|0", String.Join("|", capture.LblRef.Text, capture.LblDescrip.Text, capture.LblM3.Text, capture.LblKG.Text, capture.LblAcu.Text))
                capture.TxtCant.Text = "4"
                Press(capture.TxtCant, Keys.Enter)
                ' The reference in lower case finds the same article, and the label shows the 4
                ' just stored.
                capture.TxtCod.Text = "b100"
                Press(capture.TxtCod, Keys.Enter)
                Assert.Equal("4", capture.LblAcu.Text)
                capture.TxtCant.Text = "2"
                Press(capture.TxtCant, Keys.Enter)
                ' The second entry merges into the same line. Quantity becomes 4 + 2 = 6, KG 6 ×
                ' 4.5 = 27 and M3 6 × 0.25 = 1.5. PesoBulto is 27, as this is the only line in
                ' 0001-0002. PesoPedido is 27 + 12 = 39, written also on the 0003 line, which had
                ' none.
                Assert.Equal("0001|0002|B100|7502|SILLA|6|27|1.5|007|27|39" & vbLf & "0003|0003|B200|1|12|0.8|12|39",
                             Db.Exec("SELECT BultoIni, BultoFin, Referencia, Codigo, Descripcion, Cantidad, KG, M3, UsuarioPDT, PesoBulto, PesoPedido FROM ListData WHERE Codigo IS NOT NULL;" &
                                     "SELECT BultoIni, BultoFin, Referencia, Cantidad, KG, M3, PesoBulto, PesoPedido FROM ListData WHERE Codigo IS NULL"))

                ' The accumulated label sums the reference over all the order's packages.
                Db.Exec("INSERT INTO ListData (Pedido, BultoIni, BultoFin, Referencia, Cantidad) VALUES ('500', '0009', '0009', 'B100', 3)")
                ' The 6 stored in 0001-0002 plus the 3 inserted in 0009 gives 9.
                capture.TxtCod.Text = "7502"
                Press(capture.TxtCod, Keys.Enter)
                Assert.Equal("9", capture.LblAcu.Text)

                ' B300 has no per-unit values, and both labels show 0.
                capture.TxtCod.Text = "7504"
                Press(capture.TxtCod, Keys.Enter)
                Assert.Equal("0|0", capture.LblM3.Text & "|" & capture.LblKG.Text)
                ' Only these two messages are collected, so none of the earlier steps showed one.
                For Each refused In {"7501", "NOPE"}
                    capture.TxtCod.Text = refused
                    Press(capture.TxtCod, Keys.Enter)
                Next
                Assert.Equal({"Este codigo no existe", "Este codigo no existe"}, Said)

                ' Button_Cambulto leads back to the range screen, and its Ok returns to the
                ' capture. Backspace in the empty code box then leaves the capture for the range
                ' screen.
                capture.Button_Cambulto.PerformClick()
                Assert.True(MyProject.Forms.FrmListBulto.Visible)
                MyProject.Forms.FrmListBulto.BtOk.PerformClick()
                capture.TxtCod.Text = ""
                Press(capture.TxtCod, Keys.Back)
                Assert.True(MyProject.Forms.FrmListBulto.Visible)
                Assert.False(capture.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub OrderLinesAreUpdatedDeletedAndReweighed()
        Order()
        Lines()
        Run(Sub()
                ' Consultar lists order 500's lines. Row 0 shows the range joined with "-", then
                ' the reference, then the quantity.
                OpenOrder("500").BT_Consultar.PerformClick()
                Dim lines = MyProject.Forms.FrmListConsultas
                Activate(lines)
                Assert.Equal("0001-0002|B100|4", String.Join("|", lines.DataGrid1.Item(0, 0), lines.DataGrid1.Item(0, 1), lines.DataGrid1.Item(0, 2)))
                ' Tapping a line fills the labels with B100's per-unit M3 and KG from the article.
                Tap(lines.DataGrid1, 0)
                Assert.Equal("0001-0002|B100|4|0.25|4.5", String.Join("|", lines.LblBulto.Text, lines.LblCodigo.Text, lines.TxtCant.Text, lines.LblM3.Text, lines.LblKG.Text))
                lines.TxtCant.Text = "10"
                ' Updating to 10 recomputes the line: M3 10 × 0.25 = 2.5 and KG 10 × 4.5 = 45.
                ' PesoBulto of both 0001-0002 lines becomes 45 + 12 = 57, and PesoPedido on every
                ' line becomes 57 + 9 = 66. The 0003 line keeps PesoBulto 9.
                lines.BT_Actualizar.PerformClick()
                Assert.Equal("10|2.5|45|57|66" & vbLf & "1|0.8|12|57|66" & vbLf & "2|0.5|9|9|66",
                             Db.Exec("SELECT Cantidad, M3, KG, PesoBulto, PesoPedido FROM ListData ORDER BY ID"))
                Assert.Equal("", lines.LblBulto.Text)

                ' Row 1 is the B200 line. Deleting it drops its 12 kg, so 0001-0002 weighs 45 and
                ' the order 45 + 9 = 54; the grid reloads with two rows.
                Tap(lines.DataGrid1, 1)
                lines.BT_Elim.PerformClick()
                Assert.Equal("B100|45|54" & vbLf & "B100|9|54", Db.Exec("SELECT Referencia, PesoBulto, PesoPedido FROM ListData ORDER BY ID"))
                Assert.Equal(2, CType(lines.BSList.DataSource, DataTable).Rows.Count)

                ' Buscar re-lists, picking up a line inserted while the screen was open.
                Db.Exec("INSERT INTO ListData (Pedido, BultoIni, BultoFin, Referencia, Cantidad) VALUES ('500', '0004', '0004', 'B900', 1)")
                lines.BT_Buscar.PerformClick()
                Assert.Equal(3, CType(lines.BSList.DataSource, DataTable).Rows.Count)

                ' A line with no article keeps no per-unit values from the line picked before it.
                Tap(lines.DataGrid1, 0)
                Tap(lines.DataGrid1, 2)
                Assert.Equal("B900||", String.Join("|", lines.LblCodigo.Text, lines.LblM3.Text, lines.LblKG.Text))
                ' With no per-unit values, the update leaves KG NULL instead of reusing B100's
                ' 4.5.
                lines.BT_Actualizar.PerformClick()
                Assert.Equal("", Db.Exec("SELECT KG FROM ListData WHERE Referencia = 'B900'"))

                ' A failing listing on activation shows a "Listar:" message. The restore in
                ' Finally keeps ListData available for the later tests.
                Db.Exec("ALTER TABLE ListData RENAME TO ListData_X")
                Try
                    Activate(lines)
                    Assert.StartsWith("Listar:", Said.Last())
                Finally
                    Db.Exec("ALTER TABLE ListData_X RENAME TO ListData")
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub PackageAndOrderWeightsAreStored()
        Order()
        Lines()
        Run(Sub()
                ' btPesos on the range screen opens the weight list, one row per package range
                ' with its PesoBulto (30 and 9), and shows the order weight 39.
                OpenOrder("500").Button_Next.PerformClick()
                MyProject.Forms.FrmListBulto.btPesos.PerformClick()
                Dim weights = MyProject.Forms.FrmListBultoW
                Activate(weights)
                Assert.Equal("0001-0002|30|0003-0003|9", String.Join("|", weights.DataGrid1.Item(0, 0), weights.DataGrid1.Item(0, 1), weights.DataGrid1.Item(1, 0), weights.DataGrid1.Item(1, 1)))
                Assert.Equal("39", weights.LblPesoPedido.Text)
                ' Act with no weight typed and no row picked only shows the message.
                weights.btAct.PerformClick()
                Assert.Equal({"Debe introducir los pesos primero"}, Said)

                Tap(weights.DataGrid1, 0)
                Assert.Equal("0001-0002", weights.LblBulto.Text)
                ' 31.5 is given for package 0001-0002, then 41 for the order. The package weight
                ' goes to both lines of that range and the order weight to all three lines; the
                ' 0003 line gets no package weight.
                weights.TxtPesoButlo.Text = "31.5"
                weights.btAct.PerformClick()
                weights.TxtPesoPedido.Text = "41"
                weights.btAct.PerformClick()
                Assert.Equal("31.5|41" & vbLf & "31.5|41" & vbLf & "|41", Db.Exec("SELECT PesoBultoReal, PesoPedidoReal FROM ListData ORDER BY ID"))
                ' Column 2 shows the real weight. Tapping row 0 puts 31.5 back in the box; tapping
                ' row 1, which has none, empties the box instead of keeping the earlier value.
                Assert.Equal("31.5", CStr(weights.DataGrid1.Item(0, 2)))
                Tap(weights.DataGrid1, 0)
                Assert.Equal("31.5", weights.TxtPesoButlo.Text)
                Tap(weights.DataGrid1, 1)
                Assert.Equal("", weights.TxtPesoButlo.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FinishingNeedsLinesAndAsksTheWeight()
        Order()
        Run(Sub()
                Dim range = OpenRange("1", "2")
                ' With no lines in order 500 yet, finishing from the range screen is refused.
                ' Leaving the capture is refused too, after its confirmation question, and the
                ' capture stays open.
                range.BtFin.PerformClick()
                range.BtOk.PerformClick()
                Dim capture = MyProject.Forms.FrmListCap
                capture.Button_Salir.PerformClick()
                Assert.Equal({"No hay registros en este pedido", "¿Esta seguro de haber finalizado la captura de este pedido?", "No hay registros en este pedido"}, Said)
                Assert.True(capture.Visible)

                ' With lines present, leaving the capture opens the weight screen marked "CA", and
                ' Cancel returns to the capture. Finishing from the range screen marks it "ME",
                ' and Cancel returns there, so LblSalir chooses the screen to go back to.
                Lines()
                capture.Button_Salir.PerformClick()
                Dim weight = MyProject.Forms.FrmListPeso
                Assert.True(weight.Visible)
                Assert.Equal("500|CA", weight.LblPedido.Text & "|" & weight.LblSalir.Text)
                weight.BT_Cancel.PerformClick()
                Assert.True(capture.Visible)
                capture.Button_Cambulto.PerformClick()
                range.BtFin.PerformClick()
                Assert.Equal("500|ME", weight.LblPedido.Text & "|" & weight.LblSalir.Text)
                weight.BT_Cancel.PerformClick()
                Assert.True(range.Visible)
                Assert.False(weight.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub OrderWeightIsStoredAndExported()
        Order()
        Lines()
        ' The export is deleted first, so the lines read later come only from this save.
        Dim export = Db.Casio & "Pedido/500.txt"
        File.Delete(export)
        Run(Sub()
                OpenRange("1", "2").BtFin.PerformClick()
                Dim weight = MyProject.Forms.FrmListPeso
                Activate(weight)
                ' With no stored weight, the real label reads 0 and the box "0.0". The original
                ' weight is the order's PesoPedido, 39.
                Assert.Equal("0|0.0|39", String.Join("|", weight.LblPesoReal.Text, weight.TxtPeso.Text, weight.LblPesoOri.Text))
                Assert.False(weight.BT_Save.Enabled)
                weight.TxtPeso.Text = "41.5"
                ' Save stays disabled until a weight is typed. A Tab key on the button neither
                ' saves nor closes the screen; only the click does.
                Press(weight.BT_Save, Keys.Tab)
                Assert.True(weight.Visible)
                weight.BT_Save.PerformClick()
                Assert.Equal({"El peso para este pedido es: 41.5 KG"}, Said)
                ' One export line per ListData row, fields in this order: order, first package,
                ' description, quantity, KG, last package, code, reference, typed weight, M3,
                ' UsuarioPDT, then "007". The third line's missing UsuarioPDT comes out as "0".
                Assert.Equal({"500" & vbTab & "0001" & vbTab & "SILLA" & vbTab & "4" & vbTab & "18" & vbTab & "0002" & vbTab & "7502" & vbTab & "B100" & vbTab & "41.5" & vbTab & "1" & vbTab & "007" & vbTab & "007",
                              "500" & vbTab & "0001" & vbTab & "MESA" & vbTab & "1" & vbTab & "12" & vbTab & "0002" & vbTab & "7503" & vbTab & "B200" & vbTab & "41.5" & vbTab & "0.8" & vbTab & "007" & vbTab & "007",
                              "500" & vbTab & "0003" & vbTab & "SILLA" & vbTab & "2" & vbTab & "9" & vbTab & "0003" & vbTab & "7502" & vbTab & "B100" & vbTab & "41.5" & vbTab & "0.5" & vbTab & "0" & vbTab & "007"},
                             File.ReadAllLines(export))
                Assert.True(MyProject.Forms.FrmListPedido.Visible)

                ' Finishing again shows the stored 41.5. Saving 42 replaces it, so PedidoPeso
                ' keeps a single row for order 500.
                OpenRange("1", "2").BtFin.PerformClick()
                Activate(weight)
                Assert.Equal("41.5", weight.LblPesoReal.Text)
                weight.TxtPeso.Text = "42"
                weight.BT_Save.PerformClick()
                Assert.Equal("500|42", Db.Exec("SELECT * FROM PedidoPeso"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SerialsAreStoredListedDeletedAndExported()
        Order()
        Dim export = Db.Casio & "PaiSeries/PS500.txt"
        File.Delete(export)
        Run(Sub()
                ' Two units of 7502 are captured first, because the serial screen stops at the
                ' captured quantity.
                OpenRange("1", "2").BtOk.PerformClick()
                Dim capture = MyProject.Forms.FrmListCap
                capture.TxtCod.Text = "7502"
                Press(capture.TxtCod, Keys.Enter)
                capture.TxtCant.Text = "2"
                Press(capture.TxtCant, Keys.Enter)
                capture.BT_SeriePais.PerformClick()
                Dim serials = MyProject.Forms.FrmListSeriePais
                serials.Txt_Pais.Text = "MX"
                ' The empty serial is skipped, so LblIni counts 2, and the second serial reaching
                ' the quantity of 2 shows the message.
                For Each serial In {"", "S1", "S2"}
                    serials.Txt_Serie.Text = serial
                    Press(serials.Txt_Serie, Keys.Enter)
                Next
                Assert.Equal("2", serials.LblIni.Text)
                Assert.Equal({"Ha caputado el total de series para este articulo"}, Said)
                ' The package is stored as "0001 - 0002", with spaces around the dash, unlike the
                ' "-" of the line list.
                Assert.Equal("500|0001 - 0002|7502|B100|MX|S1|007" & vbLf & "500|0001 - 0002|7502|B100|MX|S2|007", Db.Exec("SELECT Pedido, Bulto, Codigo, Referencia, Pais, Serie, UsuarioPDT FROM SeriePais"))
                Assert.Equal("MX|S2", serials.DataGrid1.Item(1, 4) & "|" & serials.DataGrid1.Item(1, 5))

                ' Elim with no row picked asks for a pick. The message is Said(1) because Said(0)
                ' is the total message.
                serials.BT_Elim.PerformClick()
                Assert.Equal("Debe seleccionar un numero de serie de la lista", Said(1))
                Tap(serials.DataGrid1, 1)
                ' Deleting the picked S2 leaves S1, and the counter falls to 1.
                serials.BT_Elim.PerformClick()
                Assert.Equal("S1", Db.Exec("SELECT Serie FROM SeriePais"))
                Assert.Equal("1", serials.LblIni.Text)
                ' Act reloads the list, picking up the serial inserted for order 500 and code 7502
                ' although its country differs.
                Db.Exec("INSERT INTO SeriePais (Pedido, Codigo, Pais, Serie) VALUES ('500', '7502', 'US', 'S9')")
                serials.BT_Act.PerformClick()
                Assert.Equal(2, CType(serials.BS1.DataSource, DataTable).Rows.Count)

                ' Leaving writes PS500.txt with one line per listed serial, two here. Each line
                ' starts with order, package, code, reference, country, serial and user, followed
                ' by one more field after a tab.
                serials.BT_Regresar.PerformClick()
                Assert.Equal("El archivo se guardo correctamente", Said.Last())
                Dim lines = File.ReadAllLines(export)
                Assert.Equal(2, lines.Length)
                Assert.StartsWith("500" & vbTab & "0001 - 0002" & vbTab & "7502" & vbTab & "B100" & vbTab & "MX" & vbTab & "S1" & vbTab & "007" & vbTab, lines(0))
                Assert.True(capture.Visible)
                ' A second visit that enters no serial ends with the "No se realizo ninguna
                ' captura" message.
                capture.BT_SeriePais.PerformClick()
                serials.BT_Regresar.PerformClick()
                Assert.Equal("No se realizo ninguna captura", Said.Last())
            End Sub)
    End Sub
End Class
