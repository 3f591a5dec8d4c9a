<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListPedido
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
        Me.Button_Next = New System.Windows.Forms.Button()
        Me.Button_Back = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPedido = New System.Windows.Forms.TextBox()
        Me.BT_Consultar = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblUserID = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblCusto = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button_Next
        '
        Me.Button_Next.Enabled = False
        Me.Button_Next.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Next.Location = New System.Drawing.Point(191, 175)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(125, 56)
        Me.Button_Next.TabIndex = 7
        Me.Button_Next.Text = "Capturar"
        '
        'Button_Back
        '
        Me.Button_Back.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Back.Location = New System.Drawing.Point(20, 175)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(125, 56)
        Me.Button_Back.TabIndex = 6
        Me.Button_Back.Text = "Menú"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(8, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 47)
        Me.Label1.Text = "Ingrese el numero de Pedido y presione ENT:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPedido
        '
        Me.TxtPedido.Font = New System.Drawing.Font("Tahoma", 28.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPedido.Location = New System.Drawing.Point(48, 84)
        Me.TxtPedido.Name = "TxtPedido"
        Me.TxtPedido.Size = New System.Drawing.Size(237, 52)
        Me.TxtPedido.TabIndex = 5
        '
        'BT_Consultar
        '
        Me.BT_Consultar.Enabled = False
        Me.BT_Consultar.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BT_Consultar.Location = New System.Drawing.Point(20, 243)
        Me.BT_Consultar.Name = "BT_Consultar"
        Me.BT_Consultar.Size = New System.Drawing.Size(125, 56)
        Me.BT_Consultar.TabIndex = 9
        Me.BT_Consultar.Text = "Consultar"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(233, 237)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 26)
        Me.Label5.Text = "UserID:"
        '
        'LblUserID
        '
        Me.LblUserID.BackColor = System.Drawing.SystemColors.Info
        Me.LblUserID.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblUserID.Location = New System.Drawing.Point(218, 263)
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(80, 34)
        Me.LblUserID.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Underline)
        Me.Label2.Location = New System.Drawing.Point(19, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(295, 28)
        Me.Label2.Text = "Lista de empaque"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCusto
        '
        Me.LblCusto.BackColor = System.Drawing.SystemColors.Info
        Me.LblCusto.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblCusto.Location = New System.Drawing.Point(6, 142)
        Me.LblCusto.Name = "LblCusto"
        Me.LblCusto.Size = New System.Drawing.Size(310, 25)
        '
        'FrmListPedido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(414, 397)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblCusto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblUserID)
        Me.Controls.Add(Me.BT_Consultar)
        Me.Controls.Add(Me.Button_Next)
        Me.Controls.Add(Me.Button_Back)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtPedido)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmListPedido"
        Me.Text = "FrmListPedido"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents Button_Back As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPedido As System.Windows.Forms.TextBox
    Friend WithEvents BT_Consultar As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblUserID As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblCusto As System.Windows.Forms.Label
End Class
