' Looks up inventory rows in a grid and hands the chosen code or barcode to FrmInvCap. Activation
' and Button2 bind DataGrid1 to BSList and refill it through Buscar or Listar, which both load a
' fresh table from InvAdap. A tap on a grid row writes the code into TxtCod and the barcode into
' LblBarra. Button1 then passes the barcode if there is one, otherwise the code, and hides this
' form.
Imports System.Windows
Imports System.Data
Imports System.Data.SqlServerCe

Public Class FrmInvList
    ''' <summary>
    ''' Scratch state for the quote doubling in Buscar; each call resets iInd and StrCodAlter before
    ''' use.
    ''' </summary>
    Dim CodTrans() As String
    Dim StrCodAlter As String
    Dim iCant As Integer
    Dim iInd As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' With no code, the capture form opens blank so the user types from scratch.
        If TxtCod.Text = "" Then
            FrmInvCap.Show()
            FrmInvCap.TxtCod.Text = ""
            FrmInvCap.TxtCod.Focus()
            Me.Hide()
        Else
            FrmInvCap.Show()
            If LblBarra.Text = "" Then
                FrmInvCap.TxtCod.Text = TxtCod.Text
            Else
                ' A barcode taken from a picked grid row wins over the code the pick set.
                FrmInvCap.TxtCod.Text = LblBarra.Text
            End If
            FrmInvCap.TxtCod.Focus()
            ' Puts the caret after the handed-over code so further typing appends to it.
            FrmInvCap.TxtCod.SelectionStart = FrmInvCap.TxtCod.TextLength
            Me.Hide()
        End If

    End Sub

    Private Sub FrmList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The grid is refilled only when a code is present, so an empty box just takes focus.
        If TxtCod.Text <> "" Then
            Me.DataGrid1.DataSource = BSList
            Call Buscar()
        Else
            TxtCod.Text = ""
            TxtCod.Focus()
        End If
    End Sub

    Private Sub Buscar()
        Try
            ' Every single quote is doubled, so "a'b" becomes "a''b".
            If TxtCod.Text.IndexOf("'") = -1 Then
                StrCodAlter = TxtCod.Text
            Else
                iInd = 1
                StrCodAlter = ""

                iCant = CountCharacter(TxtCod.Text, "'"c)
                ' Split yields one more piece than iCant, so the loop below reaches the last
                ' piece. For example, "a'b'c" gives iCant 2 and pieces a, b and c, which join as
                ' "a''b''c".
                CodTrans = Split(TxtCod.Text, "'")

                StrCodAlter = CodTrans(0)

                While iInd <= iCant
                    StrCodAlter = StrCodAlter + "''" & CodTrans(iInd)
                    iInd += 1
                End While
            End If

            Dim SBuild As New System.Data.SqlServerCe.SqlCeCommandBuilder(InvAdap)

            Dim TablaInv As New DataTable()
            ' The invariant culture keeps sorting and formatting of the table the same on every
            ' device.
            TablaInv.Locale = System.Globalization.CultureInfo.InvariantCulture
            InvAdap.Fill(TablaInv)

            ' The first three columns are locked so grid edits cannot alter the values a pick
            ' reads.
            TablaInv.Columns(0).ReadOnly = True
            TablaInv.Columns(1).ReadOnly = True
            TablaInv.Columns(2).ReadOnly = True

            ' Pointing BSList at a new table replaces whatever the grid showed before.
            BSList.DataSource = TablaInv

        Catch ex As System.Data.RowNotInTableException
            System.Windows.Forms.MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            MsgBox("Buscar:" & ex.Message.ToString)
        End Try
    End Sub

    Private Sub Listar()

        Try
            Dim SBuild As New System.Data.SqlServerCe.SqlCeCommandBuilder(InvAdap)

            Dim TablaInv As New DataTable()
            TablaInv.Locale = System.Globalization.CultureInfo.InvariantCulture
            InvAdap.Fill(TablaInv)

            TablaInv.Columns(0).ReadOnly = True
            TablaInv.Columns(1).ReadOnly = True
            TablaInv.Columns(2).ReadOnly = True

            BSList.DataSource = TablaInv

        Catch ex As System.Data.RowNotInTableException
            System.Windows.Forms.MessageBox.Show("No Hay Datos en la base de datos")
        Catch ex As Exception
            MsgBox("Listar:" & ex.Message.ToString)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' An empty box lists everything; otherwise Buscar runs.
        If TxtCod.Text = "" Then
            Me.DataGrid1.DataSource = BSList
            Call Listar()
        Else
            Me.DataGrid1.DataSource = BSList
            Call Buscar()
        End If

    End Sub

    Private Sub DataGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp

        Try
            Dim i As Long
            i = DataGrid1.CurrentRowIndex

            ' Column 0 supplies the code and column 2 the barcode that Button1 later hands back.
            ' With no current row the read throws and the tap is ignored.
            TxtCod.Text = Trim(DataGrid1.Item(CInt(i), 0))
            LblBarra.Text = Trim(DataGrid1.Item(CInt(i), 2))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A typed code drops the barcode of an earlier pick; a pick sets the code, then the barcode.
    ''' </summary>
    Private Sub TxtCod_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCod.TextChanged
        LblBarra.Text = ""
    End Sub

    Private Sub FrmList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
