<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListSeriePais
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl_Pedido = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Lbl_Codigo = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Txt_Pais = New System.Windows.Forms.TextBox
        Me.Txt_Serie = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.BT_Regresar = New System.Windows.Forms.Button
        Me.BT_Act = New System.Windows.Forms.Button
        Me.BT_Elim = New System.Windows.Forms.Button
        Me.BS1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Lbl_Ref = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Lbl_Bulto = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LblTotal = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LblIni = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 20)
        Me.Label1.Text = "Pedido:"
        '
        'Lbl_Pedido
        '
        Me.Lbl_Pedido.BackColor = System.Drawing.SystemColors.Info
        Me.Lbl_Pedido.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Pedido.Location = New System.Drawing.Point(61, 4)
        Me.Lbl_Pedido.Name = "Lbl_Pedido"
        Me.Lbl_Pedido.Size = New System.Drawing.Size(71, 20)
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(3, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(312, 2)
        '
        'Lbl_Codigo
        '
        Me.Lbl_Codigo.BackColor = System.Drawing.SystemColors.Info
        Me.Lbl_Codigo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Codigo.Location = New System.Drawing.Point(195, 5)
        Me.Lbl_Codigo.Name = "Lbl_Codigo"
        Me.Lbl_Codigo.Size = New System.Drawing.Size(120, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(138, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 20)
        Me.Label3.Text = "Código:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(34, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 20)
        Me.Label5.Text = "País:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Pais
        '
        Me.Txt_Pais.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Txt_Pais.Location = New System.Drawing.Point(76, 58)
        Me.Txt_Pais.Name = "Txt_Pais"
        Me.Txt_Pais.Size = New System.Drawing.Size(127, 24)
        Me.Txt_Pais.TabIndex = 0
        '
        'Txt_Serie
        '
        Me.Txt_Serie.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Txt_Serie.Location = New System.Drawing.Point(76, 89)
        Me.Txt_Serie.Name = "Txt_Serie"
        Me.Txt_Serie.Size = New System.Drawing.Size(127, 24)
        Me.Txt_Serie.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 20)
        Me.Label2.Text = "No. Serie:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(3, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(312, 2)
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGrid1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.DataGrid1.Location = New System.Drawing.Point(6, 126)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(309, 108)
        Me.DataGrid1.TabIndex = 17
        '
        'BT_Regresar
        '
        Me.BT_Regresar.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Regresar.Location = New System.Drawing.Point(6, 240)
        Me.BT_Regresar.Name = "BT_Regresar"
        Me.BT_Regresar.Size = New System.Drawing.Size(72, 30)
        Me.BT_Regresar.TabIndex = 18
        Me.BT_Regresar.Text = "Regresar"
        '
        'BT_Act
        '
        Me.BT_Act.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Act.Location = New System.Drawing.Point(121, 240)
        Me.BT_Act.Name = "BT_Act"
        Me.BT_Act.Size = New System.Drawing.Size(78, 30)
        Me.BT_Act.TabIndex = 19
        Me.BT_Act.Text = "Actualizar"
        '
        'BT_Elim
        '
        Me.BT_Elim.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Elim.Location = New System.Drawing.Point(242, 240)
        Me.BT_Elim.Name = "BT_Elim"
        Me.BT_Elim.Size = New System.Drawing.Size(72, 30)
        Me.BT_Elim.TabIndex = 20
        Me.BT_Elim.Text = "Eliminar"
        '
        'Lbl_Ref
        '
        Me.Lbl_Ref.BackColor = System.Drawing.SystemColors.Info
        Me.Lbl_Ref.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Ref.Location = New System.Drawing.Point(195, 28)
        Me.Lbl_Ref.Name = "Lbl_Ref"
        Me.Lbl_Ref.Size = New System.Drawing.Size(120, 20)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(159, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 20)
        Me.Label8.Text = "Ref:"
        '
        'Lbl_Bulto
        '
        Me.Lbl_Bulto.BackColor = System.Drawing.SystemColors.Info
        Me.Lbl_Bulto.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Bulto.Location = New System.Drawing.Point(67, 27)
        Me.Lbl_Bulto.Name = "Lbl_Bulto"
        Me.Lbl_Bulto.Size = New System.Drawing.Size(87, 20)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 20)
        Me.Label10.Text = "Bulto(s):"
        '
        'LblTotal
        '
        Me.LblTotal.BackColor = System.Drawing.SystemColors.Info
        Me.LblTotal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblTotal.Location = New System.Drawing.Point(48, 33)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(49, 20)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.GreenYellow
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.LblIni)
        Me.Panel1.Controls.Add(Me.LblTotal)
        Me.Panel1.Location = New System.Drawing.Point(210, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 56)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(3, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 20)
        Me.Label14.Text = "Cant:"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(21, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 20)
        Me.Label13.Text = "de"
        '
        'LblIni
        '
        Me.LblIni.BackColor = System.Drawing.SystemColors.Info
        Me.LblIni.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblIni.Location = New System.Drawing.Point(48, 5)
        Me.LblIni.Name = "LblIni"
        Me.LblIni.Size = New System.Drawing.Size(49, 20)
        '
        'FrmListSeriePais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(439, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lbl_Ref)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Lbl_Bulto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.BT_Elim)
        Me.Controls.Add(Me.BT_Act)
        Me.Controls.Add(Me.BT_Regresar)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt_Serie)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_Pais)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lbl_Codigo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lbl_Pedido)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmListSeriePais"
        Me.Text = "FrmListSeriePais"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Pedido As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Codigo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Pais As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Serie As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents BT_Regresar As System.Windows.Forms.Button
    Friend WithEvents BT_Act As System.Windows.Forms.Button
    Friend WithEvents BT_Elim As System.Windows.Forms.Button
    Friend WithEvents BS1 As System.Windows.Forms.BindingSource
    Friend WithEvents Lbl_Ref As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Bulto As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LblIni As System.Windows.Forms.Label
End Class
