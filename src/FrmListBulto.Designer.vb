<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListBulto
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtBultoFin = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtBulto = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblPedido = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtOk = New System.Windows.Forms.Button
        Me.BtBack = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.LblPesoB = New System.Windows.Forms.Label
        Me.BtExc = New System.Windows.Forms.Button
        Me.BtGuardar = New System.Windows.Forms.Button
        Me.BtCancelar = New System.Windows.Forms.Button
        Me.TxtPesoBulto = New System.Windows.Forms.TextBox
        Me.BtFin = New System.Windows.Forms.Button
        Me.LblPesoR = New System.Windows.Forms.Label
        Me.btPesos = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Underline)
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 20)
        Me.Label2.Text = "Lista de empaque"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(7, 165)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 17)
        Me.Label13.Text = "Hasta:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtBultoFin
        '
        Me.TxtBultoFin.Enabled = False
        Me.TxtBultoFin.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBultoFin.Location = New System.Drawing.Point(83, 148)
        Me.TxtBultoFin.MaxLength = 4
        Me.TxtBultoFin.Name = "TxtBultoFin"
        Me.TxtBultoFin.Size = New System.Drawing.Size(111, 45)
        Me.TxtBultoFin.TabIndex = 64
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(12, 148)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 17)
        Me.Label15.Text = "Bulto"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(8, 113)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 17)
        Me.Label11.Text = "Desde:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtBulto
        '
        Me.TxtBulto.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBulto.Location = New System.Drawing.Point(83, 85)
        Me.TxtBulto.MaxLength = 4
        Me.TxtBulto.Name = "TxtBulto"
        Me.TxtBulto.Size = New System.Drawing.Size(111, 45)
        Me.TxtBulto.TabIndex = 63
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(7, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.Text = "Bulto"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(7, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(307, 26)
        Me.Label1.Text = "Ingrese el numero de Bulto(s):"
        '
        'LblPedido
        '
        Me.LblPedido.BackColor = System.Drawing.SystemColors.Info
        Me.LblPedido.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblPedido.Location = New System.Drawing.Point(172, 15)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(147, 29)
        Me.LblPedido.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(0, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 29)
        Me.Label4.Text = "Numero de pedido:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtOk
        '
        Me.BtOk.Enabled = False
        Me.BtOk.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtOk.Location = New System.Drawing.Point(196, 213)
        Me.BtOk.Name = "BtOk"
        Me.BtOk.Size = New System.Drawing.Size(118, 62)
        Me.BtOk.TabIndex = 74
        Me.BtOk.Text = "Capturar"
        '
        'BtBack
        '
        Me.BtBack.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtBack.Location = New System.Drawing.Point(16, 213)
        Me.BtBack.Name = "BtBack"
        Me.BtBack.Size = New System.Drawing.Size(108, 62)
        Me.BtBack.TabIndex = 75
        Me.BtBack.Text = "Regresar"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(52, 364)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 20)
        Me.Label6.Text = "Peso Bulto(s) en KG:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPesoB
        '
        Me.LblPesoB.BackColor = System.Drawing.SystemColors.Info
        Me.LblPesoB.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPesoB.Location = New System.Drawing.Point(282, 359)
        Me.LblPesoB.Name = "LblPesoB"
        Me.LblPesoB.Size = New System.Drawing.Size(22, 16)
        Me.LblPesoB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtExc
        '
        Me.BtExc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtExc.Enabled = False
        Me.BtExc.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BtExc.Location = New System.Drawing.Point(209, 359)
        Me.BtExc.Name = "BtExc"
        Me.BtExc.Size = New System.Drawing.Size(21, 25)
        Me.BtExc.TabIndex = 86
        Me.BtExc.Text = "EXC"
        '
        'BtGuardar
        '
        Me.BtGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtGuardar.Enabled = False
        Me.BtGuardar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtGuardar.Location = New System.Drawing.Point(236, 359)
        Me.BtGuardar.Name = "BtGuardar"
        Me.BtGuardar.Size = New System.Drawing.Size(31, 24)
        Me.BtGuardar.TabIndex = 98
        Me.BtGuardar.Text = "Guardar"
        Me.BtGuardar.Visible = False
        '
        'BtCancelar
        '
        Me.BtCancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtCancelar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtCancelar.Location = New System.Drawing.Point(179, 364)
        Me.BtCancelar.Name = "BtCancelar"
        Me.BtCancelar.Size = New System.Drawing.Size(24, 19)
        Me.BtCancelar.TabIndex = 99
        Me.BtCancelar.Text = "Cancelar"
        Me.BtCancelar.Visible = False
        '
        'TxtPesoBulto
        '
        Me.TxtPesoBulto.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPesoBulto.Location = New System.Drawing.Point(93, 358)
        Me.TxtPesoBulto.Name = "TxtPesoBulto"
        Me.TxtPesoBulto.Size = New System.Drawing.Size(30, 26)
        Me.TxtPesoBulto.TabIndex = 100
        Me.TxtPesoBulto.Visible = False
        '
        'BtFin
        '
        Me.BtFin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtFin.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.BtFin.Location = New System.Drawing.Point(129, 355)
        Me.BtFin.Name = "BtFin"
        Me.BtFin.Size = New System.Drawing.Size(40, 29)
        Me.BtFin.TabIndex = 101
        Me.BtFin.Text = "Finalizar Pedido"
        '
        'LblPesoR
        '
        Me.LblPesoR.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LblPesoR.Location = New System.Drawing.Point(6, 364)
        Me.LblPesoR.Name = "LblPesoR"
        Me.LblPesoR.Size = New System.Drawing.Size(40, 20)
        Me.LblPesoR.Text = "Ingrese el peso real:"
        Me.LblPesoR.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LblPesoR.Visible = False
        '
        'btPesos
        '
        Me.btPesos.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btPesos.Location = New System.Drawing.Point(204, 103)
        Me.btPesos.Name = "btPesos"
        Me.btPesos.Size = New System.Drawing.Size(110, 62)
        Me.btPesos.TabIndex = 113
        Me.btPesos.Text = "Pesos"
        '
        'FrmListBulto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(439, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.btPesos)
        Me.Controls.Add(Me.LblPesoR)
        Me.Controls.Add(Me.BtFin)
        Me.Controls.Add(Me.TxtPesoBulto)
        Me.Controls.Add(Me.BtCancelar)
        Me.Controls.Add(Me.BtGuardar)
        Me.Controls.Add(Me.BtExc)
        Me.Controls.Add(Me.LblPesoB)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BtBack)
        Me.Controls.Add(Me.BtOk)
        Me.Controls.Add(Me.LblPedido)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtBultoFin)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtBulto)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmListBulto"
        Me.Text = "FrmListBulto"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtBultoFin As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtBulto As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblPedido As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtOk As System.Windows.Forms.Button
    Friend WithEvents BtBack As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblPesoB As System.Windows.Forms.Label
    Friend WithEvents BtExc As System.Windows.Forms.Button
    Friend WithEvents BtGuardar As System.Windows.Forms.Button
    Friend WithEvents BtCancelar As System.Windows.Forms.Button
    Friend WithEvents TxtPesoBulto As System.Windows.Forms.TextBox
    Friend WithEvents BtFin As System.Windows.Forms.Button
    Friend WithEvents LblPesoR As System.Windows.Forms.Label
    Friend WithEvents btPesos As System.Windows.Forms.Button
End Class
