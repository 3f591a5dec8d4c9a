<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInvConsEdit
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblRef = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtCant = New System.Windows.Forms.TextBox
        Me.BtElim = New System.Windows.Forms.Button
        Me.BtSave = New System.Windows.Forms.Button
        Me.BtBack = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(20, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 20)
        Me.Label1.Text = "Refencia:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblRef
        '
        Me.LblRef.BackColor = System.Drawing.SystemColors.Info
        Me.LblRef.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblRef.Location = New System.Drawing.Point(118, 25)
        Me.LblRef.Name = "LblRef"
        Me.LblRef.Size = New System.Drawing.Size(191, 20)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(3, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 20)
        Me.Label4.Text = "Cantidad:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtCant
        '
        Me.TxtCant.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCant.Location = New System.Drawing.Point(118, 64)
        Me.TxtCant.Name = "TxtCant"
        Me.TxtCant.Size = New System.Drawing.Size(100, 29)
        Me.TxtCant.TabIndex = 9
        '
        'BtElim
        '
        Me.BtElim.BackColor = System.Drawing.Color.Pink
        Me.BtElim.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtElim.Location = New System.Drawing.Point(3, 121)
        Me.BtElim.Name = "BtElim"
        Me.BtElim.Size = New System.Drawing.Size(117, 56)
        Me.BtElim.TabIndex = 10
        Me.BtElim.Text = "Eliminar"
        '
        'BtSave
        '
        Me.BtSave.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtSave.Location = New System.Drawing.Point(192, 121)
        Me.BtSave.Name = "BtSave"
        Me.BtSave.Size = New System.Drawing.Size(117, 56)
        Me.BtSave.TabIndex = 11
        Me.BtSave.Text = "Guardar"
        '
        'BtBack
        '
        Me.BtBack.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtBack.Location = New System.Drawing.Point(107, 196)
        Me.BtBack.Name = "BtBack"
        Me.BtBack.Size = New System.Drawing.Size(117, 56)
        Me.BtBack.TabIndex = 12
        Me.BtBack.Text = "Regresar"
        '
        'FrmInvConsEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtBack)
        Me.Controls.Add(Me.BtSave)
        Me.Controls.Add(Me.BtElim)
        Me.Controls.Add(Me.TxtCant)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblRef)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmInvConsEdit"
        Me.Text = "FrmInvConsEdit"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblRef As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtCant As System.Windows.Forms.TextBox
    Friend WithEvents BtElim As System.Windows.Forms.Button
    Friend WithEvents BtSave As System.Windows.Forms.Button
    Friend WithEvents BtBack As System.Windows.Forms.Button
End Class
