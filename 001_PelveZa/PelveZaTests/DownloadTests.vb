Imports System.IO
Imports KsefServer
Imports PelveZa

''' <summary>
''' Runs one local KSeF server per test class on port 18555. The server knows this NIP and token and
''' serves the invoices in SampleInvoices, using the certificates in the Certificates folder; both
''' folders sit beside the test build.
''' </summary>
Public Class KsefServerFixture
    Implements IDisposable

    Public Const Nip As String = "6260181591"
    Public Const Token As String = "TOKEN-TESTOWY-PELVEZA"
    Public ReadOnly Server As KsefStubServer

    Public Sub New()
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Server = New KsefStubServer(18555, Nip, Token, Path.Combine(folder, "SampleInvoices"), Path.Combine(folder, "Certificates"))
        Server.Start()
    End Sub

    ''' <summary>
    ''' Stops the server after every test of the class has run.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Dispose()
    End Sub
End Class

Public Class DownloadTests
    Implements IClassFixture(Of KsefServerFixture)

    ''' <summary>
    ''' Saves the firm's NIP, environment and token on the configuration screen, opens the download
    ''' screen for November 2026 and runs its download as Start does with a subscription.
    ''' </summary>
    Private Function Download(token As String, Optional pressStartAgain As Boolean = False) As String
        Dim form = MainForm()
        Run(Sub()
                ' Saving through Zapisz copies NIP, environment and token into the download
                ' screen's fields, which the download then uses.
                form.btnKonfiguracja.PerformClick()
                form.Konfiguracja1.txtNIP.Text = KsefServerFixture.Nip
                form.Konfiguracja1.txtEnv.Text = "DEMO"
                form.Konfiguracja1.txtToken.Text = token
                form.Konfiguracja1.txtConfigSave.PerformClick()
                form.btnPobieranie.PerformClick()
                form.KseF_pobieranie1.uxDateFromField.Value = New Date(2026, 11, 1)
                form.KseF_pobieranie1.uxDateToField.Value = New Date(2026, 11, 30)
                ' The log is cleared so that the text returned holds this run only.
                form.KseF_pobieranie1.uxLogField.Clear()
                ' The private method is called directly, skipping the Start button's subscription
                ' check. With pressStartAgain it is called a second time in the same UI callback,
                ' before the first run can finish.
                CallPrivate(form.KseF_pobieranie1, "DownloadInvoices")
                If pressStartAgain Then CallPrivate(form.KseF_pobieranie1, "DownloadInvoices")
            End Sub)
        ' Every run ends its log with "Koniec.", errors included. If that line never appears, the
        ' log becomes the failure message.
        Assert.True(WaitFor(Function() form.KseF_pobieranie1.uxLogField.Text.Contains("Koniec.")), form.KseF_pobieranie1.uxLogField.Text)
        Return Run(Function() form.KseF_pobieranie1.uxLogField.Text)
    End Function

    <Fact>
    Public Sub Download_stores_each_invoice_once_with_its_rows_and_files()
        MainForm()
        ' Both tables are emptied so every row checked below comes from this download.
        Query("delete from Invoices")
        Query("delete from Invoice_rows")

        Dim log = Download(KsefServerFixture.Token)

        Assert.Contains("Rozpoczynam pobieranie faktur za okres od 2026-11-01 00:00:00", log)
        Assert.Contains("Znaleziono: 4 faktur", log)
        Assert.Contains("Zapisywanie faktur na dysku", log)
        Assert.Contains("Zapisywanie faktur w bazie", log)
        Dim invoices = Query("select * from Invoices order by inv_nr")
        ' Sorted by inv_nr as strings, the purchase 123/11/2026 comes first and the sale
        ' FV/2026/11/001 second. The indexes below rely on this order.
        Assert.Equal({"123/11/2026", "FV/2026/11/001", "FV/2026/11/002", "S/31/11/2026"}, invoices.Rows.Cast(Of DataRow)().Select(Function(r) r("inv_nr").ToString()))
        Dim sale = invoices.Rows(1)
        Assert.Matches("^6260181591-20261105-[0-9A-F]{12}-[0-9A-F]{2}$", sale("inv_KSeF_id").ToString())
        ' inv_type is 1 for this sale and 2 for the purchase; the gross 2061 is 1700 net plus 361
        ' VAT.
        Assert.Equal(1L, sale("inv_type"))
        Assert.Equal("6260181591", sale("inv_NIP_wystawcy"))
        Assert.Equal("Przykładowa Firma Sp. z o.o.", sale("inv_kontrahent_name"))
        Assert.StartsWith("2026-11-05 ", sale("inv_date_issue").ToString())
        Assert.Equal("2026-11-04", sale("inv_date_delivery"))
        Assert.Equal({1700.0, 361.0, 2061.0}, {CDbl(sale("inv_netto")), CDbl(sale("inv_vat")), CDbl(sale("inv_brutto"))})
        Assert.Equal("PLN", sale("inv_kod_waluty"))
        Assert.Equal("73105000861000009731234567", sale("inv_account_nr"))
        Assert.Equal("2026-11-19", sale("inv_due_date"))
        Assert.Equal(0L, sale("inv_paid"))
        Dim purchase = invoices.Rows(0)
        Assert.Equal(2L, purchase("inv_type"))
        ' The purchase arrives paid, and its payment note is stored in inv_payment_info.
        Assert.Equal(1L, purchase("inv_paid"))
        Assert.Equal("zapłacono", purchase("inv_payment_info"))
        ' Served after the invoices above: FV/2026/11/002 with FormaPlatnosci only, S/31/11/2026 with no Platnosc.
        Assert.Equal({"", "brak numeru", "", "0", "", "brak numeru", "", "0"},
                     {2, 3}.SelectMany(Function(i) {"inv_due_date", "inv_account_nr", "inv_payment_info", "inv_paid"}.Select(Function(n) invoices.Rows(i)(n).ToString())))
        Assert.Contains("<P_2>FV/2026/11/001</P_2>", sale("inv_XML").ToString())
        Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Invoices", sale("inv_KSeF_id").ToString() & ".xml")))
        Dim rows = Query("select inv_row_nazwa, inv_row_stawkaPodatku, inv_row_DataDostawy from Invoice_rows where inv_KSeF_id = @p0 order by inv_row_lp", sale("inv_KSeF_id"))
        Assert.Equal({"23", "23", "8"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) r(1).ToString()))
        ' Only the first row has its own delivery date.
        Assert.Equal({"2026-11-03", "", ""}, rows.Rows.Cast(Of DataRow)().Select(Function(r) r(2).ToString()))
        ' A row name containing apostrophes is stored once and unchanged. Across the four
        ' invoices, eight rows are stored.
        Assert.Equal(1, Query("select * from Invoice_rows where inv_row_nazwa = @p0", "Kalendarz książkowy 2027 'Biurowy'").Rows.Count)
        Assert.Equal(8, Query("select * from Invoice_rows").Rows.Count)

        ' The invoices stored before are skipped without an error.
        Assert.DoesNotContain("Wystąpił błąd", Download(KsefServerFixture.Token))
        ' The counts stay at 4 and 8, so nothing is stored twice.
        Assert.Equal(4, Query("select * from Invoices").Rows.Count)
        Assert.Equal(8, Query("select * from Invoice_rows").Rows.Count)
    End Sub

    <Fact>
    Public Sub An_invoice_the_database_does_not_take_is_logged()
        Dim form = MainForm()
        Run(Sub()
                ' A read-only connection string makes every write by SaveInvoices fail. Query uses
                ' its own connection, so it can still empty the tables.
                form.KseF_pobieranie1.DBConnection = form.ConnStringSQLite & ";Read Only=True"
                form.KseF_pobieranie1.uxLogField.Clear()
            End Sub)
        Try
            SeedInvoices(form)
        Finally
            ' The writable connection is restored even if seeding throws, because later tests use
            ' the same form.
            Run(Sub() form.KseF_pobieranie1.DBConnection = form.ConnStringSQLite)
        End Try

        ' Each failed invoice is logged with its number and KSeF number, followed by the
        ' database's message.
        Assert.Contains("Wystąpił błąd podczas zapisywania faktury FV/2026/11/001 (" & Sale1 & "): ", Run(Function() form.KseF_pobieranie1.uxLogField.Text))
    End Sub

    <Fact>
    Public Sub A_wrong_token_ends_with_the_servers_error()
        Dim log = Download("ZLY-TOKEN")

        ' The server's refusal appears in the log after the generic prefix, and the run stops
        ' before any search result.
        Assert.Matches("Wystąpił błąd podczas pobierania faktur: .*Brak autoryzacji: nieprawidłowy token dla podmiotu 6260181591", log)
        Assert.DoesNotContain("Znaleziono", log)
        Assert.EndsWith("Koniec." & Environment.NewLine, log)
    End Sub

    <Fact>
    Public Sub The_session_of_one_download_is_reused_by_the_next()
        Download(KsefServerFixture.Token)
        Dim log = Download(KsefServerFixture.Token)

        ' The second run on the same form picks up the first run's session and still finds the
        ' four invoices.
        Assert.Contains("Używam zapisanej sesji KSeF", log)
        Assert.DoesNotContain("Otwieranie sesji KSeF", log)
        Assert.Contains("Znaleziono: 4 faktur", log)
    End Sub

    <Fact>
    Public Sub Pressing_Start_again_cancels_the_download()
        ' The second call arrives while the first download is still running and cancels it before
        ' any invoice is found.
        Dim log = Download(KsefServerFixture.Token, pressStartAgain:=True)
        Assert.Contains("Pobieranie anulowane", log)
        Assert.DoesNotContain("Znaleziono", log)
    End Sub
End Class
