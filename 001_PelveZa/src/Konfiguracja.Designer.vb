<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Konfiguracja
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnBuy = New Guna.UI2.WinForms.Guna2Button()
        Me.btnDEMO = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button2 = New Guna.UI2.WinForms.Guna2Button()
        Me.txtHardwareID = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtSerial = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtExpiryDate = New System.Windows.Forms.Label()
        Me.lblLicenseAnswer = New System.Windows.Forms.Label()
        Me.txtLicenseOwner = New System.Windows.Forms.Label()
        Me.Guna2GroupBox1 = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEnv = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.txtToken = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNIP = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtConfigSave = New Guna.UI2.WinForms.Guna2Button()
        Me.lblSaved = New System.Windows.Forms.Label()
        Me.Guna2GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBuy
        '
        Me.btnBuy.BorderRadius = 6
        Me.btnBuy.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnBuy.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnBuy.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnBuy.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnBuy.FillColor = System.Drawing.Color.DarkGray
        Me.btnBuy.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnBuy.ForeColor = System.Drawing.Color.White
        Me.btnBuy.Location = New System.Drawing.Point(432, 223)
        Me.btnBuy.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnBuy.Name = "btnBuy"
        Me.btnBuy.Size = New System.Drawing.Size(240, 115)
        Me.btnBuy.TabIndex = 6
        Me.btnBuy.Text = "Zakup licencji"
        '
        'btnDEMO
        '
        Me.btnDEMO.BorderRadius = 6
        Me.btnDEMO.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDEMO.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnDEMO.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDEMO.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnDEMO.FillColor = System.Drawing.Color.DarkGray
        Me.btnDEMO.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnDEMO.ForeColor = System.Drawing.Color.White
        Me.btnDEMO.Location = New System.Drawing.Point(160, 223)
        Me.btnDEMO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnDEMO.Name = "btnDEMO"
        Me.btnDEMO.Size = New System.Drawing.Size(240, 115)
        Me.btnDEMO.TabIndex = 7
        Me.btnDEMO.Text = "Zamów DEMO"
        '
        'Guna2Button2
        '
        Me.Guna2Button2.BorderRadius = 6
        Me.Guna2Button2.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button2.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button2.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button2.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button2.FillColor = System.Drawing.Color.DarkGray
        Me.Guna2Button2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2Button2.ForeColor = System.Drawing.Color.White
        Me.Guna2Button2.Location = New System.Drawing.Point(704, 223)
        Me.Guna2Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2Button2.Name = "Guna2Button2"
        Me.Guna2Button2.Size = New System.Drawing.Size(240, 115)
        Me.Guna2Button2.TabIndex = 8
        Me.Guna2Button2.Text = "Rejestracja"
        '
        'txtHardwareID
        '
        Me.txtHardwareID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHardwareID.DefaultText = ""
        Me.txtHardwareID.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtHardwareID.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtHardwareID.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtHardwareID.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtHardwareID.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHardwareID.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtHardwareID.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHardwareID.Location = New System.Drawing.Point(160, 152)
        Me.txtHardwareID.Margin = New System.Windows.Forms.Padding(12, 12, 12, 12)
        Me.txtHardwareID.Name = "txtHardwareID"
        Me.txtHardwareID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtHardwareID.PlaceholderText = ""
        Me.txtHardwareID.SelectedText = ""
        Me.txtHardwareID.Size = New System.Drawing.Size(784, 48)
        Me.txtHardwareID.TabIndex = 9
        '
        'txtSerial
        '
        Me.txtSerial.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSerial.DefaultText = ""
        Me.txtSerial.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtSerial.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtSerial.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSerial.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSerial.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSerial.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSerial.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSerial.Location = New System.Drawing.Point(160, 398)
        Me.txtSerial.Margin = New System.Windows.Forms.Padding(12, 12, 12, 12)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSerial.PlaceholderText = ""
        Me.txtSerial.SelectedText = ""
        Me.txtSerial.Size = New System.Drawing.Size(784, 48)
        Me.txtSerial.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 100)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 32)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Hardware ID:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(154, 354)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 32)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Klucz licencyjny:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(160, 458)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 32)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Licencja dla:"
        '
        'txtExpiryDate
        '
        Me.txtExpiryDate.AutoSize = True
        Me.txtExpiryDate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtExpiryDate.Location = New System.Drawing.Point(160, 502)
        Me.txtExpiryDate.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.txtExpiryDate.Name = "txtExpiryDate"
        Me.txtExpiryDate.Size = New System.Drawing.Size(124, 32)
        Me.txtExpiryDate.TabIndex = 47
        Me.txtExpiryDate.Text = "Ważna do:"
        '
        'lblLicenseAnswer
        '
        Me.lblLicenseAnswer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLicenseAnswer.Location = New System.Drawing.Point(154, 562)
        Me.lblLicenseAnswer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLicenseAnswer.Name = "lblLicenseAnswer"
        Me.lblLicenseAnswer.Size = New System.Drawing.Size(788, 115)
        Me.lblLicenseAnswer.TabIndex = 48
        Me.lblLicenseAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLicenseOwner
        '
        Me.txtLicenseOwner.AutoSize = True
        Me.txtLicenseOwner.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLicenseOwner.Location = New System.Drawing.Point(324, 458)
        Me.txtLicenseOwner.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.txtLicenseOwner.Name = "txtLicenseOwner"
        Me.txtLicenseOwner.Size = New System.Drawing.Size(142, 32)
        Me.txtLicenseOwner.TabIndex = 49
        Me.txtLicenseOwner.Text = "Licencja dla:"
        '
        'Guna2GroupBox1
        '
        Me.Guna2GroupBox1.Controls.Add(Me.Label6)
        Me.Guna2GroupBox1.Controls.Add(Me.Label5)
        Me.Guna2GroupBox1.Controls.Add(Me.Label4)
        Me.Guna2GroupBox1.Controls.Add(Me.txtEnv)
        Me.Guna2GroupBox1.Controls.Add(Me.txtToken)
        Me.Guna2GroupBox1.Controls.Add(Me.txtNIP)
        Me.Guna2GroupBox1.CustomBorderThickness = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.Guna2GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox1.Location = New System.Drawing.Point(148, 698)
        Me.Guna2GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2GroupBox1.Name = "Guna2GroupBox1"
        Me.Guna2GroupBox1.Size = New System.Drawing.Size(796, 302)
        Me.Guna2GroupBox1.TabIndex = 50
        Me.Guna2GroupBox1.Text = "Dane Firmy:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 217)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 32)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Środowisko KSeF:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 160)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 32)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Token"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 92)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 32)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "NIP:"
        '
        'txtEnv
        '
        Me.txtEnv.BackColor = System.Drawing.Color.Transparent
        Me.txtEnv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.txtEnv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEnv.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEnv.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEnv.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEnv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtEnv.ItemHeight = 30
        Me.txtEnv.Items.AddRange(New Object() {"PROD", "DEMO", "TEST"})
        Me.txtEnv.Location = New System.Drawing.Point(284, 217)
        Me.txtEnv.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtEnv.Name = "txtEnv"
        Me.txtEnv.Size = New System.Drawing.Size(484, 36)
        Me.txtEnv.TabIndex = 2
        '
        'txtToken
        '
        Me.txtToken.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtToken.DefaultText = ""
        Me.txtToken.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtToken.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtToken.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtToken.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtToken.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtToken.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtToken.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtToken.Location = New System.Drawing.Point(284, 148)
        Me.txtToken.Margin = New System.Windows.Forms.Padding(12, 12, 12, 12)
        Me.txtToken.Name = "txtToken"
        Me.txtToken.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtToken.PlaceholderText = ""
        Me.txtToken.SelectedText = ""
        Me.txtToken.Size = New System.Drawing.Size(486, 56)
        Me.txtToken.TabIndex = 1
        '
        'txtNIP
        '
        Me.txtNIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNIP.DefaultText = ""
        Me.txtNIP.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNIP.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNIP.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNIP.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNIP.Enabled = False
        Me.txtNIP.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNIP.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNIP.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNIP.Location = New System.Drawing.Point(284, 67)
        Me.txtNIP.Margin = New System.Windows.Forms.Padding(12, 12, 12, 12)
        Me.txtNIP.Name = "txtNIP"
        Me.txtNIP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNIP.PlaceholderText = ""
        Me.txtNIP.SelectedText = ""
        Me.txtNIP.Size = New System.Drawing.Size(486, 56)
        Me.txtNIP.TabIndex = 0
        '
        'txtConfigSave
        '
        Me.txtConfigSave.BorderRadius = 6
        Me.txtConfigSave.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.txtConfigSave.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.txtConfigSave.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.txtConfigSave.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.txtConfigSave.FillColor = System.Drawing.Color.DarkGray
        Me.txtConfigSave.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtConfigSave.ForeColor = System.Drawing.Color.White
        Me.txtConfigSave.Location = New System.Drawing.Point(148, 1027)
        Me.txtConfigSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtConfigSave.Name = "txtConfigSave"
        Me.txtConfigSave.Size = New System.Drawing.Size(796, 115)
        Me.txtConfigSave.TabIndex = 51
        Me.txtConfigSave.Text = "Zapisz"
        '
        'lblSaved
        '
        Me.lblSaved.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSaved.Location = New System.Drawing.Point(140, 1146)
        Me.lblSaved.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSaved.Name = "lblSaved"
        Me.lblSaved.Size = New System.Drawing.Size(802, 60)
        Me.lblSaved.TabIndex = 52
        Me.lblSaved.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Konfiguracja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.lblSaved)
        Me.Controls.Add(Me.txtConfigSave)
        Me.Controls.Add(Me.Guna2GroupBox1)
        Me.Controls.Add(Me.txtLicenseOwner)
        Me.Controls.Add(Me.lblLicenseAnswer)
        Me.Controls.Add(Me.txtExpiryDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSerial)
        Me.Controls.Add(Me.txtHardwareID)
        Me.Controls.Add(Me.Guna2Button2)
        Me.Controls.Add(Me.btnDEMO)
        Me.Controls.Add(Me.btnBuy)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Name = "Konfiguracja"
        Me.Size = New System.Drawing.Size(1740, 1363)
        Me.Guna2GroupBox1.ResumeLayout(False)
        Me.Guna2GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnBuy As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnDEMO As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button2 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtHardwareID As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtSerial As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtExpiryDate As Label
    Friend WithEvents lblLicenseAnswer As Label
    Friend WithEvents txtLicenseOwner As Label
    Friend WithEvents Guna2GroupBox1 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents txtToken As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNIP As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtEnv As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents txtConfigSave As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblSaved As Label
End Class
