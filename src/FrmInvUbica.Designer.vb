<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInvUbica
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
        Me.TxtUbi = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button_Back = New System.Windows.Forms.Button
        Me.Button_Next = New System.Windows.Forms.Button
        Me.LblDate = New System.Windows.Forms.Label
        Me.LblPDT = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblLastUp = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LblUserID = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TxtUbi
        '
        Me.TxtUbi.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.TxtUbi.Location = New System.Drawing.Point(50, 72)
        Me.TxtUbi.Name = "TxtUbi"
        Me.TxtUbi.Size = New System.Drawing.Size(227, 35)
        Me.TxtUbi.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 26)
        Me.Label1.Text = "Ingrese la Ubicacion:"
        '
        'Button_Back
        '
        Me.Button_Back.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Back.Location = New System.Drawing.Point(101, 183)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(115, 55)
        Me.Button_Back.TabIndex = 2
        Me.Button_Back.Text = "Regresar"
        '
        'Button_Next
        '
        Me.Button_Next.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Next.Location = New System.Drawing.Point(101, 115)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(115, 55)
        Me.Button_Next.TabIndex = 3
        Me.Button_Next.Text = "Ingresar"
        '
        'LblDate
        '
        Me.LblDate.BackColor = System.Drawing.SystemColors.Info
        Me.LblDate.Location = New System.Drawing.Point(232, 212)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(80, 21)
        Me.LblDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPDT
        '
        Me.LblPDT.BackColor = System.Drawing.SystemColors.Info
        Me.LblPDT.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblPDT.Location = New System.Drawing.Point(236, 262)
        Me.LblPDT.Name = "LblPDT"
        Me.LblPDT.Size = New System.Drawing.Size(80, 34)
        Me.LblPDT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(253, 236)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 26)
        Me.Label2.Text = "PDT:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(232, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 26)
        Me.Label3.Text = "Fecha:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label4.Location = New System.Drawing.Point(68, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(181, 26)
        Me.Label4.Text = "Toma de Inventario"
        '
        'LblLastUp
        '
        Me.LblLastUp.BackColor = System.Drawing.SystemColors.Info
        Me.LblLastUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblLastUp.Location = New System.Drawing.Point(3, 267)
        Me.LblLastUp.Name = "LblLastUp"
        Me.LblLastUp.Size = New System.Drawing.Size(227, 29)
        Me.LblLastUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(12, 241)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 26)
        Me.Label6.Text = "Ultima Actualización:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(240, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 26)
        Me.Label5.Text = "UserID:"
        '
        'LblUserID
        '
        Me.LblUserID.BackColor = System.Drawing.SystemColors.Info
        Me.LblUserID.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblUserID.Location = New System.Drawing.Point(231, 146)
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(80, 34)
        Me.LblUserID.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmInvUbica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(385, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblUserID)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblLastUp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.LblPDT)
        Me.Controls.Add(Me.Button_Next)
        Me.Controls.Add(Me.Button_Back)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtUbi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmInvUbica"
        Me.Text = "Casio - Ubicacion"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtUbi As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_Back As System.Windows.Forms.Button
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents LblPDT As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblLastUp As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblUserID As System.Windows.Forms.Label
End Class
