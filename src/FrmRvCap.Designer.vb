<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRvCap
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblAcu = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblSist = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblKG = New System.Windows.Forms.Label()
        Me.LblM3 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblCliente = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblPais = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblCant = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button_Salir = New System.Windows.Forms.Button()
        Me.LblCodigo = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtCant = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblRef = New System.Windows.Forms.Label()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.LblPedido = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblCod = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblAcu
        '
        Me.LblAcu.BackColor = System.Drawing.SystemColors.Info
        Me.LblAcu.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblAcu.Location = New System.Drawing.Point(215, 193)
        Me.LblAcu.Name = "LblAcu"
        Me.LblAcu.Size = New System.Drawing.Size(81, 29)
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(177, 194)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 17)
        Me.Label16.Text = "De:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblSist
        '
        Me.LblSist.BackColor = System.Drawing.SystemColors.Info
        Me.LblSist.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblSist.Location = New System.Drawing.Point(92, 232)
        Me.LblSist.Name = "LblSist"
        Me.LblSist.Size = New System.Drawing.Size(81, 29)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(11, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 17)
        Me.Label2.Text = "Sistema:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.Location = New System.Drawing.Point(240, 167)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 16)
        Me.Label13.Text = "KG:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(143, 167)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.Text = "M3:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblKG
        '
        Me.LblKG.BackColor = System.Drawing.SystemColors.Info
        Me.LblKG.Location = New System.Drawing.Point(266, 167)
        Me.LblKG.Name = "LblKG"
        Me.LblKG.Size = New System.Drawing.Size(62, 18)
        '
        'LblM3
        '
        Me.LblM3.BackColor = System.Drawing.SystemColors.Info
        Me.LblM3.Location = New System.Drawing.Point(169, 167)
        Me.LblM3.Name = "LblM3"
        Me.LblM3.Size = New System.Drawing.Size(65, 19)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(21, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 22)
        Me.Label3.Text = "Codigo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblCliente
        '
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Info
        Me.LblCliente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblCliente.Location = New System.Drawing.Point(56, 41)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(271, 19)
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(15, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 16)
        Me.Label11.Text = "Cliente:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPais
        '
        Me.LblPais.BackColor = System.Drawing.SystemColors.Info
        Me.LblPais.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblPais.Location = New System.Drawing.Point(167, 12)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(160, 17)
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(137, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 16)
        Me.Label9.Text = "Pais:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(312, 2)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(312, 2)
        '
        'LblCant
        '
        Me.LblCant.BackColor = System.Drawing.SystemColors.Info
        Me.LblCant.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblCant.Location = New System.Drawing.Point(263, 96)
        Me.LblCant.Name = "LblCant"
        Me.LblCant.Size = New System.Drawing.Size(62, 19)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(201, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 34)
        Me.Label12.Text = "Ultima " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cantidad:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button_Salir
        '
        Me.Button_Salir.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Salir.Location = New System.Drawing.Point(240, 232)
        Me.Button_Salir.Name = "Button_Salir"
        Me.Button_Salir.Size = New System.Drawing.Size(63, 37)
        Me.Button_Salir.TabIndex = 39
        Me.Button_Salir.Text = "Salir"
        '
        'LblCodigo
        '
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.LblCodigo.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LblCodigo.Location = New System.Drawing.Point(67, 97)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(132, 18)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 33)
        Me.Label8.Text = "Ultimo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Codigo:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(20, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 18)
        Me.Label7.Text = "Ultima Captura:"
        '
        'TxtCant
        '
        Me.TxtCant.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCant.Location = New System.Drawing.Point(92, 192)
        Me.TxtCant.Name = "TxtCant"
        Me.TxtCant.Size = New System.Drawing.Size(81, 29)
        Me.TxtCant.TabIndex = 34
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(11, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 17)
        Me.Label6.Text = "Cantidad:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblRef
        '
        Me.LblRef.BackColor = System.Drawing.SystemColors.Info
        Me.LblRef.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.LblRef.Location = New System.Drawing.Point(13, 167)
        Me.LblRef.Name = "LblRef"
        Me.LblRef.Size = New System.Drawing.Size(127, 18)
        '
        'TxtCodigo
        '
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCodigo.Location = New System.Drawing.Point(92, 130)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(225, 29)
        Me.TxtCodigo.TabIndex = 29
        '
        'LblPedido
        '
        Me.LblPedido.BackColor = System.Drawing.SystemColors.Info
        Me.LblPedido.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPedido.Location = New System.Drawing.Point(56, 11)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(79, 19)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(12, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.Text = "Pedido:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblCod
        '
        Me.LblCod.BackColor = System.Drawing.SystemColors.Info
        Me.LblCod.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.LblCod.Location = New System.Drawing.Point(12, 351)
        Me.LblCod.Name = "LblCod"
        Me.LblCod.Size = New System.Drawing.Size(127, 18)
        '
        'FrmRvCap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblCod)
        Me.Controls.Add(Me.LblAcu)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LblSist)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LblKG)
        Me.Controls.Add(Me.LblM3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblCliente)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LblPais)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LblCant)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Button_Salir)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxtCant)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblRef)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.LblPedido)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmRvCap"
        Me.Text = "FrmRvCap"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblAcu As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LblSist As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblKG As System.Windows.Forms.Label
    Friend WithEvents LblM3 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblCliente As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblPais As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LblCant As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button_Salir As System.Windows.Forms.Button
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtCant As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblRef As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents LblPedido As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblCod As System.Windows.Forms.Label
End Class
