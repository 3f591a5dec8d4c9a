' Records inventory counts for one location. A typed or scanned code is matched against rows read
' through the shared SqlCmd and InvReader, which fills the reference and description labels.
' Entering a quantity then appends a tab-separated line to a text file named after the location
' label. The code lookup has to run before the quantity entry, because the quantity handler relies
' on LblRef set by the lookup. Navigation shows FrmInvUbica or FrmInvList and hides this form, so
' the field values stay in place between visits.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Globalization

Public Class FrmInvCap
    Dim Code As String, Cant As Integer
    Dim CodTrans() As String, StrCodAlter As String
    Dim iCant As Integer, iInd As Integer

    ''' <summary>
    ''' Clears the summary of the last captured item, then returns to FrmInvUbica with its location
    ''' box empty and focused.
    ''' </summary>
    Private Sub Button_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Salir.Click
        LblCodigo.Text = ""
        LblDesc.Text = ""
        LblCant.Text = ""

        FrmInvUbica.Show()
        FrmInvUbica.TxtUbi.Text = ""
        FrmInvUbica.TxtUbi.Focus()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Opens the list form, passing on whatever code has been typed so far, or giving it an empty,
    ''' focused box when nothing has been typed.
    ''' </summary>
    Private Sub Button_Code_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Code.Click
        FrmInvList.Show()
        If TxtCod.Text = ("") Then
            FrmInvList.TxtCod.Text = ""
            FrmInvList.TxtCod.Focus()
        Else
            FrmInvList.TxtCod.Text = TxtCod.Text
        End If
        Me.Hide()
    End Sub

    Private Sub TxtCod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCod.KeyDown
        Dim Codigo As Boolean

        If e.KeyData = Keys.Enter And TxtCod.Text <> ("") Then

            ' Doubles each apostrophe for use as Code. For example, "AB'C" splits into "AB" and
            ' "C", and with iCant = 1 this becomes "AB''C". Pieces 1 through iCant are rejoined
            ' after piece 0.
            If TxtCod.Text.IndexOf("'") = -1 Then
                StrCodAlter = TxtCod.Text
            Else
                iInd = 1
                StrCodAlter = ""
                iCant = CountCharacter(TxtCod.Text, "'"c)
                CodTrans = Split(TxtCod.Text, "'")
                StrCodAlter = CodTrans(0)
                Do While iInd <= iCant
                    StrCodAlter = StrCodAlter & "''" & CodTrans(iInd)
                    iInd = iInd + 1
                Loop
            End If


            Codigo = False
            ' Each row is compared with the code as typed, which a match below replaces on screen.
            Dim Escrito As String = TxtCod.Text
            InvReader = SqlCmd.ExecuteReader
            Do While InvReader.Read()
                If Escrito = Trim(InvReader.GetString(0)) Then
                    Codigo = True
                    LblRef.Text = Trim(InvReader.GetString(0))
                    LblDescrip.Text = Trim(InvReader.GetString(1))

                    If InvReader.GetString(2) <> "" Then
                        Code = Trim(InvReader.GetString(2))
                        TxtCod.Text = Trim(InvReader.GetString(2))
                    Else
                        Code = StrCodAlter
                    End If
                    TxtCant.Focus()
                End If
            Loop
            InvReader.Close()

            ' Second pass, reached only when column 0 found nothing: compares the typed text with
            ' column 2 instead.
            If Codigo = False Then
                InvReader = SqlCmd.ExecuteReader
                Do While InvReader.Read()
                    If TxtCod.Text = Trim(InvReader.GetString(2)) Then
                        Codigo = True
                        LblRef.Text = Trim(InvReader.GetString(0))
                        LblDescrip.Text = Trim(InvReader.GetString(1))
                        Code = Trim(InvReader.GetString(2))
                        TxtCant.Focus()
                    End If
                Loop
                InvReader.Close()


                If Codigo = False Then
                    MsgBox("Este codigo " & TxtCod.Text & " No Exite")
                    ' Emptying the box triggers TextChanged, which also blanks the reference,
                    ' description and quantity.
                    TxtCod.Text = ""
                    TxtCod.Focus()
                End If
            End If
        End If
    End Sub


    Private Sub TxtCod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCod.TextChanged
        ' Only an empty code clears the dependent fields. Replacing the code with column 2 leaves
        ' them as they are.
        If TxtCod.Text = ("") Then
            LblRef.Text = ""
            LblDescrip.Text = ""
            TxtCant.Text = ""
        End If
    End Sub

    Private Sub FrmCap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TxtRack_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtRack.KeyDown

    End Sub

    Private Sub TxtRack_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRack.TextChanged

    End Sub

    Private Sub TxtCant_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCant.KeyDown
        Dim Archi As StreamWriter

        ' A non-numeric quantity is simply cleared so it can be typed again. Nothing is written in
        ' that case.
        If e.KeyData = Keys.Enter And TxtCant.Text <> ("") Then

            If IsNumeric(TxtCant.Text) = True Then

                ' Opens the file in append mode, so each accepted entry adds one line to that
                ' location's file.
                Archi = New StreamWriter("\Application\Casio\Data\" & LblUbi.Text & ".txt", True)

                '----------Insertando nuevo articulo en el inventario------------------------
                Dim Encont As Boolean
                Encont = False

                InvReader = SqlCmd.ExecuteReader
                Do While InvReader.Read()
                    ' A row counts as found when column 0 equals the location and column 2 equals
                    ' the reference.
                    If LblUbi.Text = Trim(InvReader.GetString(0)) And LblRef.Text = Trim(InvReader.GetString(2)) Then
                        Encont = True
                        ' Adds the stored column 3 to the entered quantity to get the displayed
                        ' total. For example, "5" and "3" give 8 in LblCant.
                        Cant = CInt(CDbl(InvReader.GetString(3)) + CDbl(TxtCant.Text))
                        InvAdap = New SqlCeDataAdapter(SqlCmd)
                        Dim InvBui = New SqlCeCommandBuilder(InvAdap)
                        Dim InvTable = New DataTable
                        InvTable.Locale = CultureInfo.InvariantCulture
                        InvAdap.Fill(InvTable)
                        ' Writes location, code, reference, the quantity just entered (not the
                        ' total), LblPDT from FrmInvUbica and today's date, each separated by a
                        ' tab.
                        Archi.WriteLine(LblUbi.Text & vbTab & TxtCod.Text & vbTab & LblRef.Text & vbTab & TxtCant.Text & vbTab & FrmInvUbica.LblPDT.Text & vbTab & Date.Today())
                        Archi.Close()
                        LblCodigo.Text = TxtCod.Text
                        LblDesc.Text = LblDescrip.Text
                        LblCant.Text = Cant
                        ' Clearing the code triggers TextChanged, which empties TxtCant ready for
                        ' the next item.
                        TxtCod.Text = ""
                        TxtCod.Focus()
                    End If
                Loop
                InvReader.Close()

                ' When no stored row matches, the same log line is written, and the summary shows
                ' the entered quantity by itself.
                If Encont = False Then
                    InvAdap = New SqlCeDataAdapter(SqlCmd)
                    Dim InvBuil = New SqlCeCommandBuilder(InvAdap)
                    Dim InvTabl = New DataTable
                    InvTabl.Locale = CultureInfo.InvariantCulture
                    InvAdap.Fill(InvTabl)
                    Archi.WriteLine(LblUbi.Text & vbTab & TxtCod.Text & vbTab & LblRef.Text & vbTab & TxtCant.Text & vbTab & FrmInvUbica.LblPDT.Text & vbTab & Date.Today())

                    Archi.Close()
                    LblCodigo.Text = TxtCod.Text
                    LblDesc.Text = LblDescrip.Text
                    LblCant.Text = TxtCant.Text
                    TxtCod.Text = ""
                    TxtCod.Focus()
                End If

            Else
                TxtCant.Text = ""
            End If
        End If
    End Sub

    Private Sub TxtCant_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCant.TextChanged

    End Sub

End Class
