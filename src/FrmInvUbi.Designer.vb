<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInvUbi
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
        Me.txtUbica = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtIng = New System.Windows.Forms.Button
        Me.BtBack = New System.Windows.Forms.Button
        Me.BtCons = New System.Windows.Forms.Button
        Me.LblUserID = New System.Windows.Forms.Label
        Me.LblPDT = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblInv = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.BS1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.BS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtUbica
        '
        Me.txtUbica.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtUbica.Location = New System.Drawing.Point(12, 75)
        Me.txtUbica.Name = "txtUbica"
        Me.txtUbica.Size = New System.Drawing.Size(259, 29)
        Me.txtUbica.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Ubicación:"
        '
        'BtIng
        '
        Me.BtIng.Enabled = False
        Me.BtIng.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtIng.Location = New System.Drawing.Point(185, 114)
        Me.BtIng.Name = "BtIng"
        Me.BtIng.Size = New System.Drawing.Size(109, 50)
        Me.BtIng.TabIndex = 2
        Me.BtIng.Text = "Ingresar"
        '
        'BtBack
        '
        Me.BtBack.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtBack.Location = New System.Drawing.Point(185, 252)
        Me.BtBack.Name = "BtBack"
        Me.BtBack.Size = New System.Drawing.Size(109, 50)
        Me.BtBack.TabIndex = 3
        Me.BtBack.Text = "Regresar"
        '
        'BtCons
        '
        Me.BtCons.Enabled = False
        Me.BtCons.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtCons.Location = New System.Drawing.Point(185, 183)
        Me.BtCons.Name = "BtCons"
        Me.BtCons.Size = New System.Drawing.Size(109, 50)
        Me.BtCons.TabIndex = 4
        Me.BtCons.Text = "Consultar"
        '
        'LblUserID
        '
        Me.LblUserID.BackColor = System.Drawing.SystemColors.Info
        Me.LblUserID.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblUserID.Location = New System.Drawing.Point(256, 27)
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(38, 20)
        '
        'LblPDT
        '
        Me.LblPDT.BackColor = System.Drawing.SystemColors.Info
        Me.LblPDT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPDT.Location = New System.Drawing.Point(231, 51)
        Me.LblPDT.Name = "LblPDT"
        Me.LblPDT.Size = New System.Drawing.Size(63, 20)
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(3, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(187, 33)
        Me.Label2.Text = "Solo utilizar letras y números sin espacios o puntos."
        '
        'LblInv
        '
        Me.LblInv.BackColor = System.Drawing.SystemColors.Info
        Me.LblInv.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblInv.Location = New System.Drawing.Point(139, 3)
        Me.LblInv.Name = "LblInv"
        Me.LblInv.Size = New System.Drawing.Size(155, 20)
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGrid1.Location = New System.Drawing.Point(12, 114)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(167, 188)
        Me.DataGrid1.TabIndex = 6
        '
        'FrmInvUbi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.LblInv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblUserID)
        Me.Controls.Add(Me.LblPDT)
        Me.Controls.Add(Me.BtCons)
        Me.Controls.Add(Me.BtBack)
        Me.Controls.Add(Me.BtIng)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUbica)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmInvUbi"
        Me.Text = "FrmInvUbi"
        Me.TopMost = True
        CType(Me.BS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtUbica As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtIng As System.Windows.Forms.Button
    Friend WithEvents BtBack As System.Windows.Forms.Button
    Friend WithEvents BtCons As System.Windows.Forms.Button
    Friend WithEvents LblUserID As System.Windows.Forms.Label
    Friend WithEvents LblPDT As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblInv As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents BS1 As System.Windows.Forms.BindingSource
End Class
