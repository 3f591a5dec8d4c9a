<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRvMain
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
        Me.Button_Gen = New System.Windows.Forms.Button
        Me.Button_Elim = New System.Windows.Forms.Button
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Button_Next = New System.Windows.Forms.Button
        Me.Button_Back = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtPedido = New System.Windows.Forms.TextBox
        Me.BT_Cons = New System.Windows.Forms.Button
        Me.BSList = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.LblLastUp = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Button_Gen
        '
        Me.Button_Gen.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Button_Gen.Location = New System.Drawing.Point(221, 82)
        Me.Button_Gen.Name = "Button_Gen"
        Me.Button_Gen.Size = New System.Drawing.Size(99, 41)
        Me.Button_Gen.TabIndex = 19
        Me.Button_Gen.Text = "Generar Reporte"
        '
        'Button_Elim
        '
        Me.Button_Elim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Button_Elim.Location = New System.Drawing.Point(221, 129)
        Me.Button_Elim.Name = "Button_Elim"
        Me.Button_Elim.Size = New System.Drawing.Size(99, 41)
        Me.Button_Elim.TabIndex = 18
        Me.Button_Elim.Text = "Eliminar Pedido"
        Me.Button_Elim.Visible = False
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGrid1.Location = New System.Drawing.Point(8, 35)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(207, 116)
        Me.DataGrid1.TabIndex = 17
        '
        'Button_Next
        '
        Me.Button_Next.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Next.Location = New System.Drawing.Point(114, 198)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(100, 40)
        Me.Button_Next.TabIndex = 16
        Me.Button_Next.Text = "Ingresar"
        '
        'Button_Back
        '
        Me.Button_Back.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Back.Location = New System.Drawing.Point(12, 198)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(96, 40)
        Me.Button_Back.TabIndex = 15
        Me.Button_Back.Text = "Regresar"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 26)
        Me.Label1.Text = "Seleccione un Pedido:"
        '
        'TxtPedido
        '
        Me.TxtPedido.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPedido.Location = New System.Drawing.Point(9, 157)
        Me.TxtPedido.Name = "TxtPedido"
        Me.TxtPedido.ReadOnly = True
        Me.TxtPedido.Size = New System.Drawing.Size(205, 35)
        Me.TxtPedido.TabIndex = 13
        '
        'BT_Cons
        '
        Me.BT_Cons.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.BT_Cons.Location = New System.Drawing.Point(221, 35)
        Me.BT_Cons.Name = "BT_Cons"
        Me.BT_Cons.Size = New System.Drawing.Size(99, 41)
        Me.BT_Cons.TabIndex = 21
        Me.BT_Cons.Text = "Consultar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pedido" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'BSList
        '
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(12, 241)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(146, 26)
        Me.Label6.Text = "Ultima Actualización:"
        '
        'LblLastUp
        '
        Me.LblLastUp.BackColor = System.Drawing.SystemColors.Info
        Me.LblLastUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblLastUp.Location = New System.Drawing.Point(41, 267)
        Me.LblLastUp.Name = "LblLastUp"
        Me.LblLastUp.Size = New System.Drawing.Size(240, 27)
        Me.LblLastUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmRvMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblLastUp)
        Me.Controls.Add(Me.BT_Cons)
        Me.Controls.Add(Me.Button_Gen)
        Me.Controls.Add(Me.Button_Elim)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Button_Next)
        Me.Controls.Add(Me.Button_Back)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtPedido)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmRvMain"
        Me.Text = "FrmRvMain"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BSList As System.Windows.Forms.BindingSource
    Friend WithEvents Button_Gen As System.Windows.Forms.Button
    Friend WithEvents Button_Elim As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents Button_Back As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPedido As System.Windows.Forms.TextBox
    Friend WithEvents BT_Cons As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblLastUp As System.Windows.Forms.Label
End Class
