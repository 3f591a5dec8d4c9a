<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUser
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
        Me.LblVer = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtUserID = New System.Windows.Forms.TextBox
        Me.BtOK = New System.Windows.Forms.Button
        Me.BtCancel = New System.Windows.Forms.Button
        Me.LblLastUp = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'LblVer
        '
        Me.LblVer.Font = New System.Drawing.Font("Tahoma", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.LblVer.ForeColor = System.Drawing.Color.Black
        Me.LblVer.Location = New System.Drawing.Point(15, 19)
        Me.LblVer.Name = "LblVer"
        Me.LblVer.Size = New System.Drawing.Size(286, 29)
        Me.LblVer.Text = "BeltaLor v2.0.3"
        Me.LblVer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(3, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(311, 36)
        Me.Label2.Text = "Ingrese su numero de usuario:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtUserID
        '
        Me.TxtUserID.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.TxtUserID.Location = New System.Drawing.Point(115, 109)
        Me.TxtUserID.MaxLength = 3
        Me.TxtUserID.Name = "TxtUserID"
        Me.TxtUserID.Size = New System.Drawing.Size(84, 48)
        Me.TxtUserID.TabIndex = 0
        '
        'BtOK
        '
        Me.BtOK.Enabled = False
        Me.BtOK.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtOK.Location = New System.Drawing.Point(190, 177)
        Me.BtOK.Name = "BtOK"
        Me.BtOK.Size = New System.Drawing.Size(111, 76)
        Me.BtOK.TabIndex = 1
        Me.BtOK.Text = "Entrar"
        '
        'BtCancel
        '
        Me.BtCancel.Enabled = False
        Me.BtCancel.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtCancel.Location = New System.Drawing.Point(15, 177)
        Me.BtCancel.Name = "BtCancel"
        Me.BtCancel.Size = New System.Drawing.Size(111, 76)
        Me.BtCancel.TabIndex = 3
        Me.BtCancel.Text = "Limpiar"
        '
        'LblLastUp
        '
        Me.LblLastUp.BackColor = System.Drawing.SystemColors.Info
        Me.LblLastUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblLastUp.Location = New System.Drawing.Point(63, 271)
        Me.LblLastUp.Name = "LblLastUp"
        Me.LblLastUp.Size = New System.Drawing.Size(196, 25)
        Me.LblLastUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblLastUp)
        Me.Controls.Add(Me.BtCancel)
        Me.Controls.Add(Me.BtOK)
        Me.Controls.Add(Me.TxtUserID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblVer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmUser"
        Me.Text = "FrmUser"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblVer As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtUserID As System.Windows.Forms.TextBox
    Friend WithEvents BtOK As System.Windows.Forms.Button
    Friend WithEvents BtCancel As System.Windows.Forms.Button
    Friend WithEvents LblLastUp As System.Windows.Forms.Label
End Class
