<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInvCap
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
        Me.Button_Code = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblUbi = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtRack = New System.Windows.Forms.TextBox
        Me.TxtCod = New System.Windows.Forms.TextBox
        Me.LblDescrip = New System.Windows.Forms.Label
        Me.LblRef = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtCant = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.LblCodigo = New System.Windows.Forms.Label
        Me.Button_Salir = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.LblDesc = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LblCant = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.LblDate = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Button_Code
        '
        Me.Button_Code.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Code.Location = New System.Drawing.Point(6, 42)
        Me.Button_Code.Name = "Button_Code"
        Me.Button_Code.Size = New System.Drawing.Size(74, 31)
        Me.Button_Code.TabIndex = 0
        Me.Button_Code.Text = "Codigo:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(145, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 16)
        Me.Label1.Text = "Ubicacion:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblUbi
        '
        Me.LblUbi.BackColor = System.Drawing.SystemColors.Info
        Me.LblUbi.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LblUbi.Location = New System.Drawing.Point(201, 6)
        Me.LblUbi.Name = "LblUbi"
        Me.LblUbi.Size = New System.Drawing.Size(124, 23)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 17)
        Me.Label3.Text = "Fecha:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtRack
        '
        Me.TxtRack.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TxtRack.Location = New System.Drawing.Point(242, 249)
        Me.TxtRack.Name = "TxtRack"
        Me.TxtRack.Size = New System.Drawing.Size(96, 26)
        Me.TxtRack.TabIndex = 4
        Me.TxtRack.Visible = False
        '
        'TxtCod
        '
        Me.TxtCod.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCod.Location = New System.Drawing.Point(85, 42)
        Me.TxtCod.Name = "TxtCod"
        Me.TxtCod.Size = New System.Drawing.Size(225, 29)
        Me.TxtCod.TabIndex = 5
        '
        'LblDescrip
        '
        Me.LblDescrip.BackColor = System.Drawing.SystemColors.Info
        Me.LblDescrip.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescrip.Location = New System.Drawing.Point(85, 108)
        Me.LblDescrip.Name = "LblDescrip"
        Me.LblDescrip.Size = New System.Drawing.Size(223, 22)
        '
        'LblRef
        '
        Me.LblRef.BackColor = System.Drawing.SystemColors.Info
        Me.LblRef.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LblRef.Location = New System.Drawing.Point(85, 78)
        Me.LblRef.Name = "LblRef"
        Me.LblRef.Size = New System.Drawing.Size(147, 22)
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(3, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 17)
        Me.Label6.Text = "Cantidad:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtCant
        '
        Me.TxtCant.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCant.Location = New System.Drawing.Point(85, 142)
        Me.TxtCant.Name = "TxtCant"
        Me.TxtCant.Size = New System.Drawing.Size(123, 29)
        Me.TxtCant.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(12, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 18)
        Me.Label7.Text = "Ultima Captura:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(22, 206)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 19)
        Me.Label8.Text = "Codigo:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblCodigo
        '
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.LblCodigo.Location = New System.Drawing.Point(85, 208)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(147, 16)
        '
        'Button_Salir
        '
        Me.Button_Salir.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Salir.Location = New System.Drawing.Point(245, 208)
        Me.Button_Salir.Name = "Button_Salir"
        Me.Button_Salir.Size = New System.Drawing.Size(63, 37)
        Me.Button_Salir.TabIndex = 13
        Me.Button_Salir.Text = "Salir"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(2, 230)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 17)
        Me.Label10.Text = "Descripcion:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblDesc
        '
        Me.LblDesc.BackColor = System.Drawing.SystemColors.Info
        Me.LblDesc.Location = New System.Drawing.Point(85, 230)
        Me.LblDesc.Name = "LblDesc"
        Me.LblDesc.Size = New System.Drawing.Size(147, 15)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 252)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 15)
        Me.Label12.Text = "Cantidad:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblCant
        '
        Me.LblCant.BackColor = System.Drawing.SystemColors.Info
        Me.LblCant.Location = New System.Drawing.Point(85, 252)
        Me.LblCant.Name = "LblCant"
        Me.LblCant.Size = New System.Drawing.Size(82, 14)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 15)
        Me.Label2.Text = "Refencia:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(2, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 16)
        Me.Label5.Text = "Descripcion:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(232, 142)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(70, 23)
        Me.CheckBox1.TabIndex = 20
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(3, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(312, 2)
        '
        'LblDate
        '
        Me.LblDate.BackColor = System.Drawing.SystemColors.Info
        Me.LblDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblDate.Location = New System.Drawing.Point(60, 8)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(81, 15)
        '
        'FrmInvCap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(414, 381)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblCant)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LblDesc)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button_Salir)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxtCant)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblRef)
        Me.Controls.Add(Me.LblDescrip)
        Me.Controls.Add(Me.TxtCod)
        Me.Controls.Add(Me.TxtRack)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblUbi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_Code)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmCap"
        Me.Text = "Casio - Capturar"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_Code As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblUbi As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtRack As System.Windows.Forms.TextBox
    Friend WithEvents TxtCod As System.Windows.Forms.TextBox
    Friend WithEvents LblDescrip As System.Windows.Forms.Label
    Friend WithEvents LblRef As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtCant As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents Button_Salir As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblDesc As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblCant As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LblDate As System.Windows.Forms.Label

End Class
