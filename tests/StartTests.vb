Imports BeltaLor.My

''' <summary>The login screen and the main menu, through the program's own default instances.</summary>
Public Class StartTests

    <Fact>
    Public Sub LoginPadsTheIdClearsTextAndClosesOn999()
        Db.Fresh()
        Run(Sub()
                Dim login = MyProject.Forms.FrmUser
                login.Show()
                ' Non-numeric text is cleared from the ID box as soon as it is set.
                login.TxtUserID.Text = "7a"
                Assert.Equal("", login.TxtUserID.Text)
                login.TxtUserID.Text = "42"
                ' OK pads the ID to three digits, 42 becoming 042 on the main menu, and hides the
                ' login.
                login.BtOK.PerformClick()
                Assert.Equal("042", MyProject.Forms.FrmInicio.LblUserID.Text)
                Assert.True(MyProject.Forms.FrmInicio.Visible)
                Assert.False(login.Visible)

                MyProject.Forms.FrmInicio.BtChange.PerformClick()
                Assert.True(login.Visible)
                ' A key on OK reached without Enter in the box pads the ID too.
                login.TxtUserID.Text = "5"
                ' Tab is sent to the OK button itself, and 5 still becomes 005.
                Press(login.BtOK, Keys.Tab)
                Assert.Equal("005", MyProject.Forms.FrmInicio.LblUserID.Text)
                MyProject.Forms.FrmInicio.BtChange.PerformClick()
                ' The ID 999 followed by Cancel disposes the login form rather than only hiding
                ' it.
                login.TxtUserID.Text = "999"
                login.BtCancel.PerformClick()
                Assert.True(login.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub MainMenuShowsHandheldDateAndOpensItsScreens()
        ' The version switch starts at 1, a number, so the packing-list button opens its screen.
        Db.Fresh("VERSIONSWITCH")
        Db.Exec("INSERT INTO VERSIONSWITCH VALUES ('1')")
        Run(Sub()
                ' Without PDT.txt in the handheld folder the menu shows Error as the handheld
                ' number.
                File.Delete(Db.Casio & "PDT.txt")
                ' Clearing the default instance makes the next access build a new menu, so it
                ' reads the file again.
                MyProject.Forms.FrmInicio = Nothing
                MyProject.Forms.FrmInicio.Show()
                Assert.Equal("Error", MyProject.Forms.FrmInicio.LblPDT.Text)

                ' The file's first line, 07, is shown without its line feed, beside today's short
                ' date, and no message box appears.
                File.WriteAllText(Db.Casio & "PDT.txt", "07" & vbLf)
                MyProject.Forms.FrmInicio = Nothing
                Dim menu = MyProject.Forms.FrmInicio
                menu.Show()
                Assert.Equal("07", menu.LblPDT.Text)
                Assert.Equal(Date.Now.ToShortDateString, menu.LblFecha.Text)
                Assert.Empty(Said)

                ' The inventory button opens its menu and hides the main menu, which is shown
                ' again before each next button.
                menu.BT_Inv.PerformClick()
                Assert.True(MyProject.Forms.FrmInvMenu.Visible)
                Assert.False(menu.Visible)
                menu.Show()
                menu.BT_Lista.PerformClick()
                Assert.True(MyProject.Forms.FrmListPedido.Visible)
                menu.Show()
                menu.BtChange.PerformClick()
                Assert.True(MyProject.Forms.FrmUser.Visible)

                ' Text that is no number opens nothing; a blank version, left for the other tests,
                ' opens the packing list.
                For Each version In {"X", " "}
                    Db.Exec("UPDATE VERSIONSWITCH SET Estado = '" & version & "'")
                    ' Hiding the list first means its visibility reflects only this pass, shown
                    ' only for the blank version.
                    MyProject.Forms.FrmListPedido.Hide()
                    MyProject.Forms.FrmInicio = Nothing
                    MyProject.Forms.FrmInicio.Show()
                    MyProject.Forms.FrmInicio.BT_Lista.PerformClick()
                    Assert.Equal(version = " ", MyProject.Forms.FrmListPedido.Visible)
                Next
            End Sub)
    End Sub
End Class
