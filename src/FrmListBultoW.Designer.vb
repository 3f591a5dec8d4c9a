<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListBultoW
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
        Me.BtBack = New System.Windows.Forms.Button
        Me.LblPedido = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblPesoPedido = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtPesoPedido = New System.Windows.Forms.TextBox
        Me.TxtPesoButlo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.LblBulto = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LblPesoBulto = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.btAct = New System.Windows.Forms.Button
        Me.BSList = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.BSList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtBack
        '
        Me.BtBack.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtBack.Location = New System.Drawing.Point(17, 248)
        Me.BtBack.Name = "BtBack"
        Me.BtBack.Size = New System.Drawing.Size(108, 62)
        Me.BtBack.TabIndex = 76
        Me.BtBack.Text = "Regresar"
        '
        'LblPedido
        '
        Me.LblPedido.BackColor = System.Drawing.SystemColors.Info
        Me.LblPedido.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPedido.Location = New System.Drawing.Point(172, 3)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(93, 23)
        Me.LblPedido.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(0, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 29)
        Me.Label4.Text = "Numero de pedido:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPesoPedido
        '
        Me.LblPesoPedido.BackColor = System.Drawing.SystemColors.Info
        Me.LblPesoPedido.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPesoPedido.Location = New System.Drawing.Point(192, 29)
        Me.LblPesoPedido.Name = "LblPesoPedido"
        Me.LblPesoPedido.Size = New System.Drawing.Size(106, 24)
        Me.LblPesoPedido.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(30, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 21)
        Me.Label2.Text = "Peso del pedido(KG):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(26, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 21)
        Me.Label3.Text = "Peso real pedido(KG):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtPesoPedido
        '
        Me.TxtPesoPedido.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPesoPedido.Location = New System.Drawing.Point(192, 56)
        Me.TxtPesoPedido.Name = "TxtPesoPedido"
        Me.TxtPesoPedido.Size = New System.Drawing.Size(106, 26)
        Me.TxtPesoPedido.TabIndex = 83
        '
        'TxtPesoButlo
        '
        Me.TxtPesoButlo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPesoButlo.Location = New System.Drawing.Point(214, 221)
        Me.TxtPesoButlo.Name = "TxtPesoButlo"
        Me.TxtPesoButlo.Size = New System.Drawing.Size(81, 26)
        Me.TxtPesoButlo.TabIndex = 90
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(101, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.Text = "Peso real bulto:"
        '
        'LblBulto
        '
        Me.LblBulto.BackColor = System.Drawing.SystemColors.Info
        Me.LblBulto.Location = New System.Drawing.Point(40, 200)
        Me.LblBulto.Name = "LblBulto"
        Me.LblBulto.Size = New System.Drawing.Size(70, 20)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 20)
        Me.Label6.Text = "Bulto:"
        '
        'LblPesoBulto
        '
        Me.LblPesoBulto.BackColor = System.Drawing.SystemColors.Info
        Me.LblPesoBulto.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblPesoBulto.Location = New System.Drawing.Point(214, 198)
        Me.LblPesoBulto.Name = "LblPesoBulto"
        Me.LblPesoBulto.Size = New System.Drawing.Size(81, 20)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(128, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 20)
        Me.Label7.Text = "Peso bulto:"
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGrid1.Enabled = False
        Me.DataGrid1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DataGrid1.Location = New System.Drawing.Point(3, 86)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(295, 108)
        Me.DataGrid1.TabIndex = 89
        '
        'btAct
        '
        Me.btAct.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btAct.Location = New System.Drawing.Point(187, 248)
        Me.btAct.Name = "btAct"
        Me.btAct.Size = New System.Drawing.Size(108, 62)
        Me.btAct.TabIndex = 96
        Me.btAct.Text = "Actualizar"
        '
        'FrmListBultoW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(439, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.btAct)
        Me.Controls.Add(Me.TxtPesoButlo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblBulto)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblPesoBulto)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.TxtPesoPedido)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblPesoPedido)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblPedido)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmListBultoW"
        Me.Text = "FrmListBultoW"
        Me.TopMost = True
        CType(Me.BSList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtBack As System.Windows.Forms.Button
    Friend WithEvents LblPedido As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblPesoPedido As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtPesoPedido As System.Windows.Forms.TextBox
    Friend WithEvents TxtPesoButlo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblBulto As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblPesoBulto As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents btAct As System.Windows.Forms.Button
    Friend WithEvents BSList As System.Windows.Forms.BindingSource
End Class
