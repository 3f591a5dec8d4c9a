' Records counted quantities of articles for one inventory and location, writing them to an Oracle
' table. Enter in TxtCod runs Busqueda, which finds an active article by alternate code or article
' number and then calls Acumulado to load any count already stored for that inventory, location
' and reference. Enter in TxtCant then runs Cantidad, which adds the typed amount to that stored
' row or inserts a new row, and clears TxtCod for the next article. The shared OraConn is opened
' on demand, and OraCmd, OraReader and OraAdapter are reassigned by each query.
Imports Devart.Data.Oracle

Public Class FrmInvCapt
    ''' <summary>
    ''' Never assigned in this class, yet they key every read and insert of INVDATA, so both must
    ''' hold values before a code is entered.
    ''' </summary>
    Public strINVID As String
    Public strUBICAID As String
    Private StrCodAlter As String
    ''' <summary>
    ''' Alternate code of the last article found; Cantidad writes it to CODIGO on insert.
    ''' </summary>
    Private Code As String

    Private CodTrans() As String
    Private iInd As Integer
    Private iCant As Integer

    ''' <summary>
    ''' ID of the stored INVDATA row for the current reference, or 0 when there is none; Cantidad
    ''' uses it to choose between update and insert.
    ''' </summary>
    Private iID As Integer

    Private Sub FrmInvCapt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Button_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Salir.Click
        FrmInvUbi.Show() : FrmInvUbi.Datos()
        Me.Hide()
    End Sub
    Private Sub Busqueda()
        Try

            Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            ' The same text is bound to both parameters, so it can match either an alternate code
            ' or an article number.
            StrCodAlter = TxtCod.Text

            Dim bEncontrado As Boolean = False

            ' The first branch matches on alternate code and the second on article number, each
            ' cut to one row by rownum. Both branches keep only company 91, active articles and
            ' rows that join to arinma on class and category. UNION drops identical rows, so text
            ' that is both code and number still gives one row.
            OraCmd = New OracleCommand("SELECT a.no_arti, a.descripcion, b.cod_alterno FROM arinda a, arincodalt b, arinma c WHERE a.no_cia = '91' AND b.no_cia = a.no_cia AND b.no_arti = a.no_arti AND a.ind_activo = 'S' AND c.no_cia = a.no_cia AND c.clase = a.clase AND c.categoria = a.categoria AND c.no_arti = a.no_arti AND b.cod_alterno = :pCodAlt AND rownum = '1' " & _
                                        "Union SELECT a.no_arti, a.descripcion, b.cod_alterno FROM arinda a, arincodalt b, arinma c WHERE a.no_cia = '91' AND b.no_cia = a.no_cia AND b.no_arti = a.no_arti AND a.ind_activo = 'S' AND c.no_cia = a.no_cia AND c.clase = a.clase AND c.categoria = a.categoria AND c.no_arti = a.no_arti AND a.no_arti = :pNoArti AND rownum = '1'", OraConn)
            OraCmd.Parameters.AddWithValue("pCodAlt", StrCodAlter)
            OraCmd.Parameters.AddWithValue("pNoArti", StrCodAlter)

            OraReader = OraCmd.ExecuteReader()

            While OraReader.Read
                ' Values are trimmed before the recheck because the columns may carry padding. If
                ' several rows pass, the last one read wins. Typing an article number leaves that
                ' article's alternate code in TxtCod.
                If Trim(OraReader.GetString(2)) = TxtCod.Text Or Trim(OraReader.GetString(0)) = TxtCod.Text Then
                    bEncontrado = True
                    LblRef.Text = Trim(OraReader.GetString(0))
                    LblDescrip.Text = Trim(OraReader.GetString(1))
                    Code = Trim(OraReader.GetString(2))
                    TxtCod.Text = Code
                    Me.Update()
                    TxtCant.Enabled = True
                    TxtCant.Focus()
                End If
            End While

            OraReader.Close()

            ' Acumulado keys on LblRef, so it runs only after a match has filled it.
            If bEncontrado = True Then
                Acumulado()
            Else
                MsgBox("Este codigo no existe", MsgBoxStyle.Exclamation)
                ' Selecting the text lets the next keystrokes replace the rejected code.
                TxtCod.SelectAll()
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            If OraReader IsNot Nothing Then OraReader.Close()
            MsgBox("Busqueda Info:" + ex.Message.ToString)
        End Try
    End Sub

    Private Sub TxtCod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCod.KeyDown
        ' The code is uppercased before the search, so the lookup compares against uppercase text.
        ' Backspace in an empty field goes back to the location form.
        If e.KeyData = Keys.Enter And TxtCod.Text <> "" Then
            TxtCod.Text = TxtCod.Text.ToUpper
            Busqueda()

        Else
            If e.KeyData = Keys.Back And TxtCod.Text = "" Then
                FrmInvUbi.Show()
                FrmInvUbi.txtUbica.SelectAll()
                FrmInvUbi.txtUbica.Focus()

                Me.Hide()
            End If
        End If
    End Sub

    Private Sub TxtCod_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCod.TextChanged
        ' Cantidad clears TxtCod after saving, which lands here, blanks the article labels and
        ' disables TxtCant until the next code is found. Exit stays disabled while a code is
        ' pending.
        If TxtCod.Text <> "" Then
            Button_Salir.Enabled = False
        Else
            Button_Salir.Enabled = True

            LblRef.Text = ""
            LblDescrip.Text = ""
            LblAcu.Text = ""

            TxtCant.Text = ""
            TxtCant.Enabled = False
        End If
    End Sub

    Private Sub Acumulado()
        Try
            Cursor.Current = Cursors.WaitCursor

            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            Dim bExistencia As Boolean = False

            OraCmd = New OracleCommand("Select IDINV, IDUBICA, REFERENCIA, CANTIDAD, ID From COMP01.INVDATA Where IDINV = :pInv and IDUBICA = :pUbica And Referencia = :pRef", OraConn)
            OraCmd.Parameters.AddWithValue("pInv", strINVID)
            OraCmd.Parameters.AddWithValue("pUbica", strUBICAID)
            OraCmd.Parameters.AddWithValue("pRef", LblRef.Text)
            OraReader = OraCmd.ExecuteReader()

            While OraReader.Read
                ' When more than one row matches, the quantity and ID of the last one read are
                ' kept.
                If Trim(OraReader.GetString(0)) = strINVID And Trim(OraReader.GetString(1)) = strUBICAID And Trim(OraReader.GetString(2)) = LblRef.Text Then
                    bExistencia = True

                    LblAcu.Text = Trim(CStr(OraReader.GetValue(3)))
                    iID = CInt(Trim(CStr(OraReader.GetValue(4))))
                End If
            End While

            OraReader.Close()

            ' With no stored row, LblAcu shows 0 and iID is 0, so the next save inserts.
            If bExistencia = False Then
                LblAcu.Text = "0"
                iID = 0
            End If

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            If OraReader IsNot Nothing Then OraReader.Close()
            MsgBox("Acumulado:" + ex.Message.ToString)
        End Try
    End Sub

    Private Sub Cantidad()
        Try
            Dim Total As Integer
            Dim Acu As Integer
            ' The stored text goes through CDbl before CInt, so a value such as "3.5" becomes 4.
            Acu = CInt(CDbl(LblAcu.Text))

            Cursor.Current = Cursors.WaitCursor
            If OraConn.State = ConnectionState.Closed Then
                OraConn.Open()
            End If

            ' A stored row is updated, whatever its count; with none (iID 0) a row is inserted.
            If iID <> 0 Then
                ' For a stored 10 and a typed 5, 15 is written. A typed 2.5 gives 12.5, which CInt
                ' rounds to even, so 12 is written.
                Total = CInt(Acu + CDbl(TxtCant.Text))
                OraCmd2 = New OracleCommand("UpDate COMP01.INVDATA Set CANTIDAD = :pCant, USERID = :pUser, PDT = :pPdt Where ID = :pId", OraConn)
                OraCmd2.Parameters.AddWithValue("pCant", CStr(Total))
                OraCmd2.Parameters.AddWithValue("pUser", FrmInvUbi.LblUserID.Text)
                OraCmd2.Parameters.AddWithValue("pPdt", FrmInvUbi.LblPDT.Text)
                OraCmd2.Parameters.AddWithValue("pId", CStr(iID))
                ' Fill executes the UPDATE through the adapter. No rows come back, so the table
                ' exists only for that call.
                OraAdapter = New OracleDataAdapter(OraCmd2)

                Dim Builder As New OracleCommandBuilder(OraAdapter)
                Dim Table As New DataTable

                Table.Locale = System.Globalization.CultureInfo.InvariantCulture
                OraAdapter.Fill(Table)
            Else
                OraCmd = New OracleCommand("Insert Into COMP01.INVDATA (IDINV, IDUBICA, REFERENCIA, DESCRIPCION, CODIGO, CANTIDAD, USERID, PDT) Values (:pInv, :pUbica, :pRef, :pDesc, :pCod, :pCant, :pUser, :pPdt)", OraConn)
                OraCmd.Parameters.AddWithValue("pInv", strINVID)
                OraCmd.Parameters.AddWithValue("pUbica", strUBICAID)
                OraCmd.Parameters.AddWithValue("pRef", LblRef.Text)
                OraCmd.Parameters.AddWithValue("pDesc", LblDescrip.Text)
                OraCmd.Parameters.AddWithValue("pCod", Code)
                ' The typed text is stored as is, because no earlier count exists to add to.
                OraCmd.Parameters.AddWithValue("pCant", TxtCant.Text)
                OraCmd.Parameters.AddWithValue("pUser", FrmInvUbi.LblUserID.Text)
                OraCmd.Parameters.AddWithValue("pPdt", FrmInvUbi.LblPDT.Text)
                OraAdapter = New OracleDataAdapter(OraCmd)

                Dim Builder As New OracleCommandBuilder(OraAdapter)
                Dim Table As New DataTable

                Table.Locale = System.Globalization.CultureInfo.InvariantCulture
                OraAdapter.Fill(Table)
            End If

            ' The last-entry labels are copied before TxtCod is cleared, since clearing blanks
            ' LblRef and LblDescrip.
            LblLastCant.Text = TxtCant.Text
            LblLastRef.Text = LblRef.Text
            LblLastDesc.Text = LblDescrip.Text

            TxtCod.Text = ""
            TxtCod.Focus()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("Insert/Update Cantidad:" + ex.Message.ToString)
        End Try
    End Sub

    Private Sub TxtCant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCant.KeyDown
        If e.KeyData = Keys.Enter And TxtCant.Text <> "" Then
            ' Text longer than seven characters is cleared and not saved, so "12345678" is
            ' dropped, while "1234567" goes on to the numeric check.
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
            ' Any change that leaves non-numeric text wipes the whole field, so a lone "-" typed
            ' first is cleared at once.
            If Not IsNumeric(TxtCant.Text) Then
                TxtCant.Text = ""
            End If
        End If
    End Sub
End Class
