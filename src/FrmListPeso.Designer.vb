<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListPeso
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
        Me.LblPedido = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtPeso = New System.Windows.Forms.TextBox
        Me.BT_Save = New System.Windows.Forms.Button
        Me.BT_Cancel = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblSalir = New System.Windows.Forms.Label
        Me.BSList = New System.Windows.Forms.BindingSource(Me.components)
        Me.LblPesoOri = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LblPesoReal = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(291, 24)
        Me.Label1.Text = "Ingrese el peso neto del pedido No.:"
        '
        'LblPedido
        '
        Me.LblPedido.BackColor = System.Drawing.SystemColors.Info
        Me.LblPedido.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPedido.Location = New System.Drawing.Point(155, 26)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(126, 21)
        Me.LblPedido.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(27, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 20)
        Me.Label3.Text = "Peso Real (KG):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtPeso
        '
        Me.TxtPeso.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPeso.Location = New System.Drawing.Point(144, 175)
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.Size = New System.Drawing.Size(126, 29)
        Me.TxtPeso.TabIndex = 3
        '
        'BT_Save
        '
        Me.BT_Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_Save.Enabled = False
        Me.BT_Save.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Save.Location = New System.Drawing.Point(205, 217)
        Me.BT_Save.Name = "BT_Save"
        Me.BT_Save.Size = New System.Drawing.Size(89, 33)
        Me.BT_Save.TabIndex = 4
        Me.BT_Save.Text = "Guardar"
        '
        'BT_Cancel
        '
        Me.BT_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Cancel.Location = New System.Drawing.Point(12, 217)
        Me.BT_Cancel.Name = "BT_Cancel"
        Me.BT_Cancel.Size = New System.Drawing.Size(89, 33)
        Me.BT_Cancel.TabIndex = 5
        Me.BT_Cancel.Text = "Cancelar"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gray
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(9, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(284, 33)
        Me.Label2.Text = "NOTA: Debe Ingresar el peso para poder finalizar e imprimir el pedido"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblSalir
        '
        Me.LblSalir.BackColor = System.Drawing.SystemColors.Info
        Me.LblSalir.Location = New System.Drawing.Point(100, 262)
        Me.LblSalir.Name = "LblSalir"
        Me.LblSalir.Size = New System.Drawing.Size(100, 20)
        Me.LblSalir.Visible = False
        '
        'LblPesoOri
        '
        Me.LblPesoOri.BackColor = System.Drawing.SystemColors.Info
        Me.LblPesoOri.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPesoOri.Location = New System.Drawing.Point(147, 95)
        Me.LblPesoOri.Name = "LblPesoOri"
        Me.LblPesoOri.Size = New System.Drawing.Size(100, 25)
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(9, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 20)
        Me.Label5.Text = "Peso Original(KG):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPesoReal
        '
        Me.LblPesoReal.BackColor = System.Drawing.SystemColors.Info
        Me.LblPesoReal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPesoReal.Location = New System.Drawing.Point(147, 135)
        Me.LblPesoReal.Name = "LblPesoReal"
        Me.LblPesoReal.Size = New System.Drawing.Size(100, 25)
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(24, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 20)
        Me.Label7.Text = "Correccion:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FrmListPeso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(410, 397)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LblPesoReal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblPesoOri)
        Me.Controls.Add(Me.LblSalir)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BT_Cancel)
        Me.Controls.Add(Me.BT_Save)
        Me.Controls.Add(Me.TxtPeso)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblPedido)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmListPeso"
        Me.Text = "FrmListPeso"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblPedido As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtPeso As System.Windows.Forms.TextBox
    Friend WithEvents BT_Save As System.Windows.Forms.Button
    Friend WithEvents BT_Cancel As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblSalir As System.Windows.Forms.Label
    Friend WithEvents BSList As System.Windows.Forms.BindingSource
    Friend WithEvents LblPesoOri As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblPesoReal As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
