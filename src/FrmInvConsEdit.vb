' Edits or deletes one COMP01.INVDATA row, identified by strID, from a quantity text box. Save
' validates the quantity, writes it along with the user ID and PDT shown on FrmInvUbi, and returns
' to FrmInvCons. Delete asks for confirmation first. After a successful save or delete, FrmInvCons
' is shown, its Datos is called, and this form is hidden. The shared OraCmd2 and OraAdapter are
' rebuilt on every click.
Imports Devart.Data.Oracle
Public Class FrmInvConsEdit
    ''' <summary>
    ''' ID of the row to edit or delete, bound as :pId. It must be set before Save or Delete is
    ''' pressed.
    ''' </summary>
    Public strID As String
    Dim quest As Integer

    Private Sub FrmInvConsEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtBack.Click
        FrmInvCons.Show()
        Me.Hide()
    End Sub

    Private Sub BtSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtSave.Click
        Try
            ' More than seven characters are rejected by clearing the box. For example, "12345678"
            ' becomes "" and nothing is written.
            If Len(TxtCant.Text) > 7 Then
                TxtCant.Text = ""
                Exit Sub
            End If
            If IsNumeric(TxtCant.Text) Then
                OraCmd2 = New OracleCommand("UpDate COMP01.INVDATA Set CANTIDAD = :pCant, USERID = :pUser, PDT = :pPdt Where ID = :pId", OraConn)
                OraCmd2.Parameters.AddWithValue("pCant", TxtCant.Text)
                ' The user and PDT values come from labels on FrmInvUbi, so that form must already
                ' hold them.
                OraCmd2.Parameters.AddWithValue("pUser", FrmInvUbi.LblUserID.Text)
                OraCmd2.Parameters.AddWithValue("pPdt", FrmInvUbi.LblPDT.Text)
                OraCmd2.Parameters.AddWithValue("pId", strID)
                OraAdapter = New OracleDataAdapter(OraCmd2)
                Dim cmdb As OracleCommandBuilder = New OracleCommandBuilder(OraAdapter)
                Dim dt As New DataTable
                dt.Locale = System.Globalization.CultureInfo.InvariantCulture
                ' Filling the adapter runs the UPDATE. No rows come back, so dt stays empty.
                OraAdapter.Fill(dt)
                MsgBox("Se han guardado los cambios correctamente", MsgBoxStyle.Information)
                ' Datos is called after Show so the list reflects the change before this form
                ' hides.
                FrmInvCons.Show()
                FrmInvCons.Datos()
                Me.Hide()
            Else
                TxtCant.Text = ""
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("Guardar:" & ex.Message.ToString)
        End Try
    End Sub

    Private Sub BtElim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtElim.Click
        quest = MsgBox("¿Esta seguro de eliminar este registro? - " & LblRef.Text, MsgBoxStyle.YesNo) 'echo= 6; no = 7
        If quest = vbYes Then
            Try
                OraCmd2 = New OracleCommand("Delete From COMP01.INVDATA Where ID = :pId", OraConn)
                OraCmd2.Parameters.AddWithValue("pId", strID)
                OraAdapter = New OracleDataAdapter(OraCmd2)
                Dim cmdb As OracleCommandBuilder = New OracleCommandBuilder(OraAdapter)
                Dim dt As New DataTable
                dt.Locale = System.Globalization.CultureInfo.InvariantCulture
                OraAdapter.Fill(dt)
                MsgBox("Se ha eliminado el registro correctamente", MsgBoxStyle.Information)
                FrmInvCons.Show()
                FrmInvCons.Datos()
                Me.Hide()
            Catch ex As Exception
                ' As in Save, the form stays open on error.
                MsgBox("Eliminar:" & ex.Message.ToString)
            End Try
        ElseIf quest = vbNo Then
            ' On No, the quantity is reselected so it can be retyped at once.
            TxtCant.SelectAll()
            TxtCant.Focus()
        End If
    End Sub

    Private Sub TxtCant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCant.KeyDown
        ' KeyData must equal Enter exactly, so Shift+Enter does nothing.
        If e.KeyData = Keys.Enter And TxtCant.Text <> "" Then
            If Len(TxtCant.Text) > 7 Then
                TxtCant.Text = ""
                Exit Sub
            End If
            If IsNumeric(TxtCant.Text) Then
                BtSave.Focus()
            Else
                TxtCant.Text = ""
            End If
        End If
    End Sub

    Private Sub TxtCant_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCant.TextChanged
        If TxtCant.Text = "" Then

        Else
            If IsNumeric(TxtCant.Text) = False Then
                ' Clearing re-raises TextChanged, which then takes the empty branch and stops. For
                ' example, "12a" becomes "".
                TxtCant.Text = ""
            End If
        End If
    End Sub
End Class
