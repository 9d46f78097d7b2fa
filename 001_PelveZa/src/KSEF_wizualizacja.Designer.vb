<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class KSEF_wizualizacja
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnFiltruj = New Guna.UI2.WinForms.Guna2Button()
        Me.chkZakup = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.chkSprzedaz = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtKontrahentName = New Guna.UI2.WinForms.Guna2TextBox()
        Me.dgvListaFaktur = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.wvInvoice = New Microsoft.Web.WebView2.WinForms.WebView2()
        Me.txtNrKSeF = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtWaluta = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtCzyZaplacono = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNrRachunku = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtOpis = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtDataPlatnosci = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtDataPobrania = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtDataDostawy = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtDataFaktury = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtKontrahent = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNrFaktury = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnZatwierdzOpis = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPaid = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button3 = New Guna.UI2.WinForms.Guna2Button()
        Me.btnZaznacz = New Guna.UI2.WinForms.Guna2Button()
        Me.btnOdznacz = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2VSeparator1 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.Guna2VSeparator2 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.uxMessageLogField = New System.Windows.Forms.TextBox()
        Me.uxDateFromField = New System.Windows.Forms.DateTimePicker()
        Me.uxDateToField = New System.Windows.Forms.DateTimePicker()
        CType(Me.dgvListaFaktur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wvInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(514, 26)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 19)
        Me.Label10.TabIndex = 121
        Me.Label10.Text = "Nazwa:"
        '
        'btnFiltruj
        '
        Me.btnFiltruj.BorderRadius = 6
        Me.btnFiltruj.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFiltruj.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnFiltruj.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnFiltruj.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnFiltruj.FillColor = System.Drawing.Color.DarkGray
        Me.btnFiltruj.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnFiltruj.ForeColor = System.Drawing.Color.White
        Me.btnFiltruj.Location = New System.Drawing.Point(862, 11)
        Me.btnFiltruj.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFiltruj.Name = "btnFiltruj"
        Me.btnFiltruj.Size = New System.Drawing.Size(119, 57)
        Me.btnFiltruj.TabIndex = 119
        Me.btnFiltruj.Text = "Filtruj"
        '
        'chkZakup
        '
        Me.chkZakup.Checked = True
        Me.chkZakup.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkZakup.CheckedState.BorderRadius = 6
        Me.chkZakup.CheckedState.BorderThickness = 0
        Me.chkZakup.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkZakup.Location = New System.Drawing.Point(219, 15)
        Me.chkZakup.Margin = New System.Windows.Forms.Padding(2)
        Me.chkZakup.Name = "chkZakup"
        Me.chkZakup.Size = New System.Drawing.Size(22, 23)
        Me.chkZakup.TabIndex = 117
        Me.chkZakup.Tag = "'2'"
        Me.chkZakup.Text = "test"
        Me.chkZakup.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkZakup.UncheckedState.BorderRadius = 6
        Me.chkZakup.UncheckedState.BorderThickness = 0
        Me.chkZakup.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'chkSprzedaz
        '
        Me.chkSprzedaz.Checked = True
        Me.chkSprzedaz.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSprzedaz.CheckedState.BorderRadius = 6
        Me.chkSprzedaz.CheckedState.BorderThickness = 0
        Me.chkSprzedaz.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSprzedaz.Location = New System.Drawing.Point(219, 45)
        Me.chkSprzedaz.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSprzedaz.Name = "chkSprzedaz"
        Me.chkSprzedaz.Size = New System.Drawing.Size(22, 23)
        Me.chkSprzedaz.TabIndex = 122
        Me.chkSprzedaz.Tag = "'1'"
        Me.chkSprzedaz.Text = "test"
        Me.chkSprzedaz.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkSprzedaz.UncheckedState.BorderRadius = 6
        Me.chkSprzedaz.UncheckedState.BorderThickness = 0
        Me.chkSprzedaz.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(341, 25)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 19)
        Me.Label6.TabIndex = 130
        Me.Label6.Text = "Okres:"
        '
        'txtKontrahentName
        '
        Me.txtKontrahentName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKontrahentName.DefaultText = ""
        Me.txtKontrahentName.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtKontrahentName.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtKontrahentName.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahentName.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahentName.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahentName.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKontrahentName.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahentName.Location = New System.Drawing.Point(570, 24)
        Me.txtKontrahentName.Margin = New System.Windows.Forms.Padding(7)
        Me.txtKontrahentName.Name = "txtKontrahentName"
        Me.txtKontrahentName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtKontrahentName.PlaceholderText = ""
        Me.txtKontrahentName.SelectedText = ""
        Me.txtKontrahentName.Size = New System.Drawing.Size(127, 23)
        Me.txtKontrahentName.TabIndex = 133
        '
        'dgvListaFaktur
        '
        Me.dgvListaFaktur.AllowDrop = True
        Me.dgvListaFaktur.AllowUserToAddRows = False
        Me.dgvListaFaktur.AllowUserToDeleteRows = False
        Me.dgvListaFaktur.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvListaFaktur.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvListaFaktur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvListaFaktur.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.dgvListaFaktur.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaFaktur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaFaktur.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvListaFaktur.ColumnHeadersHeight = 30
        Me.dgvListaFaktur.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaFaktur.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvListaFaktur.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaFaktur.Location = New System.Drawing.Point(20, 80)
        Me.dgvListaFaktur.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvListaFaktur.Name = "dgvListaFaktur"
        Me.dgvListaFaktur.RowHeadersVisible = False
        Me.dgvListaFaktur.RowHeadersWidth = 82
        Me.dgvListaFaktur.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaFaktur.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvListaFaktur.RowTemplate.Height = 32
        Me.dgvListaFaktur.Size = New System.Drawing.Size(628, 520)
        Me.dgvListaFaktur.TabIndex = 150
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvListaFaktur.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaFaktur.ThemeStyle.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvListaFaktur.ThemeStyle.ReadOnly = False
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.Height = 32
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'wvInvoice
        '
        Me.wvInvoice.AllowExternalDrop = True
        Me.wvInvoice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.wvInvoice.CreationProperties = Nothing
        Me.wvInvoice.DefaultBackgroundColor = System.Drawing.Color.White
        Me.wvInvoice.Location = New System.Drawing.Point(986, 80)
        Me.wvInvoice.Name = "wvInvoice"
        Me.wvInvoice.Size = New System.Drawing.Size(834, 520)
        Me.wvInvoice.TabIndex = 151
        Me.wvInvoice.ZoomFactor = 1.0R
        '
        'txtNrKSeF
        '
        Me.txtNrKSeF.BorderRadius = 6
        Me.txtNrKSeF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNrKSeF.DefaultText = ""
        Me.txtNrKSeF.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNrKSeF.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNrKSeF.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrKSeF.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrKSeF.Enabled = False
        Me.txtNrKSeF.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrKSeF.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNrKSeF.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrKSeF.IconLeft = My.Resources.Resources.ksef_20
        Me.txtNrKSeF.Location = New System.Drawing.Point(655, 266)
        Me.txtNrKSeF.Margin = New System.Windows.Forms.Padding(7)
        Me.txtNrKSeF.Name = "txtNrKSeF"
        Me.txtNrKSeF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNrKSeF.PlaceholderText = ""
        Me.txtNrKSeF.SelectedText = ""
        Me.txtNrKSeF.Size = New System.Drawing.Size(325, 36)
        Me.txtNrKSeF.TabIndex = 152
        '
        'txtWaluta
        '
        Me.txtWaluta.BorderRadius = 6
        Me.txtWaluta.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWaluta.DefaultText = ""
        Me.txtWaluta.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtWaluta.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtWaluta.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtWaluta.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtWaluta.Enabled = False
        Me.txtWaluta.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWaluta.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWaluta.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWaluta.IconLeft = My.Resources.Resources.euro_20
        Me.txtWaluta.Location = New System.Drawing.Point(820, 476)
        Me.txtWaluta.Margin = New System.Windows.Forms.Padding(7)
        Me.txtWaluta.Name = "txtWaluta"
        Me.txtWaluta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtWaluta.PlaceholderText = ""
        Me.txtWaluta.SelectedText = ""
        Me.txtWaluta.Size = New System.Drawing.Size(160, 36)
        Me.txtWaluta.TabIndex = 148
        '
        'txtCzyZaplacono
        '
        Me.txtCzyZaplacono.BorderRadius = 6
        Me.txtCzyZaplacono.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCzyZaplacono.DefaultText = ""
        Me.txtCzyZaplacono.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtCzyZaplacono.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtCzyZaplacono.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCzyZaplacono.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCzyZaplacono.Enabled = False
        Me.txtCzyZaplacono.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCzyZaplacono.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCzyZaplacono.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCzyZaplacono.IconLeft = My.Resources.Resources.cash_20
        Me.txtCzyZaplacono.Location = New System.Drawing.Point(655, 477)
        Me.txtCzyZaplacono.Margin = New System.Windows.Forms.Padding(7)
        Me.txtCzyZaplacono.Name = "txtCzyZaplacono"
        Me.txtCzyZaplacono.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCzyZaplacono.PlaceholderText = ""
        Me.txtCzyZaplacono.SelectedText = ""
        Me.txtCzyZaplacono.Size = New System.Drawing.Size(160, 36)
        Me.txtCzyZaplacono.TabIndex = 147
        '
        'txtNrRachunku
        '
        Me.txtNrRachunku.BorderRadius = 6
        Me.txtNrRachunku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNrRachunku.DefaultText = ""
        Me.txtNrRachunku.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNrRachunku.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNrRachunku.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrRachunku.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrRachunku.Enabled = False
        Me.txtNrRachunku.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrRachunku.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNrRachunku.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrRachunku.IconLeft = My.Resources.Resources.bank_20
        Me.txtNrRachunku.Location = New System.Drawing.Point(655, 434)
        Me.txtNrRachunku.Margin = New System.Windows.Forms.Padding(7)
        Me.txtNrRachunku.Name = "txtNrRachunku"
        Me.txtNrRachunku.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNrRachunku.PlaceholderText = ""
        Me.txtNrRachunku.SelectedText = ""
        Me.txtNrRachunku.Size = New System.Drawing.Size(325, 36)
        Me.txtNrRachunku.TabIndex = 146
        '
        'txtOpis
        '
        Me.txtOpis.BorderRadius = 6
        Me.txtOpis.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOpis.DefaultText = ""
        Me.txtOpis.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtOpis.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtOpis.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOpis.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOpis.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOpis.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOpis.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOpis.IconLeft = My.Resources.Resources.chat_20
        Me.txtOpis.Location = New System.Drawing.Point(655, 80)
        Me.txtOpis.Margin = New System.Windows.Forms.Padding(7)
        Me.txtOpis.Multiline = True
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtOpis.PlaceholderText = ""
        Me.txtOpis.SelectedText = ""
        Me.txtOpis.Size = New System.Drawing.Size(325, 72)
        Me.txtOpis.TabIndex = 145
        '
        'txtDataPlatnosci
        '
        Me.txtDataPlatnosci.BorderRadius = 6
        Me.txtDataPlatnosci.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDataPlatnosci.DefaultText = ""
        Me.txtDataPlatnosci.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDataPlatnosci.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDataPlatnosci.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataPlatnosci.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataPlatnosci.Enabled = False
        Me.txtDataPlatnosci.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataPlatnosci.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataPlatnosci.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataPlatnosci.IconLeft = My.Resources.Resources.cash_20
        Me.txtDataPlatnosci.Location = New System.Drawing.Point(820, 393)
        Me.txtDataPlatnosci.Margin = New System.Windows.Forms.Padding(7)
        Me.txtDataPlatnosci.Name = "txtDataPlatnosci"
        Me.txtDataPlatnosci.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDataPlatnosci.PlaceholderText = ""
        Me.txtDataPlatnosci.SelectedText = ""
        Me.txtDataPlatnosci.Size = New System.Drawing.Size(160, 36)
        Me.txtDataPlatnosci.TabIndex = 144
        '
        'txtDataPobrania
        '
        Me.txtDataPobrania.BorderRadius = 6
        Me.txtDataPobrania.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDataPobrania.DefaultText = ""
        Me.txtDataPobrania.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDataPobrania.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDataPobrania.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataPobrania.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataPobrania.Enabled = False
        Me.txtDataPobrania.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataPobrania.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataPobrania.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataPobrania.IconLeft = My.Resources.Resources.download_20
        Me.txtDataPobrania.Location = New System.Drawing.Point(655, 393)
        Me.txtDataPobrania.Margin = New System.Windows.Forms.Padding(7)
        Me.txtDataPobrania.Name = "txtDataPobrania"
        Me.txtDataPobrania.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDataPobrania.PlaceholderText = ""
        Me.txtDataPobrania.SelectedText = ""
        Me.txtDataPobrania.Size = New System.Drawing.Size(160, 36)
        Me.txtDataPobrania.TabIndex = 143
        '
        'txtDataDostawy
        '
        Me.txtDataDostawy.BorderRadius = 6
        Me.txtDataDostawy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDataDostawy.DefaultText = ""
        Me.txtDataDostawy.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDataDostawy.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDataDostawy.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataDostawy.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataDostawy.Enabled = False
        Me.txtDataDostawy.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataDostawy.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataDostawy.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataDostawy.IconLeft = My.Resources.Resources.truck_20
        Me.txtDataDostawy.Location = New System.Drawing.Point(820, 350)
        Me.txtDataDostawy.Margin = New System.Windows.Forms.Padding(7)
        Me.txtDataDostawy.Name = "txtDataDostawy"
        Me.txtDataDostawy.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDataDostawy.PlaceholderText = ""
        Me.txtDataDostawy.SelectedText = ""
        Me.txtDataDostawy.Size = New System.Drawing.Size(160, 36)
        Me.txtDataDostawy.TabIndex = 142
        '
        'txtDataFaktury
        '
        Me.txtDataFaktury.BorderRadius = 6
        Me.txtDataFaktury.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDataFaktury.DefaultText = ""
        Me.txtDataFaktury.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDataFaktury.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDataFaktury.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataFaktury.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataFaktury.Enabled = False
        Me.txtDataFaktury.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataFaktury.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataFaktury.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataFaktury.IconLeft = My.Resources.Resources.document_20
        Me.txtDataFaktury.Location = New System.Drawing.Point(655, 350)
        Me.txtDataFaktury.Margin = New System.Windows.Forms.Padding(7)
        Me.txtDataFaktury.Name = "txtDataFaktury"
        Me.txtDataFaktury.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDataFaktury.PlaceholderText = ""
        Me.txtDataFaktury.SelectedText = ""
        Me.txtDataFaktury.Size = New System.Drawing.Size(160, 36)
        Me.txtDataFaktury.TabIndex = 141
        '
        'txtKontrahent
        '
        Me.txtKontrahent.BorderRadius = 6
        Me.txtKontrahent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKontrahent.DefaultText = ""
        Me.txtKontrahent.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtKontrahent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtKontrahent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahent.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahent.Enabled = False
        Me.txtKontrahent.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahent.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKontrahent.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahent.IconLeft = My.Resources.Resources.company_20
        Me.txtKontrahent.Location = New System.Drawing.Point(655, 308)
        Me.txtKontrahent.Margin = New System.Windows.Forms.Padding(7)
        Me.txtKontrahent.Name = "txtKontrahent"
        Me.txtKontrahent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtKontrahent.PlaceholderText = ""
        Me.txtKontrahent.SelectedText = ""
        Me.txtKontrahent.Size = New System.Drawing.Size(325, 36)
        Me.txtKontrahent.TabIndex = 140
        '
        'txtNrFaktury
        '
        Me.txtNrFaktury.BorderRadius = 6
        Me.txtNrFaktury.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNrFaktury.DefaultText = ""
        Me.txtNrFaktury.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNrFaktury.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNrFaktury.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrFaktury.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrFaktury.Enabled = False
        Me.txtNrFaktury.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrFaktury.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNrFaktury.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrFaktury.IconLeft = My.Resources.Resources.document_20
        Me.txtNrFaktury.Location = New System.Drawing.Point(655, 221)
        Me.txtNrFaktury.Margin = New System.Windows.Forms.Padding(7)
        Me.txtNrFaktury.Name = "txtNrFaktury"
        Me.txtNrFaktury.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNrFaktury.PlaceholderText = ""
        Me.txtNrFaktury.SelectedText = ""
        Me.txtNrFaktury.Size = New System.Drawing.Size(325, 36)
        Me.txtNrFaktury.TabIndex = 139
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Image = My.Resources.Resources.outgoing20b
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(245, 47)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 19)
        Me.Label1.TabIndex = 123
        Me.Label1.Text = "     Sprzedaż"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Image = My.Resources.Resources.incoming20b
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(245, 17)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 19)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "     Zakup"
        '
        'btnZatwierdzOpis
        '
        Me.btnZatwierdzOpis.BorderRadius = 6
        Me.btnZatwierdzOpis.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnZatwierdzOpis.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnZatwierdzOpis.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnZatwierdzOpis.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnZatwierdzOpis.FillColor = System.Drawing.Color.DarkGray
        Me.btnZatwierdzOpis.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnZatwierdzOpis.ForeColor = System.Drawing.Color.White
        Me.btnZatwierdzOpis.Location = New System.Drawing.Point(656, 158)
        Me.btnZatwierdzOpis.Margin = New System.Windows.Forms.Padding(2)
        Me.btnZatwierdzOpis.Name = "btnZatwierdzOpis"
        Me.btnZatwierdzOpis.Size = New System.Drawing.Size(325, 57)
        Me.btnZatwierdzOpis.TabIndex = 154
        Me.btnZatwierdzOpis.Text = "Zatwierdź opis"
        '
        'btnPaid
        '
        Me.btnPaid.BorderRadius = 6
        Me.btnPaid.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnPaid.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnPaid.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnPaid.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnPaid.FillColor = System.Drawing.Color.DarkGray
        Me.btnPaid.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnPaid.ForeColor = System.Drawing.Color.White
        Me.btnPaid.Location = New System.Drawing.Point(656, 520)
        Me.btnPaid.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPaid.Name = "btnPaid"
        Me.btnPaid.Size = New System.Drawing.Size(325, 57)
        Me.btnPaid.TabIndex = 156
        Me.btnPaid.Text = "Oznacz płatność dokumentu"
        '
        'Guna2Button3
        '
        Me.Guna2Button3.BorderRadius = 6
        Me.Guna2Button3.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button3.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button3.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button3.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button3.FillColor = System.Drawing.Color.DarkGray
        Me.Guna2Button3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2Button3.ForeColor = System.Drawing.Color.White
        Me.Guna2Button3.Location = New System.Drawing.Point(655, 581)
        Me.Guna2Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Button3.Name = "Guna2Button3"
        Me.Guna2Button3.Size = New System.Drawing.Size(325, 57)
        Me.Guna2Button3.TabIndex = 157
        Me.Guna2Button3.Text = "Przekaż do księgowości"
        '
        'btnZaznacz
        '
        Me.btnZaznacz.BorderRadius = 6
        Me.btnZaznacz.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnZaznacz.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnZaznacz.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnZaznacz.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnZaznacz.FillColor = System.Drawing.Color.DarkGray
        Me.btnZaznacz.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZaznacz.ForeColor = System.Drawing.Color.White
        Me.btnZaznacz.Location = New System.Drawing.Point(20, 11)
        Me.btnZaznacz.Margin = New System.Windows.Forms.Padding(2)
        Me.btnZaznacz.Name = "btnZaznacz"
        Me.btnZaznacz.Size = New System.Drawing.Size(83, 57)
        Me.btnZaznacz.TabIndex = 158
        Me.btnZaznacz.Text = "Zaznacz"
        '
        'btnOdznacz
        '
        Me.btnOdznacz.BorderRadius = 6
        Me.btnOdznacz.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnOdznacz.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnOdznacz.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnOdznacz.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnOdznacz.FillColor = System.Drawing.Color.DarkGray
        Me.btnOdznacz.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnOdznacz.ForeColor = System.Drawing.Color.White
        Me.btnOdznacz.Location = New System.Drawing.Point(110, 11)
        Me.btnOdznacz.Margin = New System.Windows.Forms.Padding(2)
        Me.btnOdznacz.Name = "btnOdznacz"
        Me.btnOdznacz.Size = New System.Drawing.Size(83, 57)
        Me.btnOdznacz.TabIndex = 159
        Me.btnOdznacz.Text = "Odznacz"
        '
        'Guna2VSeparator1
        '
        Me.Guna2VSeparator1.Location = New System.Drawing.Point(328, 22)
        Me.Guna2VSeparator1.Name = "Guna2VSeparator1"
        Me.Guna2VSeparator1.Size = New System.Drawing.Size(8, 45)
        Me.Guna2VSeparator1.TabIndex = 160
        '
        'Guna2VSeparator2
        '
        Me.Guna2VSeparator2.Location = New System.Drawing.Point(203, 19)
        Me.Guna2VSeparator2.Name = "Guna2VSeparator2"
        Me.Guna2VSeparator2.Size = New System.Drawing.Size(8, 45)
        Me.Guna2VSeparator2.TabIndex = 161
        '
        'uxMessageLogField
        '
        Me.uxMessageLogField.Location = New System.Drawing.Point(656, 642)
        Me.uxMessageLogField.Margin = New System.Windows.Forms.Padding(2)
        Me.uxMessageLogField.Multiline = True
        Me.uxMessageLogField.Name = "uxMessageLogField"
        Me.uxMessageLogField.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.uxMessageLogField.Size = New System.Drawing.Size(327, 85)
        Me.uxMessageLogField.TabIndex = 162
        Me.uxMessageLogField.Visible = False
        '
        'uxDateFromField
        '
        Me.uxDateFromField.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.uxDateFromField.CustomFormat = "yyyy-MM-dd"
        Me.uxDateFromField.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateFromField.Location = New System.Drawing.Point(394, 25)
        Me.uxDateFromField.Name = "uxDateFromField"
        Me.uxDateFromField.Size = New System.Drawing.Size(102, 20)
        Me.uxDateFromField.TabIndex = 163
        '
        'uxDateToField
        '
        Me.uxDateToField.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.uxDateToField.CustomFormat = "yyyy-MM-dd"
        Me.uxDateToField.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateToField.Location = New System.Drawing.Point(394, 48)
        Me.uxDateToField.Name = "uxDateToField"
        Me.uxDateToField.Size = New System.Drawing.Size(102, 20)
        Me.uxDateToField.TabIndex = 164
        '
        'KSEF_wizualizacja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.uxDateToField)
        Me.Controls.Add(Me.uxDateFromField)
        Me.Controls.Add(Me.uxMessageLogField)
        Me.Controls.Add(Me.Guna2VSeparator2)
        Me.Controls.Add(Me.Guna2VSeparator1)
        Me.Controls.Add(Me.btnOdznacz)
        Me.Controls.Add(Me.btnZaznacz)
        Me.Controls.Add(Me.Guna2Button3)
        Me.Controls.Add(Me.btnPaid)
        Me.Controls.Add(Me.btnZatwierdzOpis)
        Me.Controls.Add(Me.txtNrKSeF)
        Me.Controls.Add(Me.wvInvoice)
        Me.Controls.Add(Me.dgvListaFaktur)
        Me.Controls.Add(Me.txtWaluta)
        Me.Controls.Add(Me.txtCzyZaplacono)
        Me.Controls.Add(Me.txtNrRachunku)
        Me.Controls.Add(Me.txtOpis)
        Me.Controls.Add(Me.txtDataPlatnosci)
        Me.Controls.Add(Me.txtDataPobrania)
        Me.Controls.Add(Me.txtDataDostawy)
        Me.Controls.Add(Me.txtDataFaktury)
        Me.Controls.Add(Me.txtKontrahent)
        Me.Controls.Add(Me.txtNrFaktury)
        Me.Controls.Add(Me.txtKontrahentName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkSprzedaz)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnFiltruj)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkZakup)
        Me.Name = "KSEF_wizualizacja"
        Me.Size = New System.Drawing.Size(1823, 735)
        CType(Me.dgvListaFaktur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wvInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label10 As Label
    Friend WithEvents btnFiltruj As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label4 As Label
    Friend WithEvents chkZakup As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents chkSprzedaz As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtKontrahentName As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNrFaktury As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtKontrahent As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtDataFaktury As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtDataDostawy As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtDataPobrania As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtDataPlatnosci As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtOpis As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNrRachunku As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtWaluta As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtCzyZaplacono As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents dgvListaFaktur As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents wvInvoice As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents txtNrKSeF As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnZatwierdzOpis As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPaid As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button3 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnZaznacz As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnOdznacz As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2VSeparator1 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Guna2VSeparator2 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents uxMessageLogField As TextBox
    Friend WithEvents uxDateFromField As DateTimePicker
    Friend WithEvents uxDateToField As DateTimePicker
End Class
