<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListConsultas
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
        Me.BT_Buscar = New System.Windows.Forms.Button
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblCodigo = New System.Windows.Forms.Label
        Me.LblBulto = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtCant = New System.Windows.Forms.TextBox
        Me.BT_Actualizar = New System.Windows.Forms.Button
        Me.BT_Elim = New System.Windows.Forms.Button
        Me.BT_Salir = New System.Windows.Forms.Button
        Me.BSList = New System.Windows.Forms.BindingSource(Me.components)
        Me.LblKG = New System.Windows.Forms.Label
        Me.LblM3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.LblEsperar = New System.Windows.Forms.Label
        Me.LblPedido = New System.Windows.Forms.Label
        CType(Me.BSList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(16, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "# de Pedido:"
        '
        'BT_Buscar
        '
        Me.BT_Buscar.Location = New System.Drawing.Point(350, 349)
        Me.BT_Buscar.Name = "BT_Buscar"
        Me.BT_Buscar.Size = New System.Drawing.Size(72, 32)
        Me.BT_Buscar.TabIndex = 2
        Me.BT_Buscar.Text = "Buscar"
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGrid1.Enabled = False
        Me.DataGrid1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DataGrid1.Location = New System.Drawing.Point(10, 68)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(295, 120)
        Me.DataGrid1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(118, 191)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.Text = "Refer.:"
        '
        'LblCodigo
        '
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.LblCodigo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblCodigo.Location = New System.Drawing.Point(166, 191)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(135, 20)
        '
        'LblBulto
        '
        Me.LblBulto.BackColor = System.Drawing.SystemColors.Info
        Me.LblBulto.Location = New System.Drawing.Point(47, 191)
        Me.LblBulto.Name = "LblBulto"
        Me.LblBulto.Size = New System.Drawing.Size(70, 20)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(7, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 20)
        Me.Label4.Text = "Bulto:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(133, 219)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 20)
        Me.Label3.Text = "Cantidad:"
        '
        'TxtCant
        '
        Me.TxtCant.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCant.Location = New System.Drawing.Point(230, 215)
        Me.TxtCant.Name = "TxtCant"
        Me.TxtCant.Size = New System.Drawing.Size(73, 26)
        Me.TxtCant.TabIndex = 12
        '
        'BT_Actualizar
        '
        Me.BT_Actualizar.Enabled = False
        Me.BT_Actualizar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Actualizar.Location = New System.Drawing.Point(10, 246)
        Me.BT_Actualizar.Name = "BT_Actualizar"
        Me.BT_Actualizar.Size = New System.Drawing.Size(110, 66)
        Me.BT_Actualizar.TabIndex = 13
        Me.BT_Actualizar.Text = "Actualizar"
        '
        'BT_Elim
        '
        Me.BT_Elim.Enabled = False
        Me.BT_Elim.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Elim.Location = New System.Drawing.Point(195, 246)
        Me.BT_Elim.Name = "BT_Elim"
        Me.BT_Elim.Size = New System.Drawing.Size(110, 66)
        Me.BT_Elim.TabIndex = 14
        Me.BT_Elim.Text = "Eliminar"
        '
        'BT_Salir
        '
        Me.BT_Salir.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Salir.Location = New System.Drawing.Point(195, 6)
        Me.BT_Salir.Name = "BT_Salir"
        Me.BT_Salir.Size = New System.Drawing.Size(110, 56)
        Me.BT_Salir.TabIndex = 15
        Me.BT_Salir.Text = "Regresar"
        '
        'LblKG
        '
        Me.LblKG.BackColor = System.Drawing.SystemColors.Info
        Me.LblKG.Location = New System.Drawing.Point(66, 219)
        Me.LblKG.Name = "LblKG"
        Me.LblKG.Size = New System.Drawing.Size(50, 20)
        '
        'LblM3
        '
        Me.LblM3.BackColor = System.Drawing.SystemColors.Info
        Me.LblM3.Location = New System.Drawing.Point(171, 361)
        Me.LblM3.Name = "LblM3"
        Me.LblM3.Size = New System.Drawing.Size(40, 20)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(137, 361)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 20)
        Me.Label7.Text = "M3:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 219)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 20)
        Me.Label8.Text = "KG/U:"
        '
        'LblEsperar
        '
        Me.LblEsperar.BackColor = System.Drawing.Color.Yellow
        Me.LblEsperar.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.LblEsperar.Location = New System.Drawing.Point(15, 107)
        Me.LblEsperar.Name = "LblEsperar"
        Me.LblEsperar.Size = New System.Drawing.Size(290, 34)
        Me.LblEsperar.Text = "Espere un momento..."
        Me.LblEsperar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LblEsperar.Visible = False
        '
        'LblPedido
        '
        Me.LblPedido.BackColor = System.Drawing.SystemColors.Info
        Me.LblPedido.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPedido.Location = New System.Drawing.Point(15, 31)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(116, 26)
        '
        'FrmListConsultas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(439, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblPedido)
        Me.Controls.Add(Me.LblEsperar)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LblM3)
        Me.Controls.Add(Me.LblKG)
        Me.Controls.Add(Me.BT_Salir)
        Me.Controls.Add(Me.BT_Elim)
        Me.Controls.Add(Me.BT_Actualizar)
        Me.Controls.Add(Me.TxtCant)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblBulto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.BT_Buscar)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmListConsultas"
        Me.Text = "FrmListConsultas"
        Me.TopMost = True
        CType(Me.BSList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BT_Buscar As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents LblBulto As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCant As System.Windows.Forms.TextBox
    Friend WithEvents BT_Actualizar As System.Windows.Forms.Button
    Friend WithEvents BT_Elim As System.Windows.Forms.Button
    Friend WithEvents BT_Salir As System.Windows.Forms.Button
    Friend WithEvents BSList As System.Windows.Forms.BindingSource
    Friend WithEvents LblKG As System.Windows.Forms.Label
    Friend WithEvents LblM3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblEsperar As System.Windows.Forms.Label
    Friend WithEvents LblPedido As System.Windows.Forms.Label
End Class
