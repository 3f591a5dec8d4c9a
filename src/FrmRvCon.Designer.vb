<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRvCon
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
        Me.components = New System.ComponentModel.Container()
        Me.LblPedido = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.Button_Salir = New System.Windows.Forms.Button()
        Me.Button_Dif = New System.Windows.Forms.Button()
        Me.Button_Cap = New System.Windows.Forms.Button()
        Me.Button_Org = New System.Windows.Forms.Button()
        Me.BSList = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblDif = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblPedido
        '
        Me.LblPedido.BackColor = System.Drawing.SystemColors.Info
        Me.LblPedido.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblPedido.Location = New System.Drawing.Point(139, 8)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(100, 20)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 20)
        Me.Label1.Text = "Numero de Pedido:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Int32), CType(CType(128, Byte), Int32), CType(CType(128, Byte), Int32))
        Me.DataGrid1.Location = New System.Drawing.Point(14, 40)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(273, 181)
        Me.DataGrid1.TabIndex = 8
        '
        'Button_Salir
        '
        Me.Button_Salir.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.Button_Salir.Location = New System.Drawing.Point(229, 229)
        Me.Button_Salir.Name = "Button_Salir"
        Me.Button_Salir.Size = New System.Drawing.Size(75, 36)
        Me.Button_Salir.TabIndex = 7
        Me.Button_Salir.Text = "Menu"
        '
        'Button_Dif
        '
        Me.Button_Dif.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Button_Dif.Location = New System.Drawing.Point(154, 229)
        Me.Button_Dif.Name = "Button_Dif"
        Me.Button_Dif.Size = New System.Drawing.Size(75, 36)
        Me.Button_Dif.TabIndex = 14
        Me.Button_Dif.Text = "Diferencias"
        '
        'Button_Cap
        '
        Me.Button_Cap.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Button_Cap.Location = New System.Drawing.Point(79, 229)
        Me.Button_Cap.Name = "Button_Cap"
        Me.Button_Cap.Size = New System.Drawing.Size(75, 36)
        Me.Button_Cap.TabIndex = 13
        Me.Button_Cap.Text = "Capturado"
        '
        'Button_Org
        '
        Me.Button_Org.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Button_Org.Location = New System.Drawing.Point(4, 229)
        Me.Button_Org.Name = "Button_Org"
        Me.Button_Org.Size = New System.Drawing.Size(75, 36)
        Me.Button_Org.TabIndex = 12
        Me.Button_Org.Text = "Pedido"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(38, 268)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(215, 20)
        Me.Label2.Text = "Escoja el tipo de Reporte"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDif
        '
        Me.LblDif.BackColor = System.Drawing.SystemColors.Info
        Me.LblDif.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblDif.Location = New System.Drawing.Point(261, 8)
        Me.LblDif.Name = "LblDif"
        Me.LblDif.Size = New System.Drawing.Size(26, 20)
        Me.LblDif.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmRvCon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblDif)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button_Dif)
        Me.Controls.Add(Me.Button_Cap)
        Me.Controls.Add(Me.Button_Org)
        Me.Controls.Add(Me.LblPedido)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Button_Salir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmRvCon"
        Me.Text = "FrmRvCon"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblPedido As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Button_Salir As System.Windows.Forms.Button
    Friend WithEvents BSList As System.Windows.Forms.BindingSource
    Friend WithEvents Button_Dif As System.Windows.Forms.Button
    Friend WithEvents Button_Cap As System.Windows.Forms.Button
    Friend WithEvents Button_Org As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblDif As System.Windows.Forms.Label

End Class
