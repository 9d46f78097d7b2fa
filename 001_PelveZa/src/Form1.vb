' Main window of the program. On load it creates the SQLite schema and a seeded firm row, runs the
' license check, then fills the configuration panel from the database. Three buttons switch
' between docked user controls for downloading, browsing and configuration, hiding the other two.
' The license check writes its result as text into the configuration panel, and konfiguracja_load
' later reads that text to decide where the NIP comes from, so the check must run first. A timer
' watches the clipboard and opens a separate invoice view when 35-character text is copied.
Imports System.Data.SQLite
Imports Newtonsoft.Json

Public Class Form1
    Private SQLiteDBName As String = "PelveZa.dll"
    Public PathToSQLite As String = Application.StartupPath
    ''' <summary>
    ''' Fields initialize top to bottom, so this path uses PathToSQLite and the connection string
    ''' below uses this path; the database file sits in the startup folder under the name above.
    ''' </summary>
    Private SQLiteFullPath As String = System.IO.Path.Combine(PathToSQLite, SQLiteDBName)
    Public ConnStringSQLite As String = String.Format("Data Source = {0}", SQLiteFullPath)

    Public HWID As String
    ''' <summary>
    ''' Whole days from today to the ABONAMENT addon's expiration, e.g. an expiration 15 days ahead
    ''' gives 15, and a past one gives a negative count.
    ''' </summary>
    Public expiry_days As Double
    Public Const INTERNAL_VERSION As Integer = 1
    Public Const PRODUCT_ID As Integer = 3
    ''' <summary>
    ''' Set True only by an active demo or by a non-expiring or still-valid ABONAMENT addon in
    ''' TLLInitialCheck.
    ''' </summary>
    Public abonament As Boolean = False

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Application.Exit()
    End Sub

    Public Sub create_DB()
        ' Schema for firms, invoices and their rows, plus one firm row with empty NIP and token in
        ' the DEMO environment, so konfiguracja_load finds a row on the very first start.
        Dim strkwerenda = "CREATE TABLE 'Firms' (
	'firm_id'	INTEGER,
	'firm_NIP'	TEXT UNIQUE,
	'firm_name'	TEXT,
	'firm_email'	TEXT,
	'firm_phone'	TEXT,
	'firm_KSeF_env'	TEXT,
	'firm_KSeF_token'	TEXT,
	PRIMARY KEY('firm_id')
);

CREATE TABLE 'Invoices' (
	'inv_id'	INTEGER,
	'inv_nr'	TEXT,
	'inv_KSeF_id'	TEXT UNIQUE,
	'inv_NIP_wystawcy'	TEXT,
    'inv_kontrahent_name' TEXT,
	'firm_id'	INTEGER,
	'inv_type'	INTEGER,
	'inv_XML'	TEXT,
	'inv_date_issue'	TEXT,
    'inv_date_delivery', TEXT,
	'inv_date_download'	TEXT,
    'inv_kod_waluty' TEXT,
	'inv_account_nr'	TEXT,
	'inv_due_date'	TEXT,
	'inv_payment_info'	TEXT,
	'inv_netto'	NUMERIC,
	'inv_vat'	NUMERIC,
	'inv_brutto'	NUMERIC,
    'inv_description'	TEXT,
    'inv_paid' NUMERIC,
    'inv_sent_to_accounting' NUMERIC,
    'inv_NKUP' NUMERIC,
	PRIMARY KEY('inv_id')
);

CREATE TABLE 'Invoice_rows' (
	'inv_row_id'	INTEGER,
	'inv_KSeF_id'	INTEGER,
	'inv_row_lp'	INTEGER,
	'inv_row_nazwa'	TEXT,
	'inv_row_miara'	TEXT,
	'inv_row_ilosc'	NUMERIC,
	'inv_row_cenaJed'	NUMERIC,
	'inv_row_cenaBrutto'	NUMERIC,
	'inv_row_kwotaOpustow'	NUMERIC,
	'inv_row_wartoscTowarow'	NUMERIC,
	'inv_row_wartoscTowarowBrutto'	NUMERIC,
	'inv_row_kwotaPodatku'	NUMERIC,
	'inv_row_stawkaPodatku'	TEXT,
	'inv_row_zal15'	TEXT,
	'inv_row_kursWaluty'	NUMERIC,
	'inv_row_dataDostawy'	TEXT,
	'inv_row_gtin'	TEXT,
	'inv_row_pkwiu'	TEXT,
	'inv_row_cn'	TEXT,
	'inv_row_pkob'	TEXT,
	'inv_row_kwotaAkcyzy'	NUMERIC,
	'inv_row_gtu'	TEXT,
	'inv_row_procedura'	TEXT,
	'inv_row_NKUP'	INTEGER,
	PRIMARY KEY('inv_row_id')
);

    insert into firms (firm_NIP, firm_KSeF_env, firm_KSeF_token)
    values ('', 'DEMO', '');
"

        ' On later starts the first CREATE TABLE fails because Firms already exists. The exception
        ' is swallowed and the remaining statements, including the insert, are not run, so the
        ' seed row is added only once.
        Try
            Using sqlcon As New SQLiteConnection(ConnStringSQLite)
                Dim sqlCmd As New SQLiteCommand(strkwerenda, sqlcon)
                sqlcon.Open()
                sqlCmd.ExecuteNonQuery()
                sqlcon.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Public Sub btnPrzegladaj_Click(sender As Object, e As EventArgs) Handles btnPrzegladaj.Click


        KseF_pobieranie1.Visible = False
        Konfiguracja1.Visible = False

        KseF_wizualizacja1.Dock = DockStyle.Fill
        KseF_wizualizacja1.Visible = True

        ' The list is rebuilt every time the panel is shown, so invoices downloaded in the
        ' meantime appear.
        KseF_wizualizacja1.show_invoice_list()


    End Sub

    Private Sub btnKonfiguracja_Click(sender As Object, e As EventArgs) Handles btnKonfiguracja.Click
        KseF_pobieranie1.Visible = False
        KseF_wizualizacja1.Visible = False
        Konfiguracja1.Dock = DockStyle.Fill
        ' Clears the save message from an earlier visit and reloads stored values, so unsaved
        ' edits in the panel are replaced by what is in the database.
        Konfiguracja1.lblSaved.Text = ""
        konfiguracja_load()
        Konfiguracja1.Visible = True
    End Sub

    Public Sub konfiguracja_load()
        ' There is no WHERE clause and only the first row is read, so the configuration always
        ' comes from the first firm row.
        Dim strSQLquery = "select firm_nip, firm_KSeF_env, firm_KSeF_token from Firms"

        Dim sqlCon As New SQLiteConnection(ConnStringSQLite)
        Dim sqlCmdSearch As New SQLiteCommand(strSQLquery, sqlCon)
        sqlCon.Open()
        Dim sqlReaderList As SQLiteDataReader = sqlCmdSearch.ExecuteReader()
        If sqlReaderList.HasRows Then
            sqlReaderList.Read()
            ' The NIP source depends on the owner text written by TLLInitialCheck. A demo takes
            ' the NIP from the database, and a real license takes it from the license's Info3; if
            ' no branch matches, the field keeps its current text.
            If Konfiguracja1.txtLicenseOwner.Text = "Licencja DEMO" Then
                Konfiguracja1.txtNIP.Text = sqlReaderList(0).ToString()
            ElseIf Konfiguracja1.txtLicenseOwner.Text = "brak licencji" Then
                Konfiguracja1.txtNIP.Text = "brak licencji"
            ElseIf tlli.MyLicense IsNot Nothing Then
                ' faktyczny właściciel licencji
                Konfiguracja1.txtNIP.Text = tlli.MyLicense.Info3.ToString()
            End If

            Konfiguracja1.txtEnv.Text = sqlReaderList(1).ToString()
            Konfiguracja1.txtToken.Text = sqlReaderList(2).ToString()


        End If
        ' Reader and connection are closed by hand because no Using block wraps them here.
        sqlReaderList.Dispose()
        sqlCon.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters: the table must exist before any query, and the license check must fill
        ' txtLicenseOwner before konfiguracja_load compares it.
        create_DB()

        NotifyIcon1.BalloonTipText = "Kliknij dwukrotnie ikonę by go przywrócić na pełny ekran"
        NotifyIcon1.BalloonTipTitle = "PelveZa jest tu, koło zegara i wciąż działa"

        TLLInitialCheck()
        Timer1.Start()
        konfiguracja_load()
        Konfiguracja1.Visible = False
        lblVer.Text = "ver: " + Application.ProductVersion
    End Sub

    ''' <summary>
    ''' Copies the configuration panel's values into the download panel, so konfiguracja_load must
    ''' have filled them first.
    ''' </summary>
    Public Sub ksef_pobieranie_load()
        ' dane pobierane z konfiguracji
        KseF_pobieranie1.uxIdentifierField.Text = Konfiguracja1.txtNIP.Text
        KseF_pobieranie1.uxEnvironmentField.Text = Konfiguracja1.txtEnv.Text
        KseF_pobieranie1.uxKsefTokenField.Text = Konfiguracja1.txtToken.Text

    End Sub

    Private Sub btnPobieranie_Click(sender As Object, e As EventArgs) Handles btnPobieranie.Click
        Konfiguracja1.Visible = False
        KseF_wizualizacja1.Visible = False
        KseF_pobieranie1.Dock = DockStyle.Fill
        KseF_pobieranie1.Visible = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Only text exactly 35 characters long is treated as an invoice identifier; any other
        ' clipboard content hides the invoice view on the next tick.
        If Clipboard.ContainsText AndAlso Len(Clipboard.GetText) = 35 Then

            ' Opens the view only when the copied text differs from the one already shown. Copying
            ' the same identifier again does nothing on later ticks, and copying a different one
            ' replaces it.
            If StrComp(Wizualizacja.txtKsefID.Text, Clipboard.GetText, CompareMethod.Binary) <> 0 Then

                Wizualizacja.txtKsefID.Clear()
                ' Paste inserts the clipboard text, so afterwards the box equals the clipboard and
                ' the comparison above stops the view from reopening each tick.
                Wizualizacja.txtKsefID.Paste()

                Wizualizacja.Show()
                Wizualizacja.Activate()
                Wizualizacja.show_invoice()

            End If

        Else
            Wizualizacja.Hide()
        End If

    End Sub

    Public Sub TLLInitialCheck()
        LoadCustomTranslation()

        tlli.HWID.EnableMoreDistinctMode = True
        HWID = tlli.GetActualHardwareID()

        ' With no license at all, the owner shows "BRAK LICENCJI" and the NIP field is disabled
        ' further down.
        If tlli.MyLicense Is Nothing Then
            Konfiguracja1.txtLicenseOwner.Text = "BRAK LICENCJI"
            Konfiguracja1.txtExpiryDate.Text = ""
        Else
            If tlli.MyLicense.IsDemo Then
                ' DEMO
                If tlli.MyLicense.ExpirationDate < Now Then
                    ' DEMO z datą wygasniecia przed dzisiejszym dniem
                    Konfiguracja1.txtLicenseOwner.Text = "BRAK LICENCJI"
                    Konfiguracja1.txtExpiryDate.Text = "DEMO wygasło. Dalsza praca z programem nie jest możliwa."
                Else
                    Konfiguracja1.txtLicenseOwner.Text = "Licencja DEMO"
                    Konfiguracja1.txtExpiryDate.Text = "DEMO aktywne do: " & Format(tlli.MyLicense.ExpirationDate.ToString(), "short date")
                    abonament = True
                End If
            Else
                ' FULL MODE
                Try

                    ' A failed online check shows a message and asks the application to exit; a
                    ' passed check triggers a silent reactivation before the owner and addons are
                    ' read.
                    If tlli.OnlineRevocationCheck() Then
                        ' Przeprowadzono ciche, asynchroniczne ponowne uwierzytelnienie (reaktywację) licencji
                        ' po online'owym sprawdzeniu statusu zablokowania. Właściwe informacje o licencji równierz
                        ' zostaną zaktualizowane, więc sprawdzenia z poniżej będą uwzględniały też zaktualizowane dane.
                        tlli.AsyncSilentReactivation()
                    Else
                        ' Licencja jest niepoprawna.
                        MsgBox("Wygląda na to, że licencja jest niepoprawna. Skontaktuj się z autorem. Program kończy pracę.")
                        Application.Exit()
                    End If

                    Konfiguracja1.txtLicenseOwner.Text = tlli.MyLicense.OwnerName

                    ' Lista addonów czyli info2 w json
                    Dim Info2Json As List(Of Addons) = JsonConvert.DeserializeObject(Of List(Of Addons))(tlli.MyLicense.Info2)
                    For Each Item As Addons In Info2Json
                        Dim Key As String = Item.AddonName
                        Select Case Key
                            Case "ABONAMENT"
                                Konfiguracja1.txtExpiryDate.Text = "Subskrypcja ważna do: " & Item.ExpirationDate.ToString
                                expiry_days = DateDiff(DateInterval.Day, Now.Date, Item.ExpirationDate)
                                Konfiguracja1.txtExpiryDate.ForeColor = Color.Green
                                ' An addon that does not expire counts as active. An expiring one
                                ' is active only while its expiration date is still ahead of now;
                                ' otherwise the text turns red.
                                If Item.AddonExpires Then
                                    If Item.ExpirationDate < Now Then
                                        ' Dodatek z datą wygasniecia przed dzisiejszym dniem
                                        Konfiguracja1.txtExpiryDate.Text = "ABONAMENT NIEAKTYWNY"
                                        Konfiguracja1.txtExpiryDate.ForeColor = Color.Red
                                    Else
                                        ' Dodatek jeszcze nie wygasł
                                        abonament = True
                                    End If

                                Else
                                    'Subskrypcja abonamentowa (bez wygaśnięcia)
                                    abonament = True
                                End If

                        End Select
                    Next

                Catch ex As Exception
                    ' Any error in the online check or the JSON parsing is only shown to the user,
                    ' and the flags keep the values set so far.
                    MsgBox("Wystąpił błąd: " & ex.Message)
                End Try

            End If 'licencja DEMO/FULL

        End If 'czy licencja jest w ogóle

        ' The NIP can be edited only under a demo license; in the other cases it comes from the
        ' license or stays locked.
        If Konfiguracja1.txtLicenseOwner.Text = "Licencja DEMO" Then
            Konfiguracja1.txtNIP.Enabled = True
        Else
            Konfiguracja1.txtNIP.Enabled = False
        End If

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' Restores the window maximized and removes the tray icon, reversing
        ' btnMinimiseToTray_Click.
        Visible = True
        Me.WindowState = FormWindowState.Maximized
        NotifyIcon1.Visible = False
    End Sub

    Private Sub btnMinimiseToTray_Click(sender As Object, e As EventArgs) Handles btnMinimiseToTray.Click
        ' Hiding the form and showing the tray icon keeps the timer running, so clipboard watching
        ' continues while the window is out of view.
        Me.WindowState = FormWindowState.Minimized
        Me.Visible = False
        NotifyIcon1.Visible = True
        NotifyIcon1.ShowBalloonTip(500)
    End Sub

    Private Sub Guna2Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Guna2Panel1.Paint

    End Sub
End Class
