<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListCap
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
        Me.Button_Code = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblPedido = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtCod = New System.Windows.Forms.TextBox
        Me.LblDescrip = New System.Windows.Forms.Label
        Me.LblRef = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtCant = New System.Windows.Forms.TextBox
        Me.Button_Salir = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.LblCodigo = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LblBult = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LblM3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LblKG = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LblBultIn = New System.Windows.Forms.Label
        Me.LblBultOut = New System.Windows.Forms.Label
        Me.LblCant = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblAcu = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button_Cambulto = New System.Windows.Forms.Button
        Me.BT_SeriePais = New System.Windows.Forms.Button
        Me.LblURef = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Code
        '
        Me.Button_Code.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Code.Location = New System.Drawing.Point(12, 45)
        Me.Button_Code.Name = "Button_Code"
        Me.Button_Code.Size = New System.Drawing.Size(74, 31)
        Me.Button_Code.TabIndex = 29
        Me.Button_Code.Text = "Codigo:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 16)
        Me.Label1.Text = "No. Pedido:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPedido
        '
        Me.LblPedido.BackColor = System.Drawing.SystemColors.Info
        Me.LblPedido.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblPedido.Location = New System.Drawing.Point(3, 16)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(110, 20)
        Me.LblPedido.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(116, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 17)
        Me.Label3.Text = "Bulto"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtCod
        '
        Me.TxtCod.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCod.Location = New System.Drawing.Point(91, 45)
        Me.TxtCod.Name = "TxtCod"
        Me.TxtCod.Size = New System.Drawing.Size(225, 29)
        Me.TxtCod.TabIndex = 36
        '
        'LblDescrip
        '
        Me.LblDescrip.BackColor = System.Drawing.SystemColors.Info
        Me.LblDescrip.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescrip.Location = New System.Drawing.Point(91, 109)
        Me.LblDescrip.Name = "LblDescrip"
        Me.LblDescrip.Size = New System.Drawing.Size(223, 22)
        '
        'LblRef
        '
        Me.LblRef.BackColor = System.Drawing.SystemColors.Info
        Me.LblRef.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LblRef.Location = New System.Drawing.Point(91, 79)
        Me.LblRef.Name = "LblRef"
        Me.LblRef.Size = New System.Drawing.Size(147, 22)
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(9, 175)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 17)
        Me.Label6.Text = "Cantidad:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtCant
        '
        Me.TxtCant.Enabled = False
        Me.TxtCant.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCant.Location = New System.Drawing.Point(91, 169)
        Me.TxtCant.Name = "TxtCant"
        Me.TxtCant.Size = New System.Drawing.Size(123, 29)
        Me.TxtCant.TabIndex = 41
        '
        'Button_Salir
        '
        Me.Button_Salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Salir.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Salir.Location = New System.Drawing.Point(71, 382)
        Me.Button_Salir.Name = "Button_Salir"
        Me.Button_Salir.Size = New System.Drawing.Size(82, 34)
        Me.Button_Salir.TabIndex = 44
        Me.Button_Salir.Text = "Finalizar pedido"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 15)
        Me.Label2.Text = "Refencia:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 16)
        Me.Label5.Text = "Descripcion:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(171, 344)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(70, 23)
        Me.CheckBox1.TabIndex = 45
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(12, 201)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(312, 2)
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(312, 2)
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(5, 267)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 18)
        Me.Label7.Text = "Ultima Captura:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(-1, 304)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 19)
        Me.Label8.Text = "Ult. Cod:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblCodigo
        '
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.LblCodigo.Location = New System.Drawing.Point(61, 304)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(117, 16)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(151, 268)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 17)
        Me.Label10.Text = "Ult. Bulto(s):"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblBult
        '
        Me.LblBult.BackColor = System.Drawing.SystemColors.Info
        Me.LblBult.Location = New System.Drawing.Point(241, 270)
        Me.LblBult.Name = "LblBult"
        Me.LblBult.Size = New System.Drawing.Size(79, 15)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(34, 348)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 20)
        Me.Label9.Text = "M3:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblM3
        '
        Me.LblM3.BackColor = System.Drawing.SystemColors.Info
        Me.LblM3.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LblM3.Location = New System.Drawing.Point(69, 347)
        Me.LblM3.Name = "LblM3"
        Me.LblM3.Size = New System.Drawing.Size(84, 20)
        Me.LblM3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(34, 472)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 20)
        Me.Label12.Text = "Peso (KG):"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblKG
        '
        Me.LblKG.BackColor = System.Drawing.SystemColors.Info
        Me.LblKG.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LblKG.Location = New System.Drawing.Point(140, 483)
        Me.LblKG.Name = "LblKG"
        Me.LblKG.Size = New System.Drawing.Size(109, 20)
        Me.LblKG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(111, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 17)
        Me.Label11.Text = "Desde:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(220, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 17)
        Me.Label13.Text = "Hasta:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(225, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 17)
        Me.Label15.Text = "Bulto"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblBultIn
        '
        Me.LblBultIn.BackColor = System.Drawing.SystemColors.Info
        Me.LblBultIn.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblBultIn.Location = New System.Drawing.Point(164, 16)
        Me.LblBultIn.Name = "LblBultIn"
        Me.LblBultIn.Size = New System.Drawing.Size(55, 20)
        Me.LblBultIn.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblBultOut
        '
        Me.LblBultOut.BackColor = System.Drawing.SystemColors.Info
        Me.LblBultOut.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblBultOut.Location = New System.Drawing.Point(268, 16)
        Me.LblBultOut.Name = "LblBultOut"
        Me.LblBultOut.Size = New System.Drawing.Size(55, 20)
        Me.LblBultOut.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblCant
        '
        Me.LblCant.BackColor = System.Drawing.SystemColors.Info
        Me.LblCant.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblCant.Location = New System.Drawing.Point(254, 289)
        Me.LblCant.Name = "LblCant"
        Me.LblCant.Size = New System.Drawing.Size(66, 19)
        Me.LblCant.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(185, 289)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 17)
        Me.Label17.Text = "Ult. Cant:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumOrchid
        Me.Panel1.Controls.Add(Me.LblAcu)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Location = New System.Drawing.Point(220, 134)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(101, 64)
        '
        'LblAcu
        '
        Me.LblAcu.BackColor = System.Drawing.SystemColors.Info
        Me.LblAcu.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LblAcu.Location = New System.Drawing.Point(7, 36)
        Me.LblAcu.Name = "LblAcu"
        Me.LblAcu.Size = New System.Drawing.Size(89, 23)
        Me.LblAcu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(10, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 30)
        Me.Label18.Text = "Acumulado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por Pedido"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button_Cambulto
        '
        Me.Button_Cambulto.BackColor = System.Drawing.Color.Chartreuse
        Me.Button_Cambulto.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Cambulto.Location = New System.Drawing.Point(174, 206)
        Me.Button_Cambulto.Name = "Button_Cambulto"
        Me.Button_Cambulto.Size = New System.Drawing.Size(149, 59)
        Me.Button_Cambulto.TabIndex = 54
        Me.Button_Cambulto.Text = "Cambiar de Bulto(s)"
        '
        'BT_SeriePais
        '
        Me.BT_SeriePais.BackColor = System.Drawing.Color.Orange
        Me.BT_SeriePais.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.BT_SeriePais.Location = New System.Drawing.Point(268, 444)
        Me.BT_SeriePais.Name = "BT_SeriePais"
        Me.BT_SeriePais.Size = New System.Drawing.Size(149, 59)
        Me.BT_SeriePais.TabIndex = 82
        Me.BT_SeriePais.Text = "Series / Paises"
        '
        'LblURef
        '
        Me.LblURef.BackColor = System.Drawing.SystemColors.Info
        Me.LblURef.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblURef.Location = New System.Drawing.Point(61, 285)
        Me.LblURef.Name = "LblURef"
        Me.LblURef.Size = New System.Drawing.Size(117, 16)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(-1, 285)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 19)
        Me.Label19.Text = "Ult. Ref:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FrmListCap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(439, 521)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblURef)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.BT_SeriePais)
        Me.Controls.Add(Me.Button_Cambulto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LblCant)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.LblBultOut)
        Me.Controls.Add(Me.LblBultIn)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LblKG)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LblM3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LblBult)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button_Salir)
        Me.Controls.Add(Me.TxtCant)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblRef)
        Me.Controls.Add(Me.LblDescrip)
        Me.Controls.Add(Me.TxtCod)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblPedido)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_Code)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmListCap"
        Me.Text = " "
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_Code As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblPedido As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCod As System.Windows.Forms.TextBox
    Friend WithEvents LblDescrip As System.Windows.Forms.Label
    Friend WithEvents LblRef As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtCant As System.Windows.Forms.TextBox
    Friend WithEvents Button_Salir As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblBult As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblM3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblKG As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LblBultIn As System.Windows.Forms.Label
    Friend WithEvents LblBultOut As System.Windows.Forms.Label
    Friend WithEvents LblCant As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblAcu As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button_Cambulto As System.Windows.Forms.Button
    Friend WithEvents BT_SeriePais As System.Windows.Forms.Button
    Friend WithEvents LblURef As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
