' Lets the user pick a package range for the order shown in LblPedido, look up that range's
' weight, and move on to other forms. The user enters a start and an end package number, each
' padded to four digits. A valid range is handed to FrmListCap. PesoBulto looks for a stored
' weight by reading every row that LSqlCmd returns and matching the order and range key in code.
' If a matching row has no weight, it falls back to PesoAcu, which sums the weights from SqlCmd.
' Both share the StrBulto key and the LblPesoB label.
Option Explicit On 

Imports System.Data.SqlServerCe
Imports System.Data
Imports System.Data.Common
Imports System.Globalization
Public Class FrmListBulto

    ''' <summary>
    ''' Range key matched against column 1 of the readers, either "0003" or "0003-0007" when the
    ''' start and end differ.
    ''' </summary>
    Dim StrBulto As String
    ''' <summary>
    ''' End package number, used only by PesoAcu to build its key.
    ''' </summary>
    Dim StrBultoFin As String

    ''' <summary>
    ''' Running weight total in PesoAcu, reset to 0 on each call.
    ''' </summary>
    Dim dbPesoBulto As Double
    ''' <summary>
    ''' Returns to the order list with the order text selected, so the next entry replaces it.
    ''' </summary>
    Private Sub BtBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBack.Click
        FrmListPedido.Show()
        FrmListPedido.TxtPedido.SelectAll()
        FrmListPedido.TxtPedido.Focus()
        Me.Hide()

    End Sub

    Private Sub TxtBulto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtBulto.KeyDown
        ' Backspace in an empty box acts like the Back button; Enter with text pads the number and
        ' moves on to the end box.
        If e.KeyData = Keys.Back And TxtBulto.Text = "" Then
            FrmListPedido.Show()
            FrmListPedido.TxtPedido.SelectAll()
            FrmListPedido.TxtPedido.Focus()
            Me.Hide()
        ElseIf e.KeyData = Keys.Enter And Not TxtBulto.Text = "" Then
            ' Keeps the last four characters after left-padding, so "7" becomes "0007" and "12345"
            ' becomes "2345".
            TxtBulto.Text = Microsoft.VisualBasic.Right("0000" & TxtBulto.Text, 4)
            TxtBultoFin.Enabled = True
            ' The end defaults to the start, so a single package needs only one more Enter.
            TxtBultoFin.Text = TxtBulto.Text
            TxtBultoFin.SelectAll()
            TxtBultoFin.Focus()
        End If
    End Sub

    Private Sub TxtBulto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBulto.TextChanged
        ' A package number holds digits only, as the range check compares the ends as numbers.
        If TxtBulto.Text Like "*[!0-9]*" Then TxtBulto.Text = ""
        ' Any text shorter than four characters resets the dependent controls. Clearing
        ' TxtBultoFin also fires its TextChanged, which disables BtOk.
        If TxtBulto.Text = "" Or TxtBulto.TextLength < 4 Then
            LblPesoB.Text = ""
            TxtBultoFin.Text = ""
            TxtBultoFin.Enabled = False
            BtExc.Enabled = False
        End If
    End Sub

    Private Sub TxtBultoFin_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtBultoFin.KeyDown
        If e.KeyData = Keys.Enter And Not TxtBultoFin.Text = "" Then
            TxtBultoFin.Text = Microsoft.VisualBasic.Right("0000" & TxtBultoFin.Text, 4)
            ' Compares the numbers, not the strings. Start 0010 with end 0005 shows the message
            ' and resets the end to 0010; an equal or larger end enables OK.
            If CDbl(TxtBulto.Text) < CDbl(TxtBultoFin.Text) Then
                BtOk.Enabled = True
                BtOk.Focus()
            ElseIf CDbl(TxtBulto.Text) = CDbl(TxtBultoFin.Text) Then
                BtOk.Enabled = True
                BtOk.Focus()

            ElseIf CDbl(TxtBulto.Text) > CDbl(TxtBultoFin.Text) Then
                MsgBox("El bulto inicial no puede ser mayor al bulto final, verifique", MsgBoxStyle.Exclamation)
                TxtBultoFin.Text = TxtBulto.Text
                ' Repaints the form so the reset end value shows before it is selected.
                Me.Update()
                TxtBultoFin.SelectAll()
                TxtBultoFin.Focus()

            End If
        ElseIf e.KeyData = Keys.Back And TxtBultoFin.Text = "" Then
            ' Backspace in an empty end box returns to the start box for editing.
            TxtBulto.SelectAll()
            TxtBulto.Focus()
        End If
    End Sub

    Private Sub TxtBultoFin_TextChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBultoFin.TextChanged
        ' Same digit filter as the start box. Under four characters, OK and BtExc are disabled, so
        ' an unpadded end cannot be submitted.
        If TxtBultoFin.Text Like "*[!0-9]*" Then TxtBultoFin.Text = ""
        If TxtBultoFin.Text = "" Or TxtBultoFin.TextLength < 4 Then
            LblPesoB.Text = ""
            BtExc.Enabled = False
            BtOk.Enabled = False
        End If
    End Sub

    Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click
        ' Passes the order and range to FrmListCap and clears its code box for the next scan.
        FrmListCap.Show()
        FrmListCap.LblPedido.Text = LblPedido.Text
        FrmListCap.LblBultIn.Text = TxtBulto.Text
        FrmListCap.LblBultOut.Text = TxtBultoFin.Text
        FrmListCap.TxtCod.Text = ""
        FrmListCap.TxtCod.Focus()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Any key pressed while OK has focus proceeds the same way as a click, not only Enter.
    ''' </summary>
    Private Sub BtOk_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtOk.KeyDown
        FrmListCap.Show()
        FrmListCap.LblPedido.Text = LblPedido.Text
        FrmListCap.LblBultIn.Text = TxtBulto.Text
        FrmListCap.LblBultOut.Text = TxtBultoFin.Text
        FrmListCap.TxtCod.Text = ""
        FrmListCap.TxtCod.Focus()
        Me.Hide()
    End Sub

    Private Sub FrmListBulto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Sets the weight label for the current range. A non-null column 2 is shown and enables BtExc.
    ''' A null marks vacio, so PesoAcu computes the weight after the loop. When several rows match,
    ''' the last non-null value stays in the label.
    ''' </summary>
    Private Sub PesoBulto()
        Dim vacio As Integer = 0
        Try


            If Not TxtBulto.Text = TxtBultoFin.Text Then
                StrBulto = TxtBulto.Text & "-" & TxtBultoFin.Text
            Else
                StrBulto = TxtBulto.Text
            End If

            Dim recordsMatched As Boolean = False

            ' Runs LSqlCmd with whatever command it holds at this moment; the filtering by order
            ' and range happens only in the loop below.
            ListReader = LSqlCmd.ExecuteReader
            Do While ListReader.Read
                If LblPedido.Text = Trim(ListReader.GetString(0)) And StrBulto = Trim(ListReader.GetString(1)) Then
                    recordsMatched = True
                    If Not ListReader.IsDBNull(2) Then
                        Me.LblPesoB.Text = Trim(ListReader.GetString(2))
                        BtExc.Enabled = True
                    Else
                        vacio = 1
                    End If


                End If
            Loop
            ListReader.Close()
            ' "Sin datos" means no row matched both the order and the range key.
            If recordsMatched = False Then
                LblPesoB.Text = "Sin datos"
            End If
            ' Runs only after ListReader is closed. It can replace a weight already shown if
            ' another matching row was null.
            If vacio = 1 Then
                PesoAcu()
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sums column 2 of each SqlCmd row that matches the order and range key; for example, "1.5"
    ''' and "2" give 3.5. The text is converted implicitly to Double using the current culture, so
    ''' non-numeric text throws and ends in the message box.
    ''' </summary>
    Private Sub PesoAcu()
        StrBulto = TxtBulto.Text
        StrBultoFin = TxtBultoFin.Text
        If StrBulto <> StrBultoFin Then
            StrBulto = StrBulto & "-" & StrBultoFin
        End If
        dbPesoBulto = 0
        Try

            Dim recordsMatched As Boolean = False

            InvReader = SqlCmd.ExecuteReader
            Do While InvReader.Read
                If LblPedido.Text = Trim(InvReader.GetString(0)) And StrBulto = Trim(InvReader.GetString(1)) Then
                    recordsMatched = True

                    dbPesoBulto = dbPesoBulto + Trim(InvReader.GetString(2))


                End If
            Loop
            InvReader.Close()

            InvAdap = New SqlCeDataAdapter(SqlCmd) 'Adaptador de SqlCe al command
            Dim Cmd As New SqlCeCommandBuilder(InvAdap) 'Construimos el Commadn
            Dim Dt As New DataTable
            Dt.Locale = CultureInfo.InvariantCulture
            InvAdap.Fill(Dt)

            ' Shows the sum, which is 0 when nothing matched, and enables BtExc in every case.
            Me.LblPesoB.Text = dbPesoBulto

            BtExc.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub LblPesoB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblPesoB.TextChanged

    End Sub
    ''' <summary>
    ''' Hands the order to FrmListPeso with LblSalir set to "ME" and moves focus to its weight box.
    ''' </summary>
    Private Sub FinalizarP()
        FrmListPeso.LblPedido.Text = LblPedido.Text
        FrmListPeso.LblSalir.Text = "ME"
        FrmListPeso.Show()
        FrmListPeso.TxtPeso.SelectAll()
        FrmListPeso.TxtPeso.Focus()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Finishing needs a loaded order.
    ''' </summary>
    Private Sub BtFin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtFin.Click
        If LblPedido.Text <> "" Then
            VerifyCap()
        End If
    End Sub

    ''' <summary>
    ''' Counts the ListData rows for the order with a parameterized query. Zero shows a warning and
    ''' stays on this form; any positive count goes to FinalizarP. This replaces the command held in
    ''' LSqlCmd.
    ''' </summary>
    Private Sub VerifyCap()
        Dim num As Integer = 0
        Try

            LSqlCmd = New SqlCeCommand("Select Count(*) As Datos From ListData Where Pedido = @pedido", SqlConn)
            LSqlCmd.Parameters.AddWithValue("@pedido", LblPedido.Text)
            ListReader = LSqlCmd.ExecuteReader
            Do While ListReader.Read
                ' Count(*) returns one row, so the loop runs once.
                num = ListReader.Item("Datos") 'lee registros
            Loop
            ListReader.Close()

            If num = 0 Then
                MsgBox("No hay registros en este pedido", MsgBoxStyle.Exclamation)
                Exit Sub
            ElseIf num > 0 Then
                FinalizarP()
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    Private Sub LblPesoB_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblPesoB.ParentChanged

    End Sub

    ''' <summary>
    ''' Shows the weight entry controls with an empty box ready for typing.
    ''' </summary>
    Private Sub BtExc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExc.Click
        TxtPesoBulto.Visible = True
        BtGuardar.Visible = True
        BtCancelar.Visible = True
        LblPesoR.Visible = True
        TxtPesoBulto.Text = ""
        TxtPesoBulto.Focus()
    End Sub

    Private Sub TxtPesoBulto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPesoBulto.KeyDown
        ' Save is enabled only by Enter on a non-empty weight.
        If Not TxtPesoBulto.Text = "" And e.KeyCode = Keys.Enter Then
            BtGuardar.Enabled = True
            BtGuardar.Focus()
        End If
    End Sub

    Private Sub TxtPesoBulto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPesoBulto.TextChanged
        ' Anything IsNumeric rejects is cleared at once, which also disables save through the next
        ' check.
        If Not IsNumeric(TxtPesoBulto.Text) Then
            TxtPesoBulto.Text = ""
        End If
        If TxtPesoBulto.Text = "" Then
            BtGuardar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Hides the entry controls without reading the typed weight.
    ''' </summary>
    Private Sub BtCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancelar.Click
        TxtPesoBulto.Visible = False
        BtGuardar.Visible = False
        LblPesoR.Visible = False
        TxtPesoBulto.Text = ""
        BtCancelar.Visible = False
    End Sub


    ''' <summary>
    ''' Rebuilds the range key, refreshes the weight label through PesoBulto, then hides the entry
    ''' controls and returns focus to the start box.
    ''' </summary>
    Private Sub BtGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtGuardar.Click
        Try
            If Not TxtBulto.Text = TxtBultoFin.Text Then
                StrBulto = TxtBulto.Text & "-" & TxtBultoFin.Text
            Else
                StrBulto = TxtBulto.Text
            End If



            InvAdap = New SqlCeDataAdapter(SqlCmd) 'Adaptador de SqlCe al command
            Dim Cmd2 As New SqlCeCommandBuilder(InvAdap) 'Construimos el Commadn
            Dim Dt As New DataTable
            Dt.Locale = CultureInfo.InvariantCulture
            InvAdap.Fill(Dt)


            PesoBulto()



            TxtPesoBulto.Visible = False
            BtGuardar.Visible = False
            LblPesoR.Visible = False
            TxtPesoBulto.Text = ""
            BtCancelar.Visible = False
            TxtBulto.SelectAll()
            TxtBulto.Focus()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Any key on the focused save button does the same as a click.
    ''' </summary>
    Private Sub BtGuardar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtGuardar.KeyDown

        Try
            If Not TxtBulto.Text = TxtBultoFin.Text Then
                StrBulto = TxtBulto.Text & "-" & TxtBultoFin.Text
            Else
                StrBulto = TxtBulto.Text
            End If



            InvAdap = New SqlCeDataAdapter(SqlCmd) 'Adaptador de SqlCe al command
            Dim Cmd2 As New SqlCeCommandBuilder(InvAdap) 'Construimos el Commadn
            Dim Dt As New DataTable
            Dt.Locale = CultureInfo.InvariantCulture
            InvAdap.Fill(Dt)


            PesoBulto()



            TxtPesoBulto.Visible = False
            BtGuardar.Visible = False
            LblPesoR.Visible = False
            TxtPesoBulto.Text = ""
            BtCancelar.Visible = False
            TxtBulto.SelectAll()
            TxtBulto.Focus()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens FrmListBultoW for the same order.
    ''' </summary>
    Private Sub btPesos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesos.Click
        FrmListBultoW.LblPedido.Text = LblPedido.Text
        FrmListBultoW.Show()
        Me.Hide()
    End Sub
End Class
