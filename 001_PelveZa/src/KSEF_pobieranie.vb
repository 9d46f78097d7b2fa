Imports System.Threading
Imports Ksef.Invoices.Parsers
Imports Ksef.Invoices.Parsers.XsdModels.Fa2
Imports Ksef.Invoices.Services
Imports Ksef.Invoices.Services.Downloader
Imports Ksef.Invoices.Services.Helpers
Imports Ksef.Invoices.Services.Options
Imports Microsoft.Extensions.DependencyInjection
Imports Microsoft.Extensions.Logging
Imports System.Text
Imports System.Data.SQLite
Imports CSharpFunctionalExtensions
Imports System.IO

Public Class KSEF_pobieranie
    Private _services As IServiceProvider = Nothing
    Private _cts As CancellationTokenSource = Nothing

    ''' <summary>
    ''' Field initializers run in declaration order when the form is constructed, so DBConnection is
    ''' fixed from the values PathToSQLite and SQLiteDBName hold at that moment. Assigning
    ''' PathToSQLite later does not change SQLiteFullPath or DBConnection.
    ''' </summary>
    Private SQLiteDBName As String = "PelveZa.dll"
    Public PathToSQLite As String = Application.StartupPath
    Private SQLiteFullPath As String = Path.Combine(PathToSQLite, SQLiteDBName)
    Public DBConnection As String = $"Data Source = {SQLiteFullPath}"
    ''' <summary>
    ''' Fills the default download range, which runs from the first day of the previous month at
    ''' 00:00:00 to its last day at 23:59:59. It then loads the firm's KSeF credentials from the
    ''' database.
    ''' </summary>
    Private Sub KSEF_pobieranie_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The month is checked because Month(Now) - 1 would be 0 in January. In March the start
        ' becomes 1 February of the same year, and in January it becomes 1 December of the
        ' previous year.
        If Month(Now) <> 1 Then
            uxDateFromField.Value = New Date(Year(Now), Month(Now) - 1, 1)
        Else
            uxDateFromField.Value = New Date(Year(Now) - 1, 12, 1)
        End If

        uxTimeFromField.Format = DateTimePickerFormat.Time
        uxTimeFromField.ShowUpDown = True
        ' Only the time of day of the time pickers is used later, when DownloadInvoices adds
        ' TimeOfDay to the date pickers' Date, so the date part set here has no effect.
        uxTimeFromField.Value = New Date(Year(Now), Month(Now), DateAndTime.Day(Now), 0, 0, 0)

        uxTimeToField.Format = DateTimePickerFormat.Time
        uxTimeToField.ShowUpDown = True
        uxTimeToField.Value = New Date(Year(Now), Month(Now), DateAndTime.Day(Now), 23, 59, 59)

        ' Day 1 of the current month minus one day is the last day of the previous month. In March
        ' this gives the last day of February, and AddDays handles leap years.
        uxDateToField.Value = New Date(Year(Now), Month(Now), 1, 23, 59, 59).AddDays(-1)

        ' Only the first row returned is read, so with several firms only one fills the fields.
        ' With no rows the fields keep whatever they held.
        Dim getFirmQuery As String = "select firm_nip, firm_KSeF_env, firm_KSeF_token from Firms"
        Dim sqlconn As New SQLiteConnection(DBConnection)
        Dim sqlcomm As New SQLiteCommand(getFirmQuery, sqlconn)
        sqlconn.Open()
        Dim reader As SQLiteDataReader = sqlcomm.ExecuteReader()
        If reader.HasRows Then
            reader.Read()
            uxIdentifierField.Text = reader(0).ToString
            ' The identifier type is always set to onip, whatever the Firms table holds.
            uxIdentifierTypeField.Text = "onip"
            uxEnvironmentField.Text = reader(1).ToString
            uxKsefTokenField.Text = reader(2).ToString
        End If
        reader.Dispose()
        sqlconn.Close()

    End Sub


    ''' <summary>
    ''' Any value other than exactly TEST or DEMO, including an empty or lower-case one, selects the
    ''' production key. The relative path resolves against the current directory, which GetServices
    ''' sets to the assembly directory before this is called.
    ''' </summary>
    Private Function GetCertificatePath(environment As String) As String
        If environment = "TEST" Then
            Return ".\Certificates\env_test_publicKey.pem"
        ElseIf environment = "DEMO" Then
            Return ".\Certificates\env_demo_publicKey.pem"
        Else
            Return ".\Certificates\env_prod_publicKey.pem"
        End If
    End Function

    ''' <summary>
    ''' As with the certificate, any environment text other than exactly TEST or DEMO falls through
    ''' to the production address.
    ''' </summary>
    Private Function GetURI(environment As String) As String
        ' The appSettings key KsefApiUrl, when set, replaces the address of every environment.
        Dim ksefApiUrl As String = Configuration.ConfigurationManager.AppSettings("KsefApiUrl")
        If Not String.IsNullOrEmpty(ksefApiUrl) Then Return ksefApiUrl
        If environment = "TEST" Then
            Return "https://ksef-test.mf.gov.pl/api"
        ElseIf environment = "DEMO" Then
            Return "https://ksef-demo.mf.gov.pl/api"
        Else
            Return "https://ksef.mf.gov.pl/api"
        End If
    End Function


    ''' <summary>
    ''' Writes each downloaded invoice's raw XML to an Invoices folder under the current directory,
    ''' naming the file after the KSeF reference number. CreateDirectory also returns an existing
    ''' folder, so repeated runs reuse it.
    ''' </summary>
    Private Sub DumpInvoices(invoices As IReadOnlyCollection(Of DownloadInvoiceResponse))
        Dim invoicesDirectory = Directory.CreateDirectory("Invoices")
        LogSafe("Zapisywanie faktur na dysku")
        For Each invoiceData As DownloadInvoiceResponse In invoices
            Dim fileName = String.Format("{0}.xml", invoiceData.Header.KsefReferenceNumber)
            Dim filePath As String = Path.Combine(invoicesDirectory.FullName, fileName)
            ' Files that already exist are left untouched, so downloading an overlapping period
            ' again does not overwrite invoices saved earlier.
            If Not File.Exists(filePath) Then
                File.WriteAllText(filePath, invoiceData.Xml, Encoding.UTF8)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Parses each invoice's XML into the Faktura model and inserts one Invoices row plus one
    ''' invoice_rows row per line item. The line items come from FaWiersz, or from the order lines
    ''' when FaWiersz is empty.
    ''' </summary>
    Private Sub SaveInvoices(invoices As IReadOnlyCollection(Of DownloadInvoiceResponse))
        LogSafe("Zapisywanie faktur w bazie")

        For Each invoiceData As DownloadInvoiceResponse In invoices

            Dim parseResult As InvoiceParsingResult(Of Faktura) = XmlParser.Parse(Of Faktura)(invoiceData.Xml)
            ' An invoice whose XML fails to parse is reported in a message box and skipped, and
            ' the remaining invoices are still processed.
            If (parseResult.IsSuccess = False) Then
                MessageBox.Show(parseResult.ErrorMessage, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Continue For
            End If
            ' Assigning the local date to a String formats it in the current culture. Year, Month
            ' and Day below parse that text back.
            Dim invoice_date As String = parseResult.Value.Naglowek.DataWytworzeniaFa.ToLocalTime()
            ' The date part is rebuilt as yyyy-MM-dd. Mid then takes 9 characters starting at
            ' position 11 of the culture-formatted text. For a dd.MM.yyyy HH:mm:ss layout this is
            ' a space followed by HH:mm:ss.
            Dim invDate = Year(invoice_date) & "-" & Format(Month(invoice_date), "00") & "-" & Format(DateAndTime.Day(invoice_date), "00") & Mid(invoice_date, 11, 9)
            Dim invDateSale As String
            ' The P_6 date is stored only when its Specified flag is set; otherwise
            ' inv_date_delivery gets an empty string.
            If parseResult.Value.Fa.P_6Specified() = True Then
                invDateSale = Year(parseResult.Value.Fa.P_6) & "-" & Format(Month(parseResult.Value.Fa.P_6), "00") & "-" & Format(DateAndTime.Day(parseResult.Value.Fa.P_6), "00")
            Else
                invDateSale = ""
            End If
            Dim terminZaplaty As String = ""
            ' Only the first payment term is kept, because Exit For leaves the loop after one
            ' assignment.
            If parseResult.Value.Fa.Platnosc?.TerminPlatnosci IsNot Nothing Then
                For Each myTermin As FakturaFaPlatnoscTerminPlatnosci In parseResult.Value.Fa.Platnosc.TerminPlatnosci
                    terminZaplaty = Year(myTermin.Termin) & "-" & Format(Month(myTermin.Termin), "00") & "-" & Format(DateAndTime.Day(myTermin.Termin), "00")
                    Exit For
                Next
            End If
            Dim numerRachunku As String = "brak numeru"
            ' Several accounts store the marker text wiele numerów and exactly one stores its
            ' NrRB. A missing or empty list leaves brak numeru, because the loop body never runs.
            If parseResult.Value.Fa.Platnosc?.RachunekBankowy IsNot Nothing AndAlso parseResult.Value.Fa.Platnosc.RachunekBankowy.Count > 1 Then
                numerRachunku = "wiele numerów"
            ElseIf parseResult.Value.Fa.Platnosc?.RachunekBankowy IsNot Nothing Then
                For Each myRachunekBankowy As TRachunekBankowy In parseResult.Value.Fa.Platnosc.RachunekBankowy
                    numerRachunku = myRachunekBankowy.NrRB
                Next
            End If
            Dim dataZaplaty As String = ""
            Dim czyWplacono As Integer = 0
            ' The date text built on the next line is always replaced. A non-default date stores
            ' zapłacono with the paid flag 1. A date equal to the DateTime default 0001-01-01
            ' 00:00:00 counts as unpaid and stores an empty string with flag 0.
            If parseResult.Value.Fa.Platnosc?.DataZaplaty IsNot Nothing Then
                dataZaplaty = Year(parseResult.Value.Fa.Platnosc.DataZaplaty) & "-" & Format(Month(parseResult.Value.Fa.Platnosc.DataZaplaty), "00") & "-" & Format(DateAndTime.Day(parseResult.Value.Fa.Platnosc.DataZaplaty), "00")
                If parseResult.Value.Fa.Platnosc.DataZaplaty.ToString("yyyy-MM-dd HH:mm:ss") <> "0001-01-01 00:00:00" Then
                    dataZaplaty = "zapłacono"
                    czyWplacono = 1
                Else
                    dataZaplaty = ""
                    czyWplacono = 0
                End If
            End If


            ' firm_id is fixed at 1, and the download time comes from SQLite's datetime('now'),
            ' which is UTC. The description starts empty, and the accounting and NKUP flags start
            ' at 0.
            Dim invSql As String = "insert into Invoices (inv_nr, inv_ksef_id, firm_id, inv_type, inv_XML, 
                inv_date_download, inv_NIP_wystawcy, inv_date_issue, inv_kontrahent_name,
                inv_netto, inv_vat, inv_brutto,  inv_kod_waluty, inv_account_nr, inv_due_date, inv_payment_info, inv_date_delivery, inv_description,
                inv_paid, inv_sent_to_accounting, inv_NKUP)
                values
                (@inv_nr, @inv_ksef_id, 1, @inv_type, @inv_XML, datetime('now'), @inv_NIP_wystawcy, @inv_date_issue, @inv_kontrahent_name,
                @inv_netto, @inv_vat, @inv_brutto, @inv_kod_waluty, @inv_account_nr, @inv_due_date, @inv_payment_info, @inv_date_delivery, '',
                @inv_paid, 0, 0)"

            ' The header insert runs before any row insert and each insert opens its own
            ' connection with no shared transaction. A duplicate header therefore jumps to the
            ' constraint handler before any row is written. A failure partway through the rows
            ' leaves the header and the rows inserted so far.
            Try
                Using sqlconn As New SQLiteConnection(DBConnection)
                    Dim sqlcomm As New SQLiteCommand(invSql, sqlconn)
                    sqlcomm.Parameters.AddWithValue("@inv_nr", If(invoiceData.Header.InvoiceReferenceNumber, ""))
                    sqlcomm.Parameters.AddWithValue("@inv_ksef_id", If(invoiceData.Header.KsefReferenceNumber, ""))
                    ' The invoice group enum is stored as the text of its integer value.
                    sqlcomm.Parameters.AddWithValue("@inv_type", CStr(CInt(invoiceData.Header.InvoiceGroup)))
                    sqlcomm.Parameters.AddWithValue("@inv_XML", If(invoiceData.Xml, ""))
                    ' Both the NIP and the name stored here are read from Podmiot1.
                    sqlcomm.Parameters.AddWithValue("@inv_NIP_wystawcy", parseResult.Value.Podmiot1.DaneIdentyfikacyjne.NIP.ToString)
                    sqlcomm.Parameters.AddWithValue("@inv_date_issue", invDate)
                    sqlcomm.Parameters.AddWithValue("@inv_kontrahent_name", parseResult.Value.Podmiot1.DaneIdentyfikacyjne.Nazwa.ToString)
                    ' The net, VAT and gross amounts come from the download header, not from the
                    ' parsed XML, and Nothing becomes an empty string.
                    sqlcomm.Parameters.AddWithValue("@inv_netto", If(invoiceData.Header.net, ""))
                    sqlcomm.Parameters.AddWithValue("@inv_vat", If(invoiceData.Header.vat, ""))
                    sqlcomm.Parameters.AddWithValue("@inv_brutto", If(invoiceData.Header.gross, ""))
                    sqlcomm.Parameters.AddWithValue("@inv_kod_waluty", parseResult.Value.Fa.KodWaluty.ToString)
                    sqlcomm.Parameters.AddWithValue("@inv_account_nr", If(numerRachunku, ""))
                    sqlcomm.Parameters.AddWithValue("@inv_due_date", If(terminZaplaty, ""))
                    sqlcomm.Parameters.AddWithValue("@inv_payment_info", If(dataZaplaty, ""))
                    sqlcomm.Parameters.AddWithValue("@inv_date_delivery", invDateSale)
                    sqlcomm.Parameters.AddWithValue("@inv_paid", czyWplacono)
                    sqlconn.Open()
                    sqlcomm.ExecuteNonQuery()
                    sqlconn.Close()
                End Using

                ' These locals are declared once per invoice. Those with initializers start at 0
                ' or an empty string for each invoice, and the order-line branch never assigns
                ' price gross, discount, gross total, exchange rate or delivery date, so those
                ' columns keep those starting values.
                Dim myNrWiersza As String
                Dim myTowarNazwa As String
                Dim myJM As String
                Dim myIlosc As Double = 0
                Dim myCenaNetto As Double = 0
                Dim myCenaBrutto As Double = 0
                Dim myKwotaOpustow As Double = 0
                Dim mySumaNetto As Double = 0
                Dim mySumaBrutto As Double = 0
                Dim mySumaVat As Double = 0
                Dim myStawkaVat As String
                Dim myVat15 As String
                Dim myKursWaluty As String = "", myDataDostawy As String = "", myGTIN As String, myPKWiU As String,
                    myCN As String, myPKOB As String, myKwotaAkcyzy As Double = 0, myGTU As String = "", myProcedura As String = ""

                ' Order lines are used only when FaWiersz has no items, so an invoice never stores
                ' both kinds of rows.
                If parseResult.Value.Fa.FaWiersz.Count > 0 Then
                    For Each invRow As FakturaFaFaWiersz In parseResult.Value.Fa.FaWiersz
                        myNrWiersza = invRow.NrWierszaFa
                        myTowarNazwa = invRow.P_7
                        myJM = invRow.P_8A
                        ' An optional amount whose Specified flag is false is stored as 0, so an
                        ' absent value and a real zero look the same in the table.
                        myIlosc = If(invRow.P_8BSpecified, Convert.ToDouble(invRow.P_8B), 0)
                        myCenaNetto = If(invRow.P_9ASpecified, Convert.ToDouble(invRow.P_9A), 0)
                        myCenaBrutto = If(invRow.P_9BSpecified, Convert.ToDouble(invRow.P_9B), 0)
                        myKwotaOpustow = If(invRow.P_10Specified, Convert.ToDouble(invRow.P_10), 0)
                        mySumaNetto = If(invRow.P_11Specified, Convert.ToDouble(invRow.P_11), 0)
                        mySumaBrutto = If(invRow.P_11ASpecified, Convert.ToDouble(invRow.P_11A), 0)
                        mySumaVat = If(invRow.P_11VatSpecified, Convert.ToDouble(invRow.P_11Vat), 0)
                        ' GetDescription receives the Specified flag and a converter. For the VAT
                        ' rate the converter returns the enum's integer as text, and for the
                        ' Zal_15 marker it returns the fixed word Tak.
                        myStawkaVat = InvoiceEnumsExtension.GetDescription(invRow.P_12, invRow.P_12Specified, Function(p) CStr(CInt(p)))
                        myVat15 = InvoiceEnumsExtension.GetDescription(invRow.P_12_Zal_15, invRow.P_12_Zal_15Specified, Function(p) "Tak")
                        myKursWaluty = If(invRow.KursWalutySpecified, invRow.KursWaluty, "")
                        ' The row delivery date is formatted as yyyy-MM-dd, the same layout as the
                        ' header dates.
                        myDataDostawy = If(invRow.P_6ASpecified, invRow.P_6A.ToString("yyyy-MM-dd"), "")
                        myGTIN = invRow.GTIN
                        myPKWiU = invRow.PKWiU
                        myCN = invRow.CN
                        myPKOB = invRow.PKOB
                        myKwotaAkcyzy = If(invRow.KwotaAkcyzySpecified, Convert.ToDouble(invRow.KwotaAkcyzy), 0)
                        myGTU = If(invRow.GTUSpecified, invRow.GTU, "")
                        myProcedura = If(invRow.ProceduraSpecified, invRow.Procedura, "")

                        ' Placeholders @p0 to @p21 are filled by index from invRowValues, so the
                        ' 22 array entries must stay in exactly the order of the column list.
                        ' inv_row_NKUP is always stored as '0'.
                        Dim invRowSql As String = "Insert into invoice_rows 
                (inv_KSEF_id, inv_row_lp, inv_row_nazwa, inv_row_miara, 
                inv_row_ilosc, inv_row_cenaJed, inv_row_cenaBrutto,
                inv_row_KwotaOpustow, inv_row_WartoscTowarow, inv_row_WartoscTowarowBrutto, inv_row_kwotaPodatku, 
                inv_row_StawkaPodatku, inv_row_zal15, inv_row_KursWaluty, inv_row_DataDostawy, inv_row_gtin, 
                inv_row_pkwiu, inv_row_cn, inv_row_pkob, inv_row_KwotaAkcyzy, inv_row_GTU, 
                inv_row_procedura, inv_row_NKUP) values
                (@p0, @p1, @p2, @p3,
                @p4, @p5, @p6,
                @p7, @p8, @p9, @p10,
                @p11, @p12, @p13, @p14, @p15,
                @p16, @p17, @p18, @p19, @p20,
                @p21, '0')"
                        Dim invRowValues As Object() = {invoiceData.Header.KsefReferenceNumber, myNrWiersza, myTowarNazwa, myJM,
                            myIlosc, myCenaNetto, myCenaBrutto,
                            myKwotaOpustow, mySumaNetto, mySumaBrutto, mySumaVat,
                            myStawkaVat, myVat15, myKursWaluty, myDataDostawy, myGTIN,
                            myPKWiU, myCN, myPKOB, myKwotaAkcyzy, myGTU,
                            myProcedura}

                        Using sqlConn2 As New SQLiteConnection(DBConnection)
                            Dim sqlCommand2 As New SQLiteCommand(invRowSql, sqlConn2)
                            For i = 0 To invRowValues.Length - 1
                                ' Parameter names are built from the array index. A Nothing entry
                                ' such as a missing GTIN is stored as an empty string instead of
                                ' NULL.
                                sqlCommand2.Parameters.AddWithValue("@p" & i, If(invRowValues(i), ""))
                            Next
                            sqlConn2.Open()
                            sqlCommand2.ExecuteNonQuery()
                            sqlConn2.Close()
                        End Using
                    Next
                ElseIf parseResult.Value.Fa.Zamowienie IsNot Nothing Then
                    If parseResult.Value.Fa.Zamowienie.ZamowienieWiersz.Count > 0 Then
                        For Each invRow As FakturaFaZamowienieZamowienieWiersz In parseResult.Value.Fa.Zamowienie.ZamowienieWiersz
                            myNrWiersza = invRow.NrWierszaZam
                            myTowarNazwa = invRow.P_7Z
                            myJM = invRow.P_8AZ
                            myIlosc = If(invRow.P_8BZSpecified, Convert.ToDouble(invRow.P_8BZ), 0)
                            myCenaNetto = If(invRow.P_9AZSpecified, Convert.ToDouble(invRow.P_9AZ), 0)
                            mySumaNetto = If(invRow.P_11NettoZSpecified, Convert.ToDouble(invRow.P_11NettoZ), 0)
                            mySumaVat = If(invRow.P_11VatZSpecified, Convert.ToDouble(invRow.P_11VatZ), 0)
                            myStawkaVat = InvoiceEnumsExtension.GetDescription(invRow.P_12Z, invRow.P_12ZSpecified, Function(p) CStr(CInt(p)))
                            myVat15 = InvoiceEnumsExtension.GetDescription(invRow.P_12Z_Zal_15, invRow.P_12Z_Zal_15Specified, Function(p) "Tak")
                            myGTIN = invRow.GTINZ
                            myPKWiU = invRow.PKWiUZ
                            myCN = invRow.CNZ
                            myPKOB = invRow.PKOBZ
                            myKwotaAkcyzy = If(invRow.KwotaAkcyzyZSpecified, Convert.ToDouble(invRow.KwotaAkcyzyZ), 0)
                            myGTU = If(invRow.GTUZSpecified, invRow.GTUZ, "")
                            myProcedura = If(invRow.ProceduraZSpecified, invRow.ProceduraZ, "")

                            ' Same statement and placeholder order as the FaWiersz branch, so both
                            ' branches fill invoice_rows identically.
                            Dim invRowSql As String = "Insert into invoice_rows 
                (inv_KSEF_id, inv_row_lp, inv_row_nazwa, inv_row_miara, 
                inv_row_ilosc, inv_row_cenaJed, inv_row_cenaBrutto,
                inv_row_KwotaOpustow, inv_row_WartoscTowarow, inv_row_WartoscTowarowBrutto, inv_row_kwotaPodatku, 
                inv_row_StawkaPodatku, inv_row_zal15, inv_row_KursWaluty, inv_row_DataDostawy, inv_row_gtin, 
                inv_row_pkwiu, inv_row_cn, inv_row_pkob, inv_row_KwotaAkcyzy, inv_row_GTU, 
                inv_row_procedura, inv_row_NKUP) values
                (@p0, @p1, @p2, @p3,
                @p4, @p5, @p6,
                @p7, @p8, @p9, @p10,
                @p11, @p12, @p13, @p14, @p15,
                @p16, @p17, @p18, @p19, @p20,
                @p21, '0')"
                            Dim invRowValues As Object() = {invoiceData.Header.KsefReferenceNumber, myNrWiersza, myTowarNazwa, myJM,
                                myIlosc, myCenaNetto, myCenaBrutto,
                                myKwotaOpustow, mySumaNetto, mySumaBrutto, mySumaVat,
                                myStawkaVat, myVat15, myKursWaluty, myDataDostawy, myGTIN,
                                myPKWiU, myCN, myPKOB, myKwotaAkcyzy, myGTU,
                                myProcedura}

                            Using sqlConn2 As New SQLiteConnection(DBConnection)
                                Dim sqlCommand2 As New SQLiteCommand(invRowSql, sqlConn2)
                                ' As above, each Nothing value becomes an empty string before
                                ' binding.
                                For i = 0 To invRowValues.Length - 1
                                    sqlCommand2.Parameters.AddWithValue("@p" & i, If(invRowValues(i), ""))
                                Next
                                sqlConn2.Open()
                                sqlCommand2.ExecuteNonQuery()
                                sqlConn2.Close()
                            End Using
                        Next
                    End If

                End If
            Catch ex As SQLiteException When ex.ResultCode = SQLiteErrorCode.Constraint
                ' inv_KSeF_id is unique: an invoice downloaded before is already stored with its rows.
            Catch ex As Exception
                ' Any other failure is only logged, and the loop continues with the next invoice.
                LogSafe($"Wystąpił błąd podczas zapisywania faktury {invoiceData.Header.InvoiceReferenceNumber} ({invoiceData.Header.KsefReferenceNumber}): {ex.Message}")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Appends a timestamped line to the log box. Invoke marshals the append onto the control's
    ''' thread, which is needed because the download chain calls this from task continuations.
    ''' Invoke waits until the text is appended.
    ''' </summary>
    Private Sub LogSafe(message As String)
        uxLogField.Invoke(New MethodInvoker(Sub() uxLogField.AppendText(String.Format("[{0:yyyy-MM-dd HH:mm:ss}] {1}{2}", System.DateTime.Now, message, Environment.NewLine))))
    End Sub

    ''' <summary>
    ''' Acts as a toggle. While a download is running _cts is set, so a second call only requests
    ''' cancellation. Otherwise it starts a new download.
    ''' </summary>
    Private Sub DownloadInvoices()
        If _cts IsNot Nothing Then
            _cts.Cancel()
        Else
            _cts = New CancellationTokenSource()
            ' The date pickers supply the day and the time pickers supply the time. With the Load
            ' defaults this gives the first day of the previous month at 00:00:00 through its last
            ' day at 23:59:59.
            Dim dateFrom = uxDateFromField.Value.Date + uxTimeFromField.Value.TimeOfDay
            Dim dateTo = uxDateToField.Value.Date + uxTimeToField.Value.TimeOfDay

            ' Invoices are selected by invoicing date within the combined range.
            Dim invoicesRequest As DownloadInvoicesRequest = New DownloadInvoicesRequest(dateFrom, dateTo, InvoiceDateTypes.InvoicingDate)
            Dim downloader = GetServices().GetRequiredService(Of IKsefInvoicesDownloader)()

            ' Each Tap step runs only while the result is a success. The order is: log the start,
            ' download through BindTry (which turns exceptions into a failure), log the count,
            ' write files, then save to the database. TapError logs a failure, and ContinueWith
            ' runs whatever the outcome. The method returns at once without waiting for the chain.
            Result.Success().Tap(Sub() LogSafe($"Rozpoczynam pobieranie faktur za okres od {dateFrom:yyyy-MM-dd HH:mm:ss} do {dateTo: yyyy-MM-dd HH:mm:ss}")) _
                     .BindTry(Function() As Task(Of Result(Of IReadOnlyCollection(Of DownloadInvoiceResponse)))
                                  ' KSeF settings are rebuilt on every download from the current
                                  ' field values, so edits made after Load take effect.
                                  Dim ksefSettings = New KsefOptions() With {
                                                                                .BaseApiUrl = GetURI(uxEnvironmentField.Text),
                                                                                .AuthIdentifierType = uxIdentifierTypeField.Text,
                                                                                .AuthIdentifierValue = uxIdentifierField.Text,
                                                                                .AuthToken = uxKsefTokenField.Text,
                                                                                .PublicCertificateFilePath = GetCertificatePath(uxEnvironmentField.Text)
                                                                            }

                                  ' Passing the token lets a later call to DownloadInvoices stop
                                  ' this download through _cts.Cancel.
                                  Return downloader.DownloadInvoices(invoicesRequest, ksefSettings, _cts.Token)
                              End Function) _
                    .Tap(Sub(i) LogSafe($"Znaleziono: {i.Count} faktur w zakresie dat od: {dateFrom: yyyy-MM-dd HH: mm :ss} do {dateTo: yyyy-MM-dd}")) _
                    .Tap(AddressOf DumpInvoices) _
                    .Tap(AddressOf SaveInvoices) _
                    .TapError(Sub(err) LogSafe($"Wystąpił błąd podczas pobierania faktur: {err}")) _
                    .ContinueWith(Function(r)
                                      ' BindTry turns a cancelled download into a failure, so the token is asked too.
                                      If r.IsCanceled OrElse _cts.IsCancellationRequested Then
                                          ' Checked before _cts is cleared on the next line,
                                          ' because the check reads _cts.
                                          LogSafe("Pobieranie anulowane")
                                      End If
                                      ' Clearing _cts returns DownloadInvoices to its start mode,
                                      ' so the next click begins a new download instead of
                                      ' cancelling.
                                      _cts = Nothing
                                      LogSafe("Koniec.")
                                      Return Task.CompletedTask
                                  End Function).ConfigureAwait(False)
        End If
    End Sub

    ''' <summary>
    ''' Downloads start only when Form1.abonament is True. The log is cleared before each start or
    ''' cancel request.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        If Form1.abonament = True Then
            uxLogField.Clear()
            DownloadInvoices()
        Else
            MsgBox("Brak aktywnego abonamentu. Nie można pobierać faktur.")
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds the service provider on first use and reuses it afterwards. It also switches the
    ''' current directory to the assembly directory, so the relative certificate paths and the
    ''' Invoices folder resolve there. The downloader's logger is registered to write into
    ''' uxLogField.
    ''' </summary>
    Private Function GetServices() As IServiceProvider
        If _services Is Nothing Then
            Directory.SetCurrentDirectory(DirectoryHelpers.GetExecutingAssemblyDirectory())

            _services = New ServiceCollection() _
                .AddSingleton(Of ILogger(Of IKsefInvoicesDownloader))(New TextBoxLogger(uxLogField)) _
                .AddKsefInvoicesServices() _
                .AddPresentation() _
                .BuildServiceProvider()
        End If
        Return _services
    End Function
End Class
