<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInvCapt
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
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblLastCant = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LblLastDesc = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button_Salir = New System.Windows.Forms.Button
        Me.LblLastRef = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtCant = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.LblRef = New System.Windows.Forms.Label
        Me.LblDescrip = New System.Windows.Forms.Label
        Me.TxtCod = New System.Windows.Forms.TextBox
        Me.LblUbi = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button_Code = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblAcu = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(5, 179)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(312, 2)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 16)
        Me.Label5.Text = "Descripcion:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 15)
        Me.Label2.Text = "Refencia:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblLastCant
        '
        Me.LblLastCant.BackColor = System.Drawing.SystemColors.Info
        Me.LblLastCant.Location = New System.Drawing.Point(87, 249)
        Me.LblLastCant.Name = "LblLastCant"
        Me.LblLastCant.Size = New System.Drawing.Size(82, 14)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(18, 249)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 15)
        Me.Label12.Text = "Cantidad:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblLastDesc
        '
        Me.LblLastDesc.BackColor = System.Drawing.SystemColors.Info
        Me.LblLastDesc.Location = New System.Drawing.Point(87, 227)
        Me.LblLastDesc.Name = "LblLastDesc"
        Me.LblLastDesc.Size = New System.Drawing.Size(147, 15)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(4, 227)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 17)
        Me.Label10.Text = "Descripcion:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button_Salir
        '
        Me.Button_Salir.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Salir.Location = New System.Drawing.Point(247, 212)
        Me.Button_Salir.Name = "Button_Salir"
        Me.Button_Salir.Size = New System.Drawing.Size(70, 58)
        Me.Button_Salir.TabIndex = 2
        Me.Button_Salir.Text = "Salir"
        '
        'LblLastRef
        '
        Me.LblLastRef.BackColor = System.Drawing.SystemColors.Info
        Me.LblLastRef.Location = New System.Drawing.Point(87, 205)
        Me.LblLastRef.Name = "LblLastRef"
        Me.LblLastRef.Size = New System.Drawing.Size(147, 16)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(5, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 19)
        Me.Label8.Text = "Referencia:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(14, 183)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 18)
        Me.Label7.Text = "Ultima Captura:"
        '
        'TxtCant
        '
        Me.TxtCant.Enabled = False
        Me.TxtCant.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCant.Location = New System.Drawing.Point(87, 140)
        Me.TxtCant.Name = "TxtCant"
        Me.TxtCant.Size = New System.Drawing.Size(123, 29)
        Me.TxtCant.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(5, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 17)
        Me.Label6.Text = "Cantidad:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblRef
        '
        Me.LblRef.BackColor = System.Drawing.SystemColors.Info
        Me.LblRef.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LblRef.Location = New System.Drawing.Point(87, 77)
        Me.LblRef.Name = "LblRef"
        Me.LblRef.Size = New System.Drawing.Size(147, 22)
        '
        'LblDescrip
        '
        Me.LblDescrip.BackColor = System.Drawing.SystemColors.Info
        Me.LblDescrip.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescrip.Location = New System.Drawing.Point(87, 107)
        Me.LblDescrip.Name = "LblDescrip"
        Me.LblDescrip.Size = New System.Drawing.Size(223, 22)
        '
        'TxtCod
        '
        Me.TxtCod.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCod.Location = New System.Drawing.Point(87, 42)
        Me.TxtCod.Name = "TxtCod"
        Me.TxtCod.Size = New System.Drawing.Size(225, 29)
        Me.TxtCod.TabIndex = 0
        '
        'LblUbi
        '
        Me.LblUbi.BackColor = System.Drawing.SystemColors.Info
        Me.LblUbi.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblUbi.Location = New System.Drawing.Point(112, 10)
        Me.LblUbi.Name = "LblUbi"
        Me.LblUbi.Size = New System.Drawing.Size(198, 23)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(9, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 16)
        Me.Label1.Text = "Ubicacion:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button_Code
        '
        Me.Button_Code.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Code.Location = New System.Drawing.Point(8, 42)
        Me.Button_Code.Name = "Button_Code"
        Me.Button_Code.Size = New System.Drawing.Size(74, 31)
        Me.Button_Code.TabIndex = 3
        Me.Button_Code.Text = "Codigo:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel1.Controls.Add(Me.LblAcu)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(217, 132)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 47)
        '
        'LblAcu
        '
        Me.LblAcu.BackColor = System.Drawing.Color.White
        Me.LblAcu.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LblAcu.Location = New System.Drawing.Point(4, 22)
        Me.LblAcu.Name = "LblAcu"
        Me.LblAcu.Size = New System.Drawing.Size(93, 20)
        Me.LblAcu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 20)
        Me.Label3.Text = "Acumulado:"
        '
        'FrmInvCapt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblLastCant)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LblLastDesc)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button_Salir)
        Me.Controls.Add(Me.LblLastRef)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxtCant)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblRef)
        Me.Controls.Add(Me.LblDescrip)
        Me.Controls.Add(Me.TxtCod)
        Me.Controls.Add(Me.LblUbi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_Code)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmInvCapt"
        Me.Text = "FrmInvCapt"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblLastCant As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblLastDesc As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button_Salir As System.Windows.Forms.Button
    Friend WithEvents LblLastRef As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtCant As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblRef As System.Windows.Forms.Label
    Friend WithEvents LblDescrip As System.Windows.Forms.Label
    Friend WithEvents TxtCod As System.Windows.Forms.TextBox
    Friend WithEvents LblUbi As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_Code As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblAcu As System.Windows.Forms.Label
End Class
