<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInvMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtBack = New System.Windows.Forms.Button
        Me.BtComenzar = New System.Windows.Forms.Button
        Me.LblPDT = New System.Windows.Forms.Label
        Me.LblUserID = New System.Windows.Forms.Label
        Me.LblInv = New System.Windows.Forms.Label
        Me.BS1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.BtRefresh = New System.Windows.Forms.Button
        CType(Me.BS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 20)
        Me.Label2.Text = "Toma de Inventario"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtBack
        '
        Me.BtBack.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BtBack.Location = New System.Drawing.Point(20, 243)
        Me.BtBack.Name = "BtBack"
        Me.BtBack.Size = New System.Drawing.Size(116, 59)
        Me.BtBack.TabIndex = 4
        Me.BtBack.Text = "Regresar"
        '
        'BtComenzar
        '
        Me.BtComenzar.Enabled = False
        Me.BtComenzar.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BtComenzar.Location = New System.Drawing.Point(167, 243)
        Me.BtComenzar.Name = "BtComenzar"
        Me.BtComenzar.Size = New System.Drawing.Size(129, 59)
        Me.BtComenzar.TabIndex = 8
        Me.BtComenzar.Text = "Comenzar"
        '
        'LblPDT
        '
        Me.LblPDT.BackColor = System.Drawing.SystemColors.Info
        Me.LblPDT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblPDT.Location = New System.Drawing.Point(185, 9)
        Me.LblPDT.Name = "LblPDT"
        Me.LblPDT.Size = New System.Drawing.Size(63, 20)
        '
        'LblUserID
        '
        Me.LblUserID.BackColor = System.Drawing.SystemColors.Info
        Me.LblUserID.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblUserID.Location = New System.Drawing.Point(258, 9)
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(38, 20)
        '
        'LblInv
        '
        Me.LblInv.BackColor = System.Drawing.SystemColors.Info
        Me.LblInv.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LblInv.Location = New System.Drawing.Point(20, 80)
        Me.LblInv.Name = "LblInv"
        Me.LblInv.Size = New System.Drawing.Size(276, 25)
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGrid1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.DataGrid1.Location = New System.Drawing.Point(20, 119)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(276, 112)
        Me.DataGrid1.TabIndex = 13
        '
        'BtRefresh
        '
        Me.BtRefresh.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BtRefresh.Location = New System.Drawing.Point(224, 32)
        Me.BtRefresh.Name = "BtRefresh"
        Me.BtRefresh.Size = New System.Drawing.Size(72, 45)
        Me.BtRefresh.TabIndex = 18
        Me.BtRefresh.Text = "Refresh"
        '
        'FrmInvMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtRefresh)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.LblInv)
        Me.Controls.Add(Me.LblUserID)
        Me.Controls.Add(Me.LblPDT)
        Me.Controls.Add(Me.BtComenzar)
        Me.Controls.Add(Me.BtBack)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmInvMenu"
        Me.Text = "FrmInvMenu"
        Me.TopMost = True
        CType(Me.BS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtBack As System.Windows.Forms.Button
    Friend WithEvents BtComenzar As System.Windows.Forms.Button
    Friend WithEvents LblPDT As System.Windows.Forms.Label
    Friend WithEvents LblUserID As System.Windows.Forms.Label
    Friend WithEvents LblInv As System.Windows.Forms.Label
    Friend WithEvents BS1 As System.Windows.Forms.BindingSource
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents BtRefresh As System.Windows.Forms.Button
End Class
