Imports BeltaLor.My

''' <summary>"Toma de Inventario" from the main menu, on the stand-in server.</summary>
Public Class InventoryTests

    ''' <summary>
    ''' Seeds inventory 5 ("INV-A") and three articles with alternate codes: A100/7501 under '91'
    ''' with 'S', A300/7503 under '91' with 'N', and B100/7502 under '90'. The capture test below
    ''' expects only 7501 to be accepted. Each of the other two differs from A100 in the first or
    ''' the fourth arinda column.
    ''' </summary>
    Private Shared Sub Articles()
        ' The database file is made only once per run, so each test empties the tables it relies
        ' on before seeding. Otherwise rows left by an earlier test would change grid order and
        ' counts.
        Db.Fresh("INVID", "INVUBICA", "INVDATA", "arinda", "arincodalt", "arinma")
        Db.Exec("INSERT INTO INVID (ID, INVID) VALUES (5, 'INV-A');" &
                "INSERT INTO arinda VALUES ('91', 'A100', 'TORNILLO', 'S', 'F', 'T', NULL, NULL), ('91', 'A300', 'ARANDELA', 'N', 'F', 'A', NULL, NULL), ('90', 'B100', 'SILLA', 'S', 'M', 'S', 1, 1);" &
                "INSERT INTO arincodalt VALUES ('91', 'A100', '7501'), ('91', 'A300', '7503'), ('90', 'B100', '7502');" &
                "INSERT INTO arinma VALUES ('91', 'F', 'T', 'A100'), ('91', 'F', 'A', 'A300'), ('90', 'M', 'S', 'B100');")
    End Sub

    ''' <summary>Main menu, "Toma de Inventario", a tap on the inventory's row and Comenzar.</summary>
    Private Shared Function OpenInventory(ByVal row As Integer) As FrmInvUbi
        ' Returns the location screen for the inventory in the given grid row. Row 0 is the top of
        ' the list, where the inventory with the highest ID appears.
        Dim menu = MainMenu()
        menu.BT_Inv.PerformClick()
        Dim list = MyProject.Forms.FrmInvMenu
        Activate(list)
        Tap(list.DataGrid1, row)
        list.BtComenzar.PerformClick()
        Activate(MyProject.Forms.FrmInvUbi)
        Return MyProject.Forms.FrmInvUbi
    End Function

    <Fact>
    Public Sub InventoryListPicksNewestFirstAndHandsItOn()
        ' INV-B has the higher ID (4), so it is expected in row 0, with its name in grid column 1;
        ' INV-A (ID 3) is expected in row 1.
        Db.Fresh("INVID")
        Db.Exec("INSERT INTO INVID (ID, INVID) VALUES (3, 'INV-A'), (4, 'INV-B')")
        Run(Sub()
                Dim menu = MainMenu()
                menu.BT_Inv.PerformClick()
                Dim list = MyProject.Forms.FrmInvMenu
                Activate(list)
                Assert.True(list.DataGrid1.Enabled)
                Assert.Equal("INV-B", CStr(list.DataGrid1.Item(0, 1)))
                Tap(list.DataGrid1, 1)
                Assert.Equal("INV-A", list.LblInv.Text)
                Assert.True(list.BtComenzar.Enabled)
                ' Refresh drops the current pick: the label empties and Comenzar stays disabled
                ' until another row is tapped.
                list.BtRefresh.PerformClick()
                Assert.Equal("", list.LblInv.Text)
                Assert.False(list.BtComenzar.Enabled)

                Tap(list.DataGrid1, 1)
                ' Comenzar hands on the picked inventory's ID (3), not its grid row. The PDT label
                ' shows the "07" that Db.Fresh writes into PDT.txt.
                list.BtComenzar.PerformClick()
                Dim places = MyProject.Forms.FrmInvUbi
                Assert.True(places.Visible)
                Assert.False(list.Visible)
                Assert.Equal("3", places.strID)
                Assert.Equal("INV-A", places.LblInv.Text)
                Assert.Equal("007", places.LblUserID.Text)
                Assert.Equal("07", places.LblPDT.Text)

                ' With INVID emptied, going back re-queries on activation and disables the empty
                ' grid, so no stale row can be tapped.
                Db.Exec("DELETE FROM INVID")
                places.BtBack.PerformClick()
                Activate(list)
                Assert.False(list.DataGrid1.Enabled)

                ' A failing query is shown, not thrown out of Activated.
                Db.Exec("ALTER TABLE INVID RENAME TO INVID_X")
                ' Renaming the table makes the next listing fail. The restore sits in Finally
                ' because the database outlives this test and later tests need INVID under its own
                ' name.
                Try
                    Activate(list)
                    Assert.StartsWith("Listar:", Said.Last())
                Finally
                    Db.Exec("ALTER TABLE INVID_X RENAME TO INVID")
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub LocationsAreOpenedPickedOrCreated()
        Articles()
        ' R-02 (ID 11) was modified after R-01 (ID 10), so a newest-first order puts it in row 0
        ' although its ID is higher. It is also the only location with a count, which is what the
        ' Consultar button follows.
        Db.Exec("INSERT INTO INVUBICA (ID, UBICA, INVID, MODIFICADO) VALUES (10, 'R-01', 5, '2026-01-01 08:00:00'), (11, 'R-02', 5, '2026-02-01 08:00:00');" &
                "INSERT INTO INVDATA (IDINV, IDUBICA, REFERENCIA, CANTIDAD) VALUES (5, 11, 'A100', 3)")
        Run(Sub()
                Dim places = OpenInventory(0)
                Dim capture = MyProject.Forms.FrmInvCapt
                Assert.Equal("R-02", CStr(places.DataGrid1.Item(0, 0)))
                Tap(places.DataGrid1, 1)
                Assert.Equal("R-01", places.txtUbica.Text)
                ' R-01 has no INVDATA rows, so Consultar stays disabled; R-02 has one, which
                ' enables it.
                Assert.False(places.BtCons.Enabled)
                Tap(places.DataGrid1, 0)
                Assert.True(places.BtCons.Enabled)
                places.BtIng.PerformClick()
                Assert.True(capture.Visible)
                Assert.Equal("11", capture.strUBICAID)

                capture.Button_Salir.PerformClick()
                ' A name not yet stored becomes a new INVUBICA row, upper-cased, holding the
                ' inventory's ID and name, the user and the PDT. The capture's strUBICAID is that
                ' new row's ID, which the query uses to find it.
                places.txtUbica.Text = "r-03"
                places.BtIng.PerformClick()
                Assert.Equal("5|R-03|INV-A|007|07", Db.Exec("SELECT INVID, UBICA, INVNAME, USERID, PDT FROM INVUBICA WHERE ID = " & capture.strUBICAID))
                Assert.True(capture.Visible)

                capture.Button_Salir.PerformClick()
                places.txtUbica.Text = "R-01"
                ' Typing a name that already exists asks first. No leaves the capture closed; Yes
                ' opens it on the existing ID 10. The table keeps 3 rows (10, 11 and the new
                ' R-03), so no duplicate is made.
                Answer = DialogResult.No
                places.BtIng.PerformClick()
                Assert.Contains("¿Desea ingresar?", Said(0))
                Assert.False(capture.Visible)
                Answer = DialogResult.Yes
                places.BtIng.PerformClick()
                Assert.True(capture.Visible)
                Assert.Equal("10", capture.strUBICAID)
                Assert.Equal("3", Db.Exec("SELECT COUNT(*) FROM INVUBICA"))

                ' A pick enters its own location, whatever was typed before; a picked name that is
                ' edited enters the edited one.
                capture.Button_Salir.PerformClick()
                Tap(places.DataGrid1, 1)
                Assert.Equal("R-02", places.txtUbica.Text)
                places.BtIng.PerformClick()
                Assert.Equal("11", capture.strUBICAID)
                capture.Button_Salir.PerformClick()
                Tap(places.DataGrid1, 1)
                places.txtUbica.Text = "R-01"
                places.BtIng.PerformClick()
                Assert.Equal("R-01|10", capture.LblUbi.Text & "|" & capture.strUBICAID)

                ' Failing queries are shown, and the capture opens on none.
                capture.Button_Salir.PerformClick()
                Tap(places.DataGrid1, 1)
                Db.Exec("ALTER TABLE INVUBICA RENAME TO INVUBICA_X")
                Try
                    ' Said is emptied so the order of the three messages can be checked. The
                    ' picked R-02 fails on entering, the typed R-04 fails the existence check, and
                    ' the reactivation fails the listing.
                    Said.Clear()
                    places.BtIng.PerformClick()
                    places.txtUbica.Text = "R-04"
                    places.BtIng.PerformClick()
                    Activate(places)
                    Assert.Equal({"Entrar:", "Verificar:", "Listar:"}, Said.Select(Function(m) m.Split(":"c)(0) & ":"))
                    Assert.False(capture.Visible)
                Finally
                    Db.Exec("ALTER TABLE INVUBICA_X RENAME TO INVUBICA")
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub CaptureAddsToTheStoredCount()
        Articles()
        Run(Sub()
                Dim places = OpenInventory(0)
                ' Typing a new name creates location R-05 and opens the capture on it.
                places.txtUbica.Text = "R-05"
                places.BtIng.PerformClick()
                Dim capture = MyProject.Forms.FrmInvCapt
                ' The alternate code 7501 resolves to A100. The accumulated label reads 0 because
                ' this location has no count yet.
                capture.TxtCod.Text = "7501"
                Press(capture.TxtCod, Keys.Enter)
                Assert.Equal("A100", capture.LblRef.Text)
                Assert.Equal("TORNILLO", capture.LblDescrip.Text)
                Assert.Equal("0", capture.LblAcu.Text)
                capture.TxtCant.Text = "12"
                Press(capture.TxtCant, Keys.Enter)
                ' Once a quantity is stored, the code box empties for the next scan.
                Assert.Equal("", capture.TxtCod.Text)

                ' The reference, typed in lower case, finds the same article and puts its code
                ' 7501 back in the box. The label now shows the 12 already stored.
                capture.TxtCod.Text = "a100"
                Press(capture.TxtCod, Keys.Enter)
                Assert.Equal("7501", capture.TxtCod.Text)
                Assert.Equal("12", capture.LblAcu.Text)
                ' 2.6 is added to the stored 12, and the row holds the whole number 15. There is
                ' still only one INVDATA row, so the second entry updated the first instead of
                ' adding a row.
                capture.TxtCant.Text = "2.6"
                Press(capture.TxtCant, Keys.Enter)
                Assert.Equal("5|A100|TORNILLO|7501|15|007|07", Db.Exec("SELECT IDINV, REFERENCIA, DESCRIPCION, CODIGO, CANTIDAD, USERID, PDT FROM INVDATA"))

                ' 7503 and 7502 exist as codes but are refused like an unknown one. Said holds
                ' only these three messages, so none of the earlier steps showed one.
                For Each refused In {"7503", "7502", "NOPE"}
                    capture.TxtCod.Text = refused
                    Press(capture.TxtCod, Keys.Enter)
                Next
                Assert.Equal({"Este codigo no existe", "Este codigo no existe", "Este codigo no existe"}, Said)

                capture.TxtCod.Text = "7501"
                Press(capture.TxtCod, Keys.Enter)
                ' An eight-digit quantity is cleared on Enter, and "2x" is cleared as soon as it
                ' is typed. Neither reaches the database, which still holds 15.
                capture.TxtCant.Text = "12345678"
                Press(capture.TxtCant, Keys.Enter)
                Assert.Equal("", capture.TxtCant.Text)
                capture.TxtCant.Text = "2x"
                Assert.Equal("", capture.TxtCant.Text)
                Assert.Equal("15", Db.Exec("SELECT CANTIDAD FROM INVDATA"))

                ' A stored count of 0 is updated, not doubled by a second row.
                Db.Exec("UPDATE INVDATA SET CANTIDAD = 0")
                capture.TxtCod.Text = "7501"
                Press(capture.TxtCod, Keys.Enter)
                capture.TxtCant.Text = "4"
                Press(capture.TxtCant, Keys.Enter)
                Assert.Equal("4", Db.Exec("SELECT GROUP_CONCAT(CANTIDAD) FROM INVDATA"))

                ' Backspace in the empty code box leaves the capture and shows the location list
                ' again.
                capture.TxtCod.Text = ""
                Press(capture.TxtCod, Keys.Back)
                Assert.True(places.Visible)
                Assert.False(capture.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReviewEditsAndDeletesCounts()
        Articles()
        ' Location 20 holds two counts, A100 (ID 1) and A200 (ID 2). The review is expected to
        ' list A200 in row 0, with its quantity in column 1.
        Db.Exec("INSERT INTO INVUBICA (ID, UBICA, INVID) VALUES (20, 'R-09', 5);" &
                "INSERT INTO INVDATA (ID, IDINV, IDUBICA, REFERENCIA, CANTIDAD) VALUES (1, 5, 20, 'A100', 3), (2, 5, 20, 'A200', 4)")
        Run(Sub()
                Dim places = OpenInventory(0)
                Tap(places.DataGrid1, 0)
                places.BtCons.PerformClick()
                Dim review = MyProject.Forms.FrmInvCons
                Dim editor = MyProject.Forms.FrmInvConsEdit
                Assert.True(review.Visible)
                Assert.Equal("A200", CStr(review.DataGrid1.Item(0, 0)))
                Tap(review.DataGrid1, 0)
                Assert.True(editor.Visible)
                Assert.Equal("A200", editor.LblRef.Text)
                Assert.Equal("4", editor.TxtCant.Text)
                editor.TxtCant.Text = "9"
                ' Saving writes the new quantity with this handheld's user and PDT, then closes
                ' the editor and refreshes the review, so row 0 shows 9.
                editor.BtSave.PerformClick()
                Assert.Equal("9|007|07", Db.Exec("SELECT CANTIDAD, USERID, PDT FROM INVDATA WHERE ID = 2"))
                Assert.True(review.Visible)
                Assert.Equal("9", CStr(review.DataGrid1.Item(0, 1)))

                ' Row 1 is A100 (ID 1). Deleting it leaves only ID 2, and the review's bound table
                ' reloads with one row.
                Tap(review.DataGrid1, 1)
                editor.BtElim.PerformClick()
                Assert.Equal("2", Db.Exec("SELECT GROUP_CONCAT(ID) FROM INVDATA"))
                Assert.True(review.Visible)
                Assert.Equal(1, CType(review.BS1.DataSource, DataTable).Rows.Count)

                ' A failing delete or list is shown; the editor stays open on the failure.
                Tap(review.DataGrid1, 0)
                Db.Exec("ALTER TABLE INVDATA RENAME TO INVDATA_X")
                Try
                    editor.BtElim.PerformClick()
                    Assert.StartsWith("Eliminar:", Said.Last())
                    Assert.True(editor.Visible)
                    Activate(review)
                    Assert.StartsWith("Listar:", Said.Last())
                Finally
                    Db.Exec("ALTER TABLE INVDATA_X RENAME TO INVDATA")
                End Try
            End Sub)
    End Sub
End Class
