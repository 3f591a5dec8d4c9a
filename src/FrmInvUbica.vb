''' <summary>
''' Takes a location code, uppercased as it is typed, and hands it to FrmInvCap with today's date
''' before hiding itself. On load it reads the first line of a text file into LblPDT, makes sure
''' three directories exist, and calls Iniciar to show a last-update value from SqlCmd's rows. Back
''' exits the application for "9999" or returns to FrmInicio when the box is empty.
''' </summary>
Public Class FrmInvUbica

    Private Sub TxtUbi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtUbi.KeyDown

        ' Enter here only moves focus to Button_Next; the handoff to FrmInvCap happens when that
        ' button gets Enter or a click.
        If e.KeyData = Keys.Enter And TxtUbi.Text <> "" Then Button_Next.Focus()

    End Sub

    Private Sub TxtUbi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUbi.TextChanged

        TxtUbi.Text = UCase(TxtUbi.Text)

        ' Assigning Text puts the caret at the start, so this moves it back to the end for
        ' continued typing.
        TxtUbi.Select(TxtUbi.TextLength, 0)

    End Sub

    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        If TxtUbi.Text <> "" Then
            FrmInvCap.Show()
            FrmInvCap.LblUbi.Text = TxtUbi.Text
            FrmInvCap.LblDate.Text = Date.Today
            FrmInvCap.TxtCod.Text = ""
            FrmInvCap.TxtCod.Focus()
            Me.Hide()
        End If
    End Sub

    Private Sub Button_Next_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button_Next.KeyDown
        ' Repeats the click path so that Enter on the focused button also opens the capture form.
        If e.KeyData = Keys.Enter And TxtUbi.Text <> "" Then
            FrmInvCap.Show()
            FrmInvCap.LblUbi.Text = TxtUbi.Text
            FrmInvCap.LblDate.Text = Date.Today
            FrmInvCap.TxtCod.Text = ""
            FrmInvCap.TxtCod.Focus()
            Me.Hide()

        End If
    End Sub

    Private Sub FrmUbica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Objreader As New System.IO.StreamReader("\Application\Casio\PDT.txt")
            LblPDT.Text = Objreader.ReadLine()
            Objreader.Close()
        Catch ex As Exception
            LblPDT.Text = "Error"
        End Try

        LblDate.Text = Date.Now.ToShortDateString
        ' The file read above runs before these folders are created, so a missing folder shows
        ' "Error" in LblPDT.
        If Not System.IO.Directory.Exists("\Application\Casio\") Then
            System.IO.Directory.CreateDirectory("\Application\Casio\")
        End If
        If Not System.IO.Directory.Exists("\Application\Casio\Data\") Then
            System.IO.Directory.CreateDirectory("\Application\Casio\Data\")
        End If
        If Not System.IO.Directory.Exists("\Application\Casio\BackUp\") Then
            System.IO.Directory.CreateDirectory("\Application\Casio\BackUp\")
        End If
        'Ultima actualización
        Iniciar()
    End Sub

    Private Sub Label3_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.ParentChanged

    End Sub

    Private Sub Button_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back.Click
        ' Any other non-empty text leaves Back with no effect.
        If TxtUbi.Text = "9999" Then
            Application.Exit()
        ElseIf TxtUbi.Text = "" Then
            FrmInicio.Show()
            Me.Hide()
        End If
    End Sub

    'Cargando la configuración de actualización de codigos
    Private Sub Iniciar()
        InvReader = SqlCmd.ExecuteReader()
        Do While InvReader.Read()
            ' If several rows have key "01", the last one read sets the label.
            If Trim(InvReader.GetString(0)) = "01" Then
                LblLastUp.Text = Trim(InvReader.GetString(1))
            End If
        Loop
        InvReader.Close()
    End Sub
End Class
