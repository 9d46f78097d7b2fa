<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KSEF_pobieranie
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
        uxKsefOptionsGroup = New GroupBox()
        uxEnvironmentField = New Guna.UI2.WinForms.Guna2ComboBox()
        uxKsefTokenField = New Guna.UI2.WinForms.Guna2TextBox()
        Label4 = New Label()
        uxIdentifierField = New TextBox()
        Label3 = New Label()
        Label2 = New Label()
        uxIdentifierTypeField = New ComboBox()
        Label1 = New Label()
        uxLogField = New TextBox()
        Label5 = New Label()
        Label6 = New Label()
        btnStart = New Guna.UI2.WinForms.Guna2Button()
        uxTimeFromField = New DateTimePicker()
        uxDateFromField = New DateTimePicker()
        uxDateToField = New DateTimePicker()
        uxTimeToField = New DateTimePicker()
        uxKsefOptionsGroup.SuspendLayout()
        SuspendLayout()
        ' 
        ' uxKsefOptionsGroup
        ' 
        uxKsefOptionsGroup.Controls.Add(uxEnvironmentField)
        uxKsefOptionsGroup.Controls.Add(uxKsefTokenField)
        uxKsefOptionsGroup.Controls.Add(Label4)
        uxKsefOptionsGroup.Controls.Add(uxIdentifierField)
        uxKsefOptionsGroup.Controls.Add(Label3)
        uxKsefOptionsGroup.Controls.Add(Label2)
        uxKsefOptionsGroup.Controls.Add(uxIdentifierTypeField)
        uxKsefOptionsGroup.Controls.Add(Label1)
        uxKsefOptionsGroup.Font = New Font("Segoe UI", 10.125F, FontStyle.Regular, GraphicsUnit.Point, CByte(238))
        uxKsefOptionsGroup.Location = New Point(85, 126)
        uxKsefOptionsGroup.Margin = New Padding(2, 3, 2, 3)
        uxKsefOptionsGroup.Name = "uxKsefOptionsGroup"
        uxKsefOptionsGroup.Padding = New Padding(2, 3, 2, 3)
        uxKsefOptionsGroup.Size = New Size(424, 142)
        uxKsefOptionsGroup.TabIndex = 16
        uxKsefOptionsGroup.TabStop = False
        uxKsefOptionsGroup.Text = "Opcje KSeF"
        ' 
        ' uxEnvironmentField
        ' 
        uxEnvironmentField.BackColor = Color.Transparent
        uxEnvironmentField.DrawMode = DrawMode.OwnerDrawFixed
        uxEnvironmentField.DropDownStyle = ComboBoxStyle.DropDownList
        uxEnvironmentField.Enabled = False
        uxEnvironmentField.FillColor = SystemColors.Control
        uxEnvironmentField.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        uxEnvironmentField.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        uxEnvironmentField.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(238))
        uxEnvironmentField.ForeColor = Color.FromArgb(CByte(68), CByte(88), CByte(112))
        uxEnvironmentField.ItemHeight = 20
        uxEnvironmentField.Items.AddRange(New Object() {"PROD", "DEMO", "TEST"})
        uxEnvironmentField.Location = New Point(140, 30)
        uxEnvironmentField.Name = "uxEnvironmentField"
        uxEnvironmentField.Size = New Size(283, 26)
        uxEnvironmentField.TabIndex = 14
        ' 
        ' uxKsefTokenField
        ' 
        uxKsefTokenField.Cursor = Cursors.IBeam
        uxKsefTokenField.DefaultText = ""
        uxKsefTokenField.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        uxKsefTokenField.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        uxKsefTokenField.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        uxKsefTokenField.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        uxKsefTokenField.Enabled = False
        uxKsefTokenField.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        uxKsefTokenField.Font = New Font("Segoe UI", 9F)
        uxKsefTokenField.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        uxKsefTokenField.Location = New Point(140, 99)
        uxKsefTokenField.Margin = New Padding(6, 6, 6, 6)
        uxKsefTokenField.Name = "uxKsefTokenField"
        uxKsefTokenField.PasswordChar = "*"c
        uxKsefTokenField.PlaceholderText = ""
        uxKsefTokenField.SelectedText = ""
        uxKsefTokenField.Size = New Size(281, 25)
        uxKsefTokenField.TabIndex = 13
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(12, 99)
        Label4.Margin = New Padding(2, 0, 2, 0)
        Label4.Name = "Label4"
        Label4.Size = New Size(52, 19)
        Label4.TabIndex = 12
        Label4.Text = "Token: "
        ' 
        ' uxIdentifierField
        ' 
        uxIdentifierField.Enabled = False
        uxIdentifierField.Location = New Point(324, 64)
        uxIdentifierField.Margin = New Padding(2, 3, 2, 3)
        uxIdentifierField.Name = "uxIdentifierField"
        uxIdentifierField.Size = New Size(99, 25)
        uxIdentifierField.TabIndex = 11
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(234, 65)
        Label3.Margin = New Padding(2, 0, 2, 0)
        Label3.Name = "Label3"
        Label3.Size = New Size(90, 19)
        Label3.TabIndex = 10
        Label3.Text = "Identyfikator:"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Enabled = False
        Label2.Location = New Point(12, 63)
        Label2.Margin = New Padding(2, 0, 2, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(121, 19)
        Label2.TabIndex = 9
        Label2.Text = "Typ identyfikatora:"
        ' 
        ' uxIdentifierTypeField
        ' 
        uxIdentifierTypeField.DropDownStyle = ComboBoxStyle.DropDownList
        uxIdentifierTypeField.Enabled = False
        uxIdentifierTypeField.FormattingEnabled = True
        uxIdentifierTypeField.Items.AddRange(New Object() {"onip", "oint"})
        uxIdentifierTypeField.Location = New Point(140, 61)
        uxIdentifierTypeField.Margin = New Padding(2, 3, 2, 3)
        uxIdentifierTypeField.Name = "uxIdentifierTypeField"
        uxIdentifierTypeField.Size = New Size(92, 25)
        uxIdentifierTypeField.TabIndex = 8
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(12, 27)
        Label1.Margin = New Padding(2, 0, 2, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(82, 19)
        Label1.TabIndex = 7
        Label1.Text = "Środowisko:"
        ' 
        ' uxLogField
        ' 
        uxLogField.Location = New Point(80, 286)
        uxLogField.Margin = New Padding(2, 3, 2, 3)
        uxLogField.Multiline = True
        uxLogField.Name = "uxLogField"
        uxLogField.ReadOnly = True
        uxLogField.ScrollBars = ScrollBars.Vertical
        uxLogField.Size = New Size(431, 359)
        uxLogField.TabIndex = 10
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(238))
        Label5.Location = New Point(270, 59)
        Label5.Name = "Label5"
        Label5.Size = New Size(26, 15)
        Label5.TabIndex = 20
        Label5.Text = "Od:"
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(238))
        Label6.Location = New Point(270, 90)
        Label6.Name = "Label6"
        Label6.Size = New Size(25, 15)
        Label6.TabIndex = 21
        Label6.Text = "Do:"
        ' 
        ' btnStart
        ' 
        btnStart.BorderRadius = 6
        btnStart.DisabledState.BorderColor = Color.DarkGray
        btnStart.DisabledState.CustomBorderColor = Color.DarkGray
        btnStart.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnStart.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnStart.FillColor = Color.DarkGray
        btnStart.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        btnStart.ForeColor = Color.White
        btnStart.Location = New Point(80, 52)
        btnStart.Margin = New Padding(2, 2, 2, 2)
        btnStart.Name = "btnStart"
        btnStart.Size = New Size(120, 60)
        btnStart.TabIndex = 17
        btnStart.Text = "Start"
        ' 
        ' uxTimeFromField
        ' 
        uxTimeFromField.CalendarMonthBackground = SystemColors.Control
        uxTimeFromField.Format = DateTimePickerFormat.Time
        uxTimeFromField.Location = New Point(415, 57)
        uxTimeFromField.Name = "uxTimeFromField"
        uxTimeFromField.Size = New Size(87, 20)
        uxTimeFromField.TabIndex = 22
        ' 
        ' uxDateFromField
        ' 
        uxDateFromField.CalendarMonthBackground = SystemColors.Control
        uxDateFromField.CustomFormat = "yyyy-MM-dd"
        uxDateFromField.Format = DateTimePickerFormat.[Short]
        uxDateFromField.Location = New Point(307, 57)
        uxDateFromField.Name = "uxDateFromField"
        uxDateFromField.Size = New Size(102, 20)
        uxDateFromField.TabIndex = 23
        ' 
        ' uxDateToField
        ' 
        uxDateToField.CalendarMonthBackground = SystemColors.Control
        uxDateToField.Format = DateTimePickerFormat.[Short]
        uxDateToField.Location = New Point(306, 91)
        uxDateToField.Name = "uxDateToField"
        uxDateToField.Size = New Size(102, 20)
        uxDateToField.TabIndex = 24
        ' 
        ' uxTimeToField
        ' 
        uxTimeToField.CalendarMonthBackground = SystemColors.Control
        uxTimeToField.Format = DateTimePickerFormat.Time
        uxTimeToField.Location = New Point(414, 91)
        uxTimeToField.Name = "uxTimeToField"
        uxTimeToField.Size = New Size(87, 20)
        uxTimeToField.TabIndex = 25
        ' 
        ' KSEF_pobieranie
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(uxTimeToField)
        Controls.Add(uxDateToField)
        Controls.Add(uxDateFromField)
        Controls.Add(uxTimeFromField)
        Controls.Add(Label6)
        Controls.Add(Label5)
        Controls.Add(btnStart)
        Controls.Add(uxKsefOptionsGroup)
        Controls.Add(uxLogField)
        Name = "KSEF_pobieranie"
        Size = New Size(660, 674)
        uxKsefOptionsGroup.ResumeLayout(False)
        uxKsefOptionsGroup.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents uxKsefOptionsGroup As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents uxIdentifierField As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents uxIdentifierTypeField As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents uxLogField As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents uxKsefTokenField As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents uxEnvironmentField As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents btnStart As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents uxTimeFromField As DateTimePicker
    Friend WithEvents uxDateFromField As DateTimePicker
    Friend WithEvents uxDateToField As DateTimePicker
    Friend WithEvents uxTimeToField As DateTimePicker
End Class
