' Captures article quantities for one order and one package range into COMP01.ListData through a
' shared Oracle connection, reusing the OraCmd, OraCmd2, OraReader and OraAdapter objects across
' methods. Enter in TxtCod runs Busqueda, which fills the article labels, enables TxtCant and
' calls Acumulado. Enter in TxtCant runs Cantidad, which adds to an existing row for the same
' order, package range and reference or inserts one. Cantidad then calls PesoAcu, which recomputes
' package and order weights. Leaving by Backspace, the package button, the series/country button
' or the exit button hands the order's labels to other forms and hides this one.
Imports System.Globalization
Imports Devart.Data.Oracle
Public Class FrmListCap
    ''' <summary>
    ''' Alternate code of the last article found by Busqueda; Cantidad stores it in the Codigo
    ''' column when it inserts a new row.
    ''' </summary>
    Dim Code As String
    ''' <summary>
    ''' Copied from LblBultIn and LblBultOut before each query, so the package range that keys every
    ''' read and write is the one currently shown.
    ''' </summary>
    Dim StrBulto As String
    Dim StrBultoFin As String
    Dim Cant As Integer
    Dim CantRef As Integer
    ''' <summary>
    ''' Incremented once per quantity written by Cantidad, whether it updated or inserted.
    ''' </summary>
    Dim Cont As Integer
    Dim ContBlt As Integer
    Dim Quest As Integer
    Dim M3 As Double
    Dim KG As Double
    ''' <summary>
    ''' These three fields have no declared type, so they are Object; in the update branch CantM3
    ''' and CantKG hold the stored totals plus the new amounts.
    ''' </summary>
    Dim CantM3
    Dim CantKG
    Dim CantBulto
    Dim CodTrans() As String
    Dim StrCodAlter As String
    Dim iCant As Integer
    Dim iInd As Integer
    ''' <summary>
    ''' Running sums built by PesoAcu: KG for the current package range and KG for the whole order.
    ''' </summary>
    Dim dbPesoBulto As Double
    Dim dbPesoPedido As Double
    Dim dbCantAcu As Double

    Private Sub Button_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Salir.Click
        Quest = MsgBox("¿Esta seguro de haber finalizado la captura de este pedido?", vbYesNo)
        ' Only Yes goes on to VerifyCap; No returns focus to the code box so capture can continue.
        If Quest = vbYes Then
            VerifyCap()
        ElseIf Quest = vbNo Then
            TxtCod.Focus()
        End If
    End Sub

    Private Sub Button_Code_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Code.Click
        TxtCod.Text = ""
        TxtCod.Focus()
    End Sub

    Private Sub TxtCod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCod.KeyDown
        ' The code is uppercased first, so both the query parameters and the comparisons inside
        ' Busqueda use the uppercased text.
        If e.KeyData = Keys.Enter And TxtCod.Text <> "" Then
            TxtCod.Text = TxtCod.Text.ToUpper
            Busqueda()
        ElseIf e.KeyData = Keys.Back And TxtCod.Text = "" Then
            PesoAcu()
            FrmListBulto.Show()
            FrmListBulto.TxtBulto.SelectAll()
            FrmListBulto.TxtBulto.Focus()
            Me.Hide()
        End If
    End Sub

    Private Sub TxtCod_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCod.TextChanged
        ' Clearing the code resets every article label and disables TxtCant, so a quantity can
        ' only be entered after a successful lookup.
        If TxtCod.Text = "" Then
            LblRef.Text = ""
            LblDescrip.Text = ""
            LblM3.Text = ""
            LblKG.Text = ""
            LblAcu.Text = ""
            TxtCant.Text = ""
            TxtCant.Enabled = False
        End If
    End Sub

    Private Sub TxtCant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCant.KeyDown
        If e.KeyData = Keys.Enter And TxtCant.Text <> "" Then
            ' Entries longer than seven characters are cleared before the numeric check, so
            ' "12345678" never reaches Cantidad.
            If Len(TxtCant.Text) > 7 Then
                TxtCant.Text = ""
            Else
                If IsNumeric(TxtCant.Text) Then
                    Cantidad()
                Else
                    TxtCant.Text = ""
                End If
            End If
        End If
    End Sub

    Private Sub TxtCant_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCant.TextChanged
        If TxtCant.Text <> "" Then
            ' Any text that stops being numeric while typing is wiped immediately, so only numeric
            ' text stays in the box.
            If Not IsNumeric(TxtCant.Text) Then
                TxtCant.Text = ""
            End If
        End If
    End Sub

    Private Sub Cantidad()
        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If
            M3 = 0
            KG = 0
            ' The label text and the typed quantity are multiplied through Visual Basic's implicit
            ' string-to-number conversion; LblM3 "0.5" with quantity "4" gives M3 = 2.
            M3 = LblM3.Text * TxtCant.Text
            KG = LblKG.Text * TxtCant.Text
            StrBulto = LblBultIn.Text
            StrBultoFin = LblBultOut.Text
            Dim Exist As Boolean = False

            ' Looks for a row already captured for this order, package range and reference, so
            ' that repeated captures of one article accumulate in a single row.
            OraCmd = New OracleCommand("Select * From COMP01.LISTDATA Where Pedido = :pPedido" & _
            " and  BultoIni = :pBultoIni And BultoFin = :pBultoFin and Referencia = :pReferencia", OraConn)
            OraCmd.Parameters.AddWithValue("pPedido", LblPedido.Text)
            OraCmd.Parameters.AddWithValue("pBultoIni", StrBulto)
            OraCmd.Parameters.AddWithValue("pBultoFin", StrBultoFin)
            OraCmd.Parameters.AddWithValue("pReferencia", LblRef.Text)
            OraReader = OraCmd.ExecuteReader()

            While OraReader.Read()
                ' Repeats the query's filter against trimmed column values; only rows that still
                ' match after trimming are treated as existing.
                If LblPedido.Text = Trim(OraReader.GetString(0)) And StrBulto = Trim(OraReader.GetString(1)) And StrBultoFin = Trim(OraReader.GetString(2)) And LblRef.Text = Trim(OraReader.GetString(3)) Then
                    Exist = True
                    ' Reads the stored quantity at column 6 of Select *. For example, stored "3"
                    ' plus entered "4.5" gives 7.5, which CInt rounds to even, giving 8.
                    Cant = CInt(CDbl(OraReader.GetString(6)) + CDbl(TxtCant.Text))
                    CantM3 = CDbl(OraReader.GetString(8)) + M3
                    CantKG = CDbl(OraReader.GetString(7)) + KG

                    ' The update writes the new totals along with the capturing user and time,
                    ' keyed on the same four columns as the lookup.
                    OraCmd2 = New OracleCommand("UpDate COMP01.ListData Set Cantidad = :pCantidad, M3 = :pM3, KG = :pKG" & _
                    ", UsuarioPDT = :pUsuario, FECHACAP = :pFecha Where Pedido = :pPedido" & _
                    " and  BultoIni = :pBultoIni and  BultoFin = :pBultoFin and Referencia = :pReferencia", OraConn)
                    OraCmd2.Parameters.AddWithValue("pCantidad", CStr(Cant))
                    OraCmd2.Parameters.AddWithValue("pM3", CStr(CantM3))
                    OraCmd2.Parameters.AddWithValue("pKG", CStr(CantKG))
                    OraCmd2.Parameters.AddWithValue("pUsuario", FrmInicio.LblUserID.Text)
                    ' The capture time is sent as text in the current culture's date format.
                    OraCmd2.Parameters.AddWithValue("pFecha", CStr(Date.Now))
                    OraCmd2.Parameters.AddWithValue("pPedido", LblPedido.Text)
                    OraCmd2.Parameters.AddWithValue("pBultoIni", StrBulto)
                    OraCmd2.Parameters.AddWithValue("pBultoFin", StrBultoFin)
                    OraCmd2.Parameters.AddWithValue("pReferencia", LblRef.Text)

                    OraAdapter = New OracleDataAdapter(OraCmd2)
                    Dim cb As OracleCommandBuilder = New OracleCommandBuilder(OraAdapter)
                    Dim dt As DataTable = New DataTable
                    dt.Locale = CultureInfo.InvariantCulture
                    ' Fill is what executes the UPDATE here; the statement returns no rows, so dt
                    ' stays empty.
                    OraAdapter.Fill(dt)

                    ' These labels record the last capture; BT_SeriePais reads them and requires
                    ' them to be filled.
                    LblURef.Text = LblRef.Text
                    LblCodigo.Text = TxtCod.Text
                    LblBult.Text = StrBulto & " - " & StrBultoFin
                    Cont += 1
                End If
            End While
            OraReader.Close()

            ' With no matching row, a new one is inserted with the entered quantity and the M3 and
            ' KG computed above, not accumulated values.
            If Exist = False Then
                OraCmd = New OracleCommand("Insert Into COMP01.ListData (Pedido, BultoIni, BultoFin, Referencia, Codigo, Descripcion, Cantidad, M3, KG," & _
                " UsuarioPDT, FechaCap) Values (:pPedido, :pBultoIni, :pBultoFin, :pReferencia, :pCodigo, " & _
                ":pDescripcion, :pCantidad, :pM3, :pKG, " & _
                ":pUsuario, :pFecha)", OraConn)
                OraCmd.Parameters.AddWithValue("pPedido", LblPedido.Text)
                OraCmd.Parameters.AddWithValue("pBultoIni", StrBulto)
                OraCmd.Parameters.AddWithValue("pBultoFin", StrBultoFin)
                OraCmd.Parameters.AddWithValue("pReferencia", LblRef.Text)
                OraCmd.Parameters.AddWithValue("pCodigo", Code)
                OraCmd.Parameters.AddWithValue("pDescripcion", LblDescrip.Text)
                OraCmd.Parameters.AddWithValue("pCantidad", TxtCant.Text)
                OraCmd.Parameters.AddWithValue("pM3", CStr(M3))
                OraCmd.Parameters.AddWithValue("pKG", CStr(KG))
                OraCmd.Parameters.AddWithValue("pUsuario", FrmInicio.LblUserID.Text)
                OraCmd.Parameters.AddWithValue("pFecha", CStr(Date.Now))

                OraAdapter = New OracleDataAdapter(OraCmd)
                Dim cb As OracleCommandBuilder = New OracleCommandBuilder(OraAdapter)
                Dim dt As DataTable = New DataTable
                dt.Locale = CultureInfo.InvariantCulture
                OraAdapter.Fill(dt)

                LblURef.Text = LblRef.Text
                LblCodigo.Text = TxtCod.Text
                LblBult.Text = StrBulto & " - " & StrBultoFin
                Cont += 1
            End If
            ' LblCant shows the quantity just entered rather than the row's running total;
            ' BT_SeriePais forwards this value as the total.
            LblCant.Text = TxtCant.Text

            ' Clearing the code triggers TxtCod_TextChanged, which resets the labels and disables
            ' TxtCant for the next article; PesoAcu then refreshes the weights to include this
            ' capture.
            TxtCod.Text = ""
            TxtCod.Focus()
            PesoAcu()
            Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox("Insert/Update Cantidad:" + ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes two denormalised totals and writes each onto every row it covers. The first is
    ''' the package weight, the sum of KG over this order's rows in the current package range. The
    ''' second is the order weight, the sum of KG over all of the order's rows.
    ''' </summary>
    Private Sub PesoAcu()
        StrBulto = LblBultIn.Text
        StrBultoFin = LblBultOut.Text
        dbPesoBulto = 0
        dbPesoPedido = 0

        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            OraCmd = New OracleCommand("Select Pedido, BultoIni, BultoFin, KG From Comp01.Listdata Where Pedido = :pPedido" & _
            " and  BultoIni = :pBultoIni and BultoFin = :pBultoFin", OraConn)
            OraCmd.Parameters.AddWithValue("pPedido", LblPedido.Text)
            OraCmd.Parameters.AddWithValue("pBultoIni", StrBulto)
            OraCmd.Parameters.AddWithValue("pBultoFin", StrBultoFin)
            OraReader = OraCmd.ExecuteReader()

            While OraReader.Read()
                If LblPedido.Text = Trim(OraReader.GetString(0)) And StrBulto = Trim(OraReader.GetString(1)) And StrBultoFin = Trim(OraReader.GetString(2)) Then
                    ' The KG text is added to the Double through implicit conversion. Package rows
                    ' with KG 2.5 and 1.5 give dbPesoBulto = 4, which is then written to both
                    ' rows.
                    dbPesoBulto = dbPesoBulto + Trim(OraReader.GetString(3))
                End If
            End While
            OraReader.Close()

            ' Every row of the package range receives the same PesoBulto, so after this step each
            ' row carries the package total.
            OraCmd2 = New OracleCommand("UpDate COMP01.ListData Set PesoBulto = :pPesoBulto Where Pedido = :pPedido" & _
            " and  BultoIni = :pBultoIni and BultoFin = :pBultoFin", OraConn)
            OraCmd2.Parameters.AddWithValue("pPesoBulto", CStr(dbPesoBulto))
            OraCmd2.Parameters.AddWithValue("pPedido", LblPedido.Text)
            OraCmd2.Parameters.AddWithValue("pBultoIni", StrBulto)
            OraCmd2.Parameters.AddWithValue("pBultoFin", StrBultoFin)

            OraAdapter = New OracleDataAdapter(OraCmd2)
            Dim cb As OracleCommandBuilder = New OracleCommandBuilder(OraAdapter)
            Dim dt As DataTable = New DataTable
            dt.Locale = CultureInfo.InvariantCulture
            OraAdapter.Fill(dt)

            Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox("Act Peso Bulto:" + ex.Message.ToString)
        End Try

        ' A separate Try, so a failure while updating the package weight does not prevent the
        ' order weight from being recomputed.
        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            OraCmd = New OracleCommand("Select Pedido, KG From Comp01.Listdata Where Pedido = :pPedido", OraConn)
            OraCmd.Parameters.AddWithValue("pPedido", LblPedido.Text)

            OraReader = OraCmd.ExecuteReader()
            While OraReader.Read()
                If LblPedido.Text = Trim(OraReader.GetString(0)) Then
                    ' Sums KG across every package of the order, not only the current package
                    ' range.
                    dbPesoPedido = dbPesoPedido + Trim(OraReader.GetString(1))
                End If
            End While
            OraReader.Close()

            ' The order total is written to every row of the order, overwriting any earlier
            ' PesoPedido values.
            OraCmd2 = New OracleCommand("UpDate COMP01.ListData Set PesoPedido = :pPesoPedido Where Pedido = :pPedido", OraConn)
            OraCmd2.Parameters.AddWithValue("pPesoPedido", CStr(dbPesoPedido))
            OraCmd2.Parameters.AddWithValue("pPedido", LblPedido.Text)

            OraAdapter = New OracleDataAdapter(OraCmd2)
            Dim cb As OracleCommandBuilder = New OracleCommandBuilder(OraAdapter)
            Dim dt As DataTable = New DataTable
            dt.Locale = CultureInfo.InvariantCulture
            OraAdapter.Fill(dt)
            Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox("Act Peso Bulto:" + ex.Message.ToString)
        End Try
    End Sub

    Private Sub CantAcum()

    End Sub

    ''' <summary>
    ''' Resolves the scanned or typed text to an article. A match is tried first as an alternate
    ''' code and then as an article number. On success the form's labels are filled and Acumulado
    ''' shows the quantity already captured for that reference.
    ''' </summary>
    Private Sub Busqueda()
        Try
            Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            StrCodAlter = TxtCod.Text

            Dim Exist As Boolean = False

            ' A union of two queries limited to company '90' and active articles, each joined to
            ' arinma on clase and categoria. The first half matches the alternate code and the
            ' second matches the article number, and each half takes only its first row via
            ' rownum.
            OraCmd = New OracleCommand("SELECT a.no_arti, a.descripcion, b.cod_alterno, a.M3, a.KG " & _
            "FROM arinda a, arincodalt b, arinma c " & _
            "WHERE a.no_cia = '90' AND b.no_cia = a.no_cia AND b.no_arti = a.no_arti AND a.ind_activo = 'S' " & _
            "AND c.no_cia = a.no_cia AND c.clase = a.clase AND c.categoria = a.categoria AND c.no_arti = a.no_arti AND b.cod_alterno = " & _
             ":pCodAlterno AND rownum = '1' Union SELECT a.no_arti, a.descripcion, b.cod_alterno, a.m3, a.kg FROM arinda a, arincodalt b, arinma c " & _
            "WHERE a.no_cia = '90' AND b.no_cia = a.no_cia AND b.no_arti = a.no_arti AND a.ind_activo = 'S' " & _
            "AND c.no_cia = a.no_cia AND c.clase = a.clase AND c.categoria = a.categoria AND c.no_arti = a.no_arti AND a.no_arti = :pNoArti AND rownum = '1'", OraConn)
            OraCmd.Parameters.AddWithValue("pCodAlterno", StrCodAlter)
            OraCmd.Parameters.AddWithValue("pNoArti", StrCodAlter)
            OraReader = OraCmd.ExecuteReader()

            While OraReader.Read()
                ' Accepts a row if either the alternate code or the article number equals the
                ' entered text. If both halves return different rows, the last one read sets the
                ' labels.
                If Trim(OraReader.GetString(2)) = TxtCod.Text Or Trim(OraReader.GetString(0)) = TxtCod.Text Then
                    Exist = True
                    LblRef.Text = Trim(OraReader.GetString(0))
                    LblDescrip.Text = Trim(OraReader.GetString(1))
                    ' Code always holds the alternate code column, even when the match was made by
                    ' article number.
                    Code = Trim(OraReader.GetString(2))
                    ' A null M3 or KG is shown as "0", so the multiplication in Cantidad gets a
                    ' number instead of empty text.
                    If Not OraReader.IsDBNull(3) Then
                        LblM3.Text = Trim(OraReader.GetString(3))
                    Else
                        LblM3.Text = "0"
                    End If
                    If Not OraReader.IsDBNull(4) Then
                        LblKG.Text = Trim(OraReader.GetString(4))
                    Else
                        LblKG.Text = "0"
                    End If

                    ' The box is replaced with the alternate code; because the text is not empty,
                    ' TextChanged leaves the labels alone. Me.Update repaints the form before
                    ' focus moves to the quantity.
                    TxtCod.Text = Code
                    Me.Update()

                    TxtCant.Enabled = True
                    TxtCant.Focus()
                End If
            End While
            OraReader.Close()
            If Exist Then
                Acumulado()
            Else
                MsgBox("Este codigo no existe", MsgBoxStyle.Exclamation)
                TxtCod.SelectAll()
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = System.Windows.Forms.Cursors.Default
            ' Closing the shared reader on failure keeps an open reader from blocking the next
            ' command on the same connection.
            If OraReader IsNot Nothing Then OraReader.Close()
            MsgBox("Busqueda Info:" + ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the order's lines; with any, the order's weight is asked next (FrmListPeso returns here).
    ''' </summary>
    Private Sub VerifyCap()
        Dim num As Integer = 0
        Try
            If OraConn.State = ConnectionState.Closed Then OraConn.Open()
            OraCmd = New OracleCommand("Select Count(*) from COMP01.ListData where pedido = :pPedido", OraConn)
            OraCmd.Parameters.AddWithValue("pPedido", LblPedido.Text)
            OraReader = OraCmd.ExecuteReader
            While OraReader.Read()
                ' Count(*) returns a single row, so num ends up holding the order's row count.
                num = OraReader.GetValue(0)
            End While
            OraReader.Close()
            ' With nothing captured, the form stays open and capture can continue.
            If num = 0 Then
                MsgBox("No hay registros en este pedido", MsgBoxStyle.Exclamation)
            Else
                FrmListPeso.LblPedido.Text = LblPedido.Text
                FrmListPeso.LblSalir.Text = "CA"
                FrmListPeso.Show()
                FrmListPeso.TxtPeso.SelectAll()
                FrmListPeso.TxtPeso.Focus()
                Me.Hide()
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub Acumulado()
        Try
            Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If
            Dim Exist As Boolean = False
            ' One row sums the reference's quantities over all the order's packages. LblAcu shows
            ' it, and "0" when there is none.
            OraCmd = New OracleCommand("Select Pedido, Referencia, Sum(Cantidad) From COMP01.LISTDATA Where Pedido = :pPedido And Referencia = :pReferencia Group By Pedido, Referencia", OraConn)
            OraCmd.Parameters.AddWithValue("pPedido", LblPedido.Text)
            OraCmd.Parameters.AddWithValue("pReferencia", LblRef.Text)
            OraReader = OraCmd.ExecuteReader()

            While OraReader.Read()
                ' Repeats the filter on trimmed values before accepting the grouped sum.
                If Trim(OraReader.GetString(0)) = LblPedido.Text And Trim(OraReader.GetString(1)) = LblRef.Text Then
                    Exist = True
                    LblAcu.Text = Trim(OraReader.GetString(2))
                End If
            End While
            OraReader.Close()
            If Exist = False Then
                LblAcu.Text = "0"
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox("Acumulado:" + ex.Message.ToString)
        End Try
    End Sub

    Private Sub Button_Cambulto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cambulto.Click
        Try
            ' Weights are recomputed before moving to package selection, so the package just left
            ' carries up-to-date PesoBulto and PesoPedido values.
            PesoAcu()

            FrmListBulto.Show()
            FrmListBulto.TxtBulto.SelectAll()
            FrmListBulto.TxtBulto.Focus()
            Me.Hide()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub BT_SeriePais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SeriePais.Click
        ' LblCodigo and LblURef are only filled by Cantidad, so at least one capture in this form
        ' is required first.
        If LblCodigo.Text <> "" Or LblURef.Text <> "" Then
            FrmListSeriePais.Lbl_Codigo.Text = LblCodigo.Text
            FrmListSeriePais.Lbl_Pedido.Text = LblPedido.Text
            FrmListSeriePais.Lbl_Bulto.Text = LblBult.Text
            FrmListSeriePais.Lbl_Ref.Text = LblURef.Text
            ' The series/country form receives the last entered quantity as its total, with its
            ' starting count set to "0".
            FrmListSeriePais.LblTotal.Text = LblCant.Text
            FrmListSeriePais.LblIni.Text = "0"
            FrmListSeriePais.Show()
            Me.Hide()
        Else
            MsgBox("Debe realizar al menos una captura antes de ingresar el pais o la serie", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub FrmListCap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
