' Lets the user search inventory rows on a grid and send a chosen code back to the capture form
' FrmListCap. Buscar and Listar each fill a new table through InvAdap and bind it to DataGrid1
' through BSList. Buscar first stores a quote-escaped copy of the typed code in StrCodAlter.
' Tapping a row fills TxtCod and LblBarra, and Button1 passes one of them to FrmListCap and hides
' this form.
Imports System.Data.SqlServerCe

Public Class FrmListCons
  ''' <summary>
  ''' Pieces of the typed code split on single quotes, used only while Buscar builds StrCodAlter.
  ''' </summary>
  Dim CodTrans() As String
  Dim StrCodAlter As String
  ''' <summary>
  ''' iCant holds the quote count and iInd walks CodTrans; Buscar resets both before each escape.
  ''' </summary>
  Dim iCant, iInd As Integer
  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    'Regresa si el codigo esta vacio
    If TxtCod.Text = "" Then
      FrmListCap.Show()
      FrmListCap.TxtCod.Text = ""
      FrmListCap.TxtCod.Focus()
      Me.Hide()
      Exit Sub

    End If
    FrmListCap.Show()
    ' The barcode label is filled only by tapping a grid row and cleared by typing, so a tapped
    ' barcode takes precedence over the code it set.
    If LblBarra.Text = "" Then
      FrmListCap.TxtCod.Text = TxtCod.Text
    Else
      FrmListCap.TxtCod.Text = LblBarra.Text
    End If
    FrmListCap.TxtCod.Focus()
    ' Puts the caret after the passed text, so further typing adds to it.
    FrmListCap.TxtCod.SelectionStart = FrmListCap.TxtCod.TextLength
    Me.Hide()
  End Sub

  Private Sub FrmListCons_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    ' When a code is left from before, reactivating reruns the search so the grid is refilled;
    ' otherwise the box is cleared and focused for input.
    If TxtCod.Text <> "" Then
      DataGrid1.DataSource = BSList
      Buscar()
    Else
      TxtCod.Text = ""
      TxtCod.Focus()
    End If
  End Sub

  Private Sub Buscar()
    Try
      'Hace la busqueda
      If TxtCod.Text.IndexOf("'") = -1 Then
        StrCodAlter = TxtCod.Text
      Else
        ' Doubles each quote: for O'Brien, iCant is 1, CodTrans is O and Brien, and the loop gives
        ' O''Brien.
        iInd = 1
        StrCodAlter = ""
        iCant = CountCharacter(TxtCod.Text, "'"c)
        CodTrans = Split(TxtCod.Text, "'")
        StrCodAlter = CodTrans(0)
        While iInd <= iCant
          StrCodAlter = StrCodAlter & "''" & CodTrans(iInd)
          iInd += 1
        End While
      End If
      Dim InvBuild As New SqlCeCommandBuilder(InvAdap)
      ' A new table is filled on every call and replaces the binding source's data, so earlier
      ' rows are not kept.
      Dim TablaInv As New DataTable()
      TablaInv.Locale = System.Globalization.CultureInfo.InvariantCulture
      InvAdap.Fill(TablaInv)
      ' Making the first three columns read-only stops the grid from editing them.
      TablaInv.Columns.Item(0).ReadOnly = True
      TablaInv.Columns.Item(1).ReadOnly = True
      TablaInv.Columns.Item(2).ReadOnly = True
      BSList.DataSource = TablaInv
    Catch k As RowNotInTableException
      MessageBox.Show("No Hay Datos en la base de datos")
    Catch ex As Exception
      MsgBox("Buscar:" & ex.Message.ToString)
    End Try
  End Sub


  Private Sub Listar()
    Try
      'Hace la busqueda
      Dim InvBuild As New SqlCeCommandBuilder(InvAdap)
      Dim TablaInv As New DataTable()
      TablaInv.Locale = System.Globalization.CultureInfo.InvariantCulture
      InvAdap.Fill(TablaInv)
      TablaInv.Columns.Item(0).ReadOnly = True
      TablaInv.Columns.Item(1).ReadOnly = True
      TablaInv.Columns.Item(2).ReadOnly = True
      BSList.DataSource = TablaInv
    Catch k As RowNotInTableException
      MessageBox.Show("No Hay Datos en la base de datos")
    Catch ex As Exception
      MsgBox("Listar:" & ex.Message.ToString)
    End Try
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    ' An empty code goes to Listar, which skips the quote escaping; any other code goes to Buscar.
    If TxtCod.Text = "" Then
      DataGrid1.DataSource = BSList
      Listar()
    Else

      DataGrid1.DataSource = BSList
      Buscar()
    End If
  End Sub

  Private Sub DataGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseUp
    Try

      Dim i As Long
      ' Column 0 gives the code and column 2 the barcode; any error here, such as having no
      ' current row, is ignored.
      i = DataGrid1.CurrentRowIndex
      TxtCod.Text = Trim(DataGrid1.Item(CInt(i), 0))
      LblBarra.Text = Trim(DataGrid1.Item(CInt(i), 2))

    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' A typed code drops the barcode of an earlier tap; a tap sets the code, then the barcode.
  ''' </summary>
  Private Sub TxtCod_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCod.TextChanged
    LblBarra.Text = ""
  End Sub

  Private Sub FrmListCons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

  End Sub

  Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged

  End Sub
End Class
