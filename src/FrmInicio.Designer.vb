<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInicio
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
        Me.BT_Inv = New System.Windows.Forms.Button
        Me.BT_Rev = New System.Windows.Forms.Button
        Me.BT_Lista = New System.Windows.Forms.Button
        Me.LblFecha = New System.Windows.Forms.Label
        Me.LblPDT = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblUserID = New System.Windows.Forms.Label
        Me.BtChange = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'BT_Inv
        '
        Me.BT_Inv.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Inv.Location = New System.Drawing.Point(31, 80)
        Me.BT_Inv.Name = "BT_Inv"
        Me.BT_Inv.Size = New System.Drawing.Size(245, 77)
        Me.BT_Inv.TabIndex = 1
        Me.BT_Inv.Text = "Toma de Inventario"
        '
        'BT_Rev
        '
        Me.BT_Rev.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Rev.Location = New System.Drawing.Point(329, 334)
        Me.BT_Rev.Name = "BT_Rev"
        Me.BT_Rev.Size = New System.Drawing.Size(42, 37)
        Me.BT_Rev.TabIndex = 2
        Me.BT_Rev.Text = "Revision Previa"
        '
        'BT_Lista
        '
        Me.BT_Lista.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Lista.Location = New System.Drawing.Point(31, 173)
        Me.BT_Lista.Name = "BT_Lista"
        Me.BT_Lista.Size = New System.Drawing.Size(245, 84)
        Me.BT_Lista.TabIndex = 3
        Me.BT_Lista.Text = "Lista de Empaque"
        '
        'LblFecha
        '
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Info
        Me.LblFecha.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.LblFecha.Location = New System.Drawing.Point(18, 271)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(127, 28)
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPDT
        '
        Me.LblPDT.BackColor = System.Drawing.SystemColors.Info
        Me.LblPDT.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LblPDT.Location = New System.Drawing.Point(169, 271)
        Me.LblPDT.Name = "LblPDT"
        Me.LblPDT.Size = New System.Drawing.Size(126, 37)
        Me.LblPDT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(31, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 20)
        Me.Label1.Text = "User ID:"
        '
        'LblUserID
        '
        Me.LblUserID.BackColor = System.Drawing.SystemColors.Info
        Me.LblUserID.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblUserID.Location = New System.Drawing.Point(111, 20)
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(63, 23)
        Me.LblUserID.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtChange
        '
        Me.BtChange.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtChange.Location = New System.Drawing.Point(181, 4)
        Me.BtChange.Name = "BtChange"
        Me.BtChange.Size = New System.Drawing.Size(95, 59)
        Me.BtChange.TabIndex = 0
        Me.BtChange.Text = "Cambiar"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(32, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(242, 20)
        Me.Label2.Text = "Deshabilitado temporalmente"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Visible = False
        '
        'FrmInicio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtChange)
        Me.Controls.Add(Me.LblUserID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblPDT)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.BT_Lista)
        Me.Controls.Add(Me.BT_Rev)
        Me.Controls.Add(Me.BT_Inv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmInicio"
        Me.Text = "FrmInicio"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BT_Inv As System.Windows.Forms.Button
    Friend WithEvents BT_Rev As System.Windows.Forms.Button
    Friend WithEvents BT_Lista As System.Windows.Forms.Button
    Friend WithEvents LblFecha As System.Windows.Forms.Label
    Friend WithEvents LblPDT As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblUserID As System.Windows.Forms.Label
    Friend WithEvents BtChange As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
