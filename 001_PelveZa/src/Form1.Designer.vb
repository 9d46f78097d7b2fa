<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Guna2Elipse1 = New Guna.UI2.WinForms.Guna2Elipse(Me.components)
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2ControlBox2 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2ControlBox3 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblVer = New System.Windows.Forms.Label()
        Me.btnMinimiseToTray = New Guna.UI2.WinForms.Guna2Button()
        Me.btnExit = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPrzegladaj = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPobieranie = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKonfiguracja = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2ImageButton1 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblInfoConfig = New System.Windows.Forms.Label()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Guna2Panel3 = New Guna.UI2.WinForms.Guna2Panel()
        Me.KseF_wizualizacja1 = New KSEF_wizualizacja()
        Me.KseF_pobieranie1 = New KSEF_pobieranie()
        Me.Konfiguracja1 = New Konfiguracja()
        Me.Guna2Panel4 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Separator2 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Guna2Panel1.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.Guna2Panel3.SuspendLayout()
        Me.Guna2Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Elipse1
        '
        Me.Guna2Elipse1.TargetControl = Me
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(845, 0)
        Me.Guna2ControlBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 26)
        Me.Guna2ControlBox1.TabIndex = 0
        '
        'Guna2ControlBox2
        '
        Me.Guna2ControlBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox2.ControlBoxType = Guna.UI2.WinForms.Enums.ControlBoxType.MinimizeBox
        Me.Guna2ControlBox2.FillColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Guna2ControlBox2.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox2.Location = New System.Drawing.Point(802, 0)
        Me.Guna2ControlBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2ControlBox2.Name = "Guna2ControlBox2"
        Me.Guna2ControlBox2.Size = New System.Drawing.Size(42, 26)
        Me.Guna2ControlBox2.TabIndex = 1
        '
        'Guna2ControlBox3
        '
        Me.Guna2ControlBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox3.ControlBoxType = Guna.UI2.WinForms.Enums.ControlBoxType.MaximizeBox
        Me.Guna2ControlBox3.FillColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Guna2ControlBox3.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox3.Location = New System.Drawing.Point(758, 0)
        Me.Guna2ControlBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2ControlBox3.Name = "Guna2ControlBox3"
        Me.Guna2ControlBox3.Size = New System.Drawing.Size(42, 26)
        Me.Guna2ControlBox3.TabIndex = 2
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.lblVer)
        Me.Guna2Panel1.Controls.Add(Me.btnMinimiseToTray)
        Me.Guna2Panel1.Controls.Add(Me.btnExit)
        Me.Guna2Panel1.Controls.Add(Me.btnPrzegladaj)
        Me.Guna2Panel1.Controls.Add(Me.btnPobieranie)
        Me.Guna2Panel1.Controls.Add(Me.btnKonfiguracja)
        Me.Guna2Panel1.Controls.Add(Me.Guna2ImageButton1)
        Me.Guna2Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Guna2Panel1.FillColor = System.Drawing.Color.White
        Me.Guna2Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Guna2Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.Size = New System.Drawing.Size(84, 572)
        Me.Guna2Panel1.TabIndex = 3
        '
        'lblVer
        '
        Me.lblVer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVer.AutoSize = True
        Me.lblVer.BackColor = System.Drawing.Color.White
        Me.lblVer.Location = New System.Drawing.Point(8, 555)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(25, 13)
        Me.lblVer.TabIndex = 18
        Me.lblVer.Text = "ver:"
        '
        'btnMinimiseToTray
        '
        Me.btnMinimiseToTray.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMinimiseToTray.BackColor = System.Drawing.Color.White
        Me.btnMinimiseToTray.BorderRadius = 6
        Me.btnMinimiseToTray.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMinimiseToTray.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnMinimiseToTray.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnMinimiseToTray.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnMinimiseToTray.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnMinimiseToTray.FillColor = System.Drawing.Color.White
        Me.btnMinimiseToTray.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnMinimiseToTray.ForeColor = System.Drawing.Color.White
        Me.btnMinimiseToTray.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMinimiseToTray.Image = My.Resources.Resources.icons8_windows_tray_512
        Me.btnMinimiseToTray.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnMinimiseToTray.Location = New System.Drawing.Point(12, 362)
        Me.btnMinimiseToTray.Margin = New System.Windows.Forms.Padding(2)
        Me.btnMinimiseToTray.Name = "btnMinimiseToTray"
        Me.btnMinimiseToTray.Size = New System.Drawing.Size(60, 62)
        Me.btnMinimiseToTray.TabIndex = 7
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.BackColor = System.Drawing.Color.White
        Me.btnExit.BorderRadius = 6
        Me.btnExit.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        Me.btnExit.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnExit.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnExit.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnExit.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnExit.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnExit.FillColor = System.Drawing.Color.White
        Me.btnExit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnExit.Image = My.Resources.Resources.icons8_logout_512
        Me.btnExit.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnExit.Location = New System.Drawing.Point(12, 494)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(60, 62)
        Me.btnExit.TabIndex = 17
        '
        'btnPrzegladaj
        '
        Me.btnPrzegladaj.BackColor = System.Drawing.Color.White
        Me.btnPrzegladaj.BorderRadius = 6
        Me.btnPrzegladaj.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnPrzegladaj.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnPrzegladaj.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnPrzegladaj.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnPrzegladaj.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnPrzegladaj.FillColor = System.Drawing.Color.White
        Me.btnPrzegladaj.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPrzegladaj.ForeColor = System.Drawing.Color.White
        Me.btnPrzegladaj.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnPrzegladaj.Image = CType(resources.GetObject("btnPrzegladaj.Image"), System.Drawing.Image)
        Me.btnPrzegladaj.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnPrzegladaj.Location = New System.Drawing.Point(12, 73)
        Me.btnPrzegladaj.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrzegladaj.Name = "btnPrzegladaj"
        Me.btnPrzegladaj.Size = New System.Drawing.Size(60, 62)
        Me.btnPrzegladaj.TabIndex = 16
        '
        'btnPobieranie
        '
        Me.btnPobieranie.BackColor = System.Drawing.Color.White
        Me.btnPobieranie.BorderRadius = 6
        Me.btnPobieranie.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnPobieranie.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnPobieranie.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnPobieranie.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnPobieranie.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnPobieranie.FillColor = System.Drawing.Color.White
        Me.btnPobieranie.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPobieranie.ForeColor = System.Drawing.Color.White
        Me.btnPobieranie.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnPobieranie.Image = My.Resources.Resources.download512
        Me.btnPobieranie.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnPobieranie.Location = New System.Drawing.Point(12, 139)
        Me.btnPobieranie.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPobieranie.Name = "btnPobieranie"
        Me.btnPobieranie.Size = New System.Drawing.Size(60, 62)
        Me.btnPobieranie.TabIndex = 5
        '
        'btnKonfiguracja
        '
        Me.btnKonfiguracja.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnKonfiguracja.BackColor = System.Drawing.Color.White
        Me.btnKonfiguracja.BorderRadius = 6
        Me.btnKonfiguracja.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnKonfiguracja.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKonfiguracja.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKonfiguracja.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKonfiguracja.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKonfiguracja.FillColor = System.Drawing.Color.White
        Me.btnKonfiguracja.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKonfiguracja.ForeColor = System.Drawing.Color.White
        Me.btnKonfiguracja.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnKonfiguracja.Image = My.Resources.Resources.icons8_settings_512
        Me.btnKonfiguracja.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnKonfiguracja.Location = New System.Drawing.Point(12, 428)
        Me.btnKonfiguracja.Margin = New System.Windows.Forms.Padding(2)
        Me.btnKonfiguracja.Name = "btnKonfiguracja"
        Me.btnKonfiguracja.Size = New System.Drawing.Size(60, 62)
        Me.btnKonfiguracja.TabIndex = 4
        '
        'Guna2ImageButton1
        '
        Me.Guna2ImageButton1.BackColor = System.Drawing.Color.White
        Me.Guna2ImageButton1.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton1.HoverState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton1.Image = My.Resources.Resources._4
        Me.Guna2ImageButton1.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton1.ImageRotate = 0!
        Me.Guna2ImageButton1.Location = New System.Drawing.Point(12, 7)
        Me.Guna2ImageButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton1.Name = "Guna2ImageButton1"
        Me.Guna2ImageButton1.PressedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton1.Size = New System.Drawing.Size(60, 62)
        Me.Guna2ImageButton1.TabIndex = 2
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Controls.Add(Me.lblInfoConfig)
        Me.Guna2Panel2.Controls.Add(Me.Guna2Separator1)
        Me.Guna2Panel2.Controls.Add(Me.Label1)
        Me.Guna2Panel2.Controls.Add(Me.Guna2ControlBox1)
        Me.Guna2Panel2.Controls.Add(Me.Guna2ControlBox2)
        Me.Guna2Panel2.Controls.Add(Me.Guna2ControlBox3)
        Me.Guna2Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2Panel2.Location = New System.Drawing.Point(84, 0)
        Me.Guna2Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.Size = New System.Drawing.Size(887, 73)
        Me.Guna2Panel2.TabIndex = 4
        '
        'lblInfoConfig
        '
        Me.lblInfoConfig.AutoSize = True
        Me.lblInfoConfig.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoConfig.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblInfoConfig.Location = New System.Drawing.Point(40, 42)
        Me.lblInfoConfig.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblInfoConfig.Name = "lblInfoConfig"
        Me.lblInfoConfig.Size = New System.Drawing.Size(288, 21)
        Me.lblInfoConfig.TabIndex = 5
        Me.lblInfoConfig.Text = "Wszystkie faktury w jednym miejscu"
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator1.Location = New System.Drawing.Point(63, 63)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(659, 10)
        Me.Guna2Separator1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(40, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 21)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Witaj w programie Geniusz KSeF"
        '
        'Guna2Panel3
        '
        Me.Guna2Panel3.Controls.Add(Me.KseF_wizualizacja1)
        Me.Guna2Panel3.Controls.Add(Me.KseF_pobieranie1)
        Me.Guna2Panel3.Controls.Add(Me.Konfiguracja1)
        Me.Guna2Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Panel3.Location = New System.Drawing.Point(84, 73)
        Me.Guna2Panel3.Name = "Guna2Panel3"
        Me.Guna2Panel3.Size = New System.Drawing.Size(887, 440)
        Me.Guna2Panel3.TabIndex = 5
        '
        'KseF_wizualizacja1
        '
        Me.KseF_wizualizacja1.Location = New System.Drawing.Point(94, 409)
        Me.KseF_wizualizacja1.Margin = New System.Windows.Forms.Padding(6)
        Me.KseF_wizualizacja1.Name = "KseF_wizualizacja1"
        Me.KseF_wizualizacja1.Size = New System.Drawing.Size(693, 140)
        Me.KseF_wizualizacja1.TabIndex = 2
        Me.KseF_wizualizacja1.Visible = False
        '
        'KseF_pobieranie1
        '
        Me.KseF_pobieranie1.Location = New System.Drawing.Point(89, 246)
        Me.KseF_pobieranie1.Margin = New System.Windows.Forms.Padding(6)
        Me.KseF_pobieranie1.Name = "KseF_pobieranie1"
        Me.KseF_pobieranie1.Size = New System.Drawing.Size(698, 137)
        Me.KseF_pobieranie1.TabIndex = 1
        Me.KseF_pobieranie1.Visible = False
        '
        'Konfiguracja1
        '
        Me.Konfiguracja1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Konfiguracja1.Location = New System.Drawing.Point(99, 12)
        Me.Konfiguracja1.Margin = New System.Windows.Forms.Padding(6)
        Me.Konfiguracja1.Name = "Konfiguracja1"
        Me.Konfiguracja1.Size = New System.Drawing.Size(688, 371)
        Me.Konfiguracja1.TabIndex = 0
        Me.Konfiguracja1.Visible = False
        '
        'Guna2Panel4
        '
        Me.Guna2Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Guna2Panel4.Controls.Add(Me.Guna2Separator2)
        Me.Guna2Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Guna2Panel4.Location = New System.Drawing.Point(84, 513)
        Me.Guna2Panel4.Name = "Guna2Panel4"
        Me.Guna2Panel4.Size = New System.Drawing.Size(887, 59)
        Me.Guna2Panel4.TabIndex = 6
        '
        'Guna2Separator2
        '
        Me.Guna2Separator2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator2.Location = New System.Drawing.Point(73, -5)
        Me.Guna2Separator2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator2.Name = "Guna2Separator2"
        Me.Guna2Separator2.Size = New System.Drawing.Size(659, 12)
        Me.Guna2Separator2.TabIndex = 4
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "PelveZa"
        Me.NotifyIcon1.Visible = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 572)
        Me.Controls.Add(Me.Guna2Panel3)
        Me.Controls.Add(Me.Guna2Panel2)
        Me.Controls.Add(Me.Guna2Panel4)
        Me.Controls.Add(Me.Guna2Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Geniusz KSeF"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Guna2Panel1.ResumeLayout(False)
        Me.Guna2Panel1.PerformLayout()
        Me.Guna2Panel2.ResumeLayout(False)
        Me.Guna2Panel2.PerformLayout()
        Me.Guna2Panel3.ResumeLayout(False)
        Me.Guna2Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Guna2Elipse1 As Guna.UI2.WinForms.Guna2Elipse
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2ControlBox2 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2ControlBox3 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents btnKonfiguracja As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2ImageButton1 As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents btnPobieranie As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPrzegladaj As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnExit As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblInfoConfig As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Guna2Panel3 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Konfiguracja1 As Konfiguracja
    Friend WithEvents Guna2Panel4 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Separator2 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents KseF_pobieranie1 As KSEF_pobieranie
    Friend WithEvents KseF_wizualizacja1 As KSEF_wizualizacja
    Friend WithEvents Timer1 As Timer
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents btnMinimiseToTray As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblVer As Label
End Class
