<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListCons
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
    Me.LblBarra = New System.Windows.Forms.Label
    Me.Button2 = New System.Windows.Forms.Button
    Me.TxtCod = New System.Windows.Forms.TextBox
    Me.Button1 = New System.Windows.Forms.Button
    Me.BSList = New System.Windows.Forms.BindingSource(Me.components)
    Me.DataGrid1 = New System.Windows.Forms.DataGrid
    Me.SuspendLayout()
    '
    'LblBarra
    '
    Me.LblBarra.Location = New System.Drawing.Point(96, 245)
    Me.LblBarra.Name = "LblBarra"
    Me.LblBarra.Size = New System.Drawing.Size(113, 21)
    '
    'Button2
    '
    Me.Button2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Button2.Location = New System.Drawing.Point(215, 201)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(87, 36)
    Me.Button2.TabIndex = 8
    Me.Button2.Text = "Buscar"
    '
    'TxtCod
    '
    Me.TxtCod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
    Me.TxtCod.Location = New System.Drawing.Point(96, 205)
    Me.TxtCod.Name = "TxtCod"
    Me.TxtCod.Size = New System.Drawing.Size(113, 26)
    Me.TxtCod.TabIndex = 4
    '
    'Button1
    '
    Me.Button1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Button1.Location = New System.Drawing.Point(7, 200)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(83, 38)
    Me.Button1.TabIndex = 6
    Me.Button1.Text = "Regresar"
    '
    'DataGrid1
    '
    Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.DataGrid1.Location = New System.Drawing.Point(17, 13)
    Me.DataGrid1.Name = "DataGrid1"
    Me.DataGrid1.Size = New System.Drawing.Size(273, 181)
    Me.DataGrid1.TabIndex = 7
    '
    'FrmListCons
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.AutoScroll = True
    Me.ClientSize = New System.Drawing.Size(423, 422)
    Me.ControlBox = False
    Me.Controls.Add(Me.LblBarra)
    Me.Controls.Add(Me.Button2)
    Me.Controls.Add(Me.TxtCod)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.DataGrid1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Name = "FrmListCons"
    Me.Text = "FrmListCons"
    Me.TopMost = True
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents LblBarra As System.Windows.Forms.Label
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents TxtCod As System.Windows.Forms.TextBox
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents BSList As System.Windows.Forms.BindingSource
  Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
End Class
