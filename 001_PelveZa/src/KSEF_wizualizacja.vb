' Lists KSeF invoices held in a SQLite database in a grid, shows the selected one as HTML, and
' exports ticked invoices as a JPK_V7M XML file plus the period's invoice table as JSON.
' show_invoice_list builds the grid from a query filtered by the checked type boxes, the
' counterparty text and the date range. It then inserts unbound icon and checkbox columns, so
' later code reads cells by fixed positions that depend on that insertion order. Clicking a row
' fills the detail fields and the web view, and the paid and description actions write to the
' database keyed by the row's KSeF number. Sending to accounting runs RecreateJpkVat, PrepareJPK
' and SaveJPKV7 in that order, passing results through the _jpk and _jpkXml fields, and then runs
' ExportJson.
Imports System.Data.SQLite
Imports System.IO
Imports System.Text
Imports Ksef.Invoices.Parsers
Imports Ksef.Invoices.Transformers.JpkVat
Imports Ksef.Invoices.Transformers.JpkVat.Models
Imports Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2
Imports Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy
Imports Ksef.Invoices.XmlTransformers
Imports Ksef.Invoices.XmlTransformers.Exceptions
Imports PelveZa.DbMigrations.Lib

Public Class KSEF_wizualizacja
    ''' <summary>
    ''' Spliced verbatim into the SQL IN list of show_invoice_list, so it must already hold quoted,
    ''' comma-separated type codes; the default selects types 1 and 2.
    ''' </summary>
    Public FakturyFiltr As String = "'1', '2'"
    Private _isInitilized As Boolean
    ''' <summary>
    ''' Kept across clicks; SendToAccounting rebuilds it from the ticked rows before each
    ''' conversion.
    ''' </summary>
    Private _invoiceDataList As New List(Of KsefInvoiceData)
    ''' <summary>
    ''' Serialized JPK XML from PrepareJPK; Nothing means there is nothing to save, which
    ''' SendToAccounting checks before calling SaveJPKV7.
    ''' </summary>
    Private _jpkXml As String
    ''' <summary>
    ''' Converted JPK model from RecreateJpkVat; cleared before each conversion, so a failed
    ''' conversion leaves it Nothing.
    ''' </summary>
    Private _jpk As JPK


    Public Sub show_invoice_list()
        ' Removing all columns drops the unbound columns inserted by the previous call, so the
        ' positional inserts below start again from the bare query result.
        dgvListaFaktur.Columns.Clear()
        Dim query As String
        ' Column 8 in the order by is the issue date. The type codes come in through the spliced
        ' filter string, and the counterparty and date bounds come in as parameters. The
        ' counterparty text is wrapped in %, so it matches anywhere in the name, and an empty box
        ' matches any non-null name.
        query = "select firms.firm_id as id, firm_name, 
            inv_nr as 'nr faktury', inv_KSeF_id as 'nr KSeF', inv_NIP_wystawcy as 'NIP wystawcy',  inv_kontrahent_name as 'Nazwa sprzedawcy',
            inv_type , inv_date_issue as 'Data utworzenia', inv_date_download as 'Data pobrania',
            inv_netto as Netto, inv_vat as VAT, inv_brutto as Brutto,  
            inv_xml, inv_kod_waluty, inv_date_delivery, inv_due_date, inv_account_nr,inv_payment_info, inv_description, inv_paid, inv_sent_to_accounting from Invoices, firms
            where firms.firm_id = invoices.firm_id
            and inv_type in (" & FakturyFiltr & ")
            and inv_kontrahent_name like @kontrahentName
            and inv_date_issue between @dateFrom AND @dateTo
            order by 8"

        Dim sqlconn As New SQLiteConnection(Form1.ConnStringSQLite)
        Dim sqlcomm As New SQLiteCommand(query, sqlconn)
        sqlcomm.Parameters.AddWithValue("@kontrahentName", "%" & txtKontrahentName.Text & "%")
        sqlcomm.Parameters.AddWithValue("@dateFrom", Format(uxDateFromField.Value, "yyyy-MM-dd HH:mm:ss"))
        sqlcomm.Parameters.AddWithValue("@dateTo", Format(uxDateToField.Value, "yyyy-MM-dd HH:mm:ss"))
        Dim adapter As New SQLiteDataAdapter
        Dim invoicesTable As New DataTable

        adapter.SelectCommand = sqlcomm
        ' Fill opens and closes the connection itself, so no explicit Open is needed here.
        adapter.Fill(invoicesTable)
        dgvListaFaktur.DataSource = invoicesTable

        Dim typeIconColumn As New DataGridViewImageColumn()
        typeIconColumn.Name = "Rodzaj"
        ' Inserted at position 7 of the bound columns, before the issue date. The loop below reads
        ' the type from cell 6 and writes the icon to cell 7, before the checkbox column shifts
        ' everything right by one.
        dgvListaFaktur.Columns.Insert(7, typeIconColumn)

        For Each row In dgvListaFaktur.Rows
            ' Type 1 gets the outgoing icon and type 2 the incoming one; any other type leaves the
            ' cell empty.
            If row.cells(6).value = "1" Then
                row.Cells(7).Value = My.Resources.ResourceManager.GetObject("outgoing20b")
            ElseIf row.cells(6).value = "2" Then
                row.Cells(7).Value = My.Resources.ResourceManager.GetObject("incoming20b")
            End If
        Next

        Dim checkCol As New DataGridViewCheckBoxColumn
        checkCol.HeaderText = "zazn."
        checkCol.FalseValue = "0"
        checkCol.TrueValue = "1"
        ' Inserting at 0 shifts every index by one. From here the KSeF number is cell 4, the type
        ' is 7, the XML is 14, the description is 20 and the paid flag is 21, which are the
        ' positions the rest of the class uses.
        dgvListaFaktur.Columns.Insert(0, checkCol)
        dgvListaFaktur.Columns(0).Width = 30
        ' Of the bound columns, only invoice number, counterparty name, type icon, issue date and
        ' gross amount stay visible.
        dgvListaFaktur.Columns(1).Visible = False
        dgvListaFaktur.Columns(2).Visible = False
        dgvListaFaktur.Columns(3).Width = 100
        dgvListaFaktur.Columns(4).Visible = False
        dgvListaFaktur.Columns(5).Visible = False
        dgvListaFaktur.Columns(6).Width = 175
        dgvListaFaktur.Columns(7).Visible = False
        dgvListaFaktur.Columns(8).Width = 50
        dgvListaFaktur.Columns(9).Width = 120
        dgvListaFaktur.Columns(10).Visible = False
        dgvListaFaktur.Columns(11).Visible = False
        dgvListaFaktur.Columns(12).Visible = False
        dgvListaFaktur.Columns(13).Width = 60
        dgvListaFaktur.Columns(14).Visible = False
        dgvListaFaktur.Columns(15).Visible = False
        dgvListaFaktur.Columns(16).Visible = False
        dgvListaFaktur.Columns(17).Visible = False
        dgvListaFaktur.Columns(18).Visible = False
        dgvListaFaktur.Columns(19).Visible = False
        dgvListaFaktur.Columns(20).Visible = False
        dgvListaFaktur.Columns(21).Visible = False

        Dim paidIconColumn As New DataGridViewImageColumn()
        paidIconColumn.Name = "Zapł?"
        ' Placed right after the paid flag at 21, which pushes the sent-to-accounting flag to 23;
        ' the second icon column then goes to 24.
        dgvListaFaktur.Columns.Insert(22, paidIconColumn)
        dgvListaFaktur.Columns(22).Width = 40
        dgvListaFaktur.Columns(23).Visible = False
        Dim accountingIconColumn As New DataGridViewImageColumn()
        accountingIconColumn.Name = "Księg?"
        dgvListaFaktur.Columns.Insert(24, accountingIconColumn)
        dgvListaFaktur.Columns(24).Width = 40

        For Each row In dgvListaFaktur.Rows
            ' A flag of 0 shows the red icon and anything else the green one, for both paid (21)
            ' and sent to accounting (23).
            If row.cells(21).value = 0 Then
                row.Cells(22).Value = My.Resources.ResourceManager.GetObject("no20r")
            Else
                row.Cells(22).Value = My.Resources.ResourceManager.GetObject("yes20g")
            End If
            If row.cells(23).value = 0 Then
                row.Cells(24).Value = My.Resources.ResourceManager.GetObject("no20r")
            Else
                row.Cells(24).Value = My.Resources.ResourceManager.GetObject("yes20g")
            End If
        Next

        sqlcomm.Dispose()
        sqlconn.Close()

    End Sub

    Private Sub ShowError(message As String)
        MessageBox.Show(
            message,
            "Wystąpił błąd",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error
            )
    End Sub

    Public Sub change_filter()
        ' Collects the Tag of every checked type box on the form and joins the tags with commas
        ' into the IN list, as btnFiltruj_Click does.
        FakturyFiltr = ""
        Dim FakturyFiltrList As New List(Of String)
        For Each chk As Guna.UI2.WinForms.Guna2CustomCheckBox In Me.Controls.OfType(Of Guna.UI2.WinForms.Guna2CustomCheckBox)().Where(Function(c) c.Checked = True)
            FakturyFiltrList.Add(chk.Tag.ToString)
        Next
        If FakturyFiltrList.Count = 1 Then
            FakturyFiltr = FakturyFiltrList.Item(0)
        Else
            FakturyFiltr = String.Join(",", FakturyFiltrList)
        End If

        ' With no box checked the IN list would be empty and the SQL invalid; the placeholder
        ' keeps it valid and matches only rows whose type equals it.
        If FakturyFiltr = "" Then
            FakturyFiltr = "'_'"
        End If

        show_invoice_list()
    End Sub

    ''' <summary>
    ''' Ticking or unticking the sales box refilters at once.
    ''' </summary>
    Private Sub chkSprzedaz_Click(sender As Object, e As EventArgs) Handles chkSprzedaz.Click
        btnFiltruj_Click(Me, e)
    End Sub

    Private Sub KSEF_wizualizacja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts the range on the 1st of the previous month. Month 5 gives the 1st of month 4,
        ' while month 1 takes the rollover branch and gives the 1st of December of the year
        ' before.
        If Month(Now) <> 1 Then
            uxDateFromField.Value = New DateTime(Year(Now), Month(Now) - 1, 1)
        Else
            uxDateFromField.Value = New DateTime(Year(Now) - 1, 12, 1)
        End If
    End Sub

    Private Sub btnFiltruj_Click(sender As Object, e As EventArgs) Handles btnFiltruj.Click
        FakturyFiltr = ""
        Dim FakturyFiltrList As New List(Of String)
        For Each chk As Guna.UI2.WinForms.Guna2CustomCheckBox In Me.Controls.OfType(Of Guna.UI2.WinForms.Guna2CustomCheckBox)().Where(Function(c) c.Checked = True)
            FakturyFiltrList.Add(chk.Tag.ToString)
        Next
        If FakturyFiltrList.Count = 1 Then
            FakturyFiltr = FakturyFiltrList.Item(0)
        Else
            FakturyFiltr = String.Join(",", FakturyFiltrList)
        End If

        If FakturyFiltr = "" Then
            FakturyFiltr = "'_'"
        End If

        show_invoice_list()
    End Sub

    Public Sub paid_or_not()
        ' Labels the button with the action a click would take, the opposite of the current paid
        ' flag. It dereferences CurrentRow, so callers check it first.
        If dgvListaFaktur.CurrentRow.Cells(21).Value = 0 Then
            btnPaid.Text = "Oznacz: zapłacona"
        Else
            btnPaid.Text = "Oznacz: niezapłacona"
        End If
    End Sub

    Private Sub dgvListaFaktur_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaFaktur.CellClick
        ' A header click on an empty list has no current row.
        If dgvListaFaktur.CurrentRow Is Nothing Then Exit Sub
        paid_or_not()

        ' Runs asynchronously; this handler returns before the web view has rendered.
        ShowInvoiceInGrid()
    End Sub

    Private Sub btnZatwierdzOpis_Click(sender As Object, e As EventArgs) Handles btnZatwierdzOpis.Click
        Dim query As String
        query = "update invoices
            set inv_description = @description 
            where inv_ksef_id = @ksefId"

        If dgvListaFaktur.CurrentRow Is Nothing Then Exit Sub
        ' The grid cell is updated before ShowInvoiceInGrid runs, so the re-rendered invoice shows
        ' the new text without reloading the list.
        dgvListaFaktur.CurrentRow.Cells(20).Value = txtOpis.Text

        Using sqlconn As New SQLiteConnection(Form1.ConnStringSQLite)
            Dim sqlcomm As New SQLiteCommand(query, sqlconn)
            sqlcomm.Parameters.AddWithValue("@description", txtOpis.Text)
            ' The row is matched by the KSeF number of the current row, whose cell is set above.
            sqlcomm.Parameters.AddWithValue("@ksefId", dgvListaFaktur.CurrentRow.Cells(4).Value)
            sqlconn.Open()
            sqlcomm.ExecuteNonQuery()
            sqlconn.Close()
        End Using

        ShowInvoiceInGrid()

    End Sub

    Private Sub txtKontrahentName_TextChanged(sender As Object, e As EventArgs) Handles txtKontrahentName.TextChanged

    End Sub

    ''' <summary>
    ''' Ticking or unticking the purchase box refilters at once.
    ''' </summary>
    Private Sub chkZakup_Click(sender As Object, e As EventArgs) Handles chkZakup.Click
        btnFiltruj_Click(Me, e)
    End Sub

    Private Sub btnPaid_Click(sender As Object, e As EventArgs) Handles btnPaid.Click
        Dim paid As Integer
        If dgvListaFaktur.CurrentRow Is Nothing Then Exit Sub
        ' Toggles the flag: 0 becomes 1, and any other value becomes 0.
        If dgvListaFaktur.CurrentRow.Cells(21).Value = 0 Then
            paid = 1
        Else
            paid = 0
        End If

        Dim query As String
        ' paid is 0 or 1 here, so only one of those two digits is concatenated into the query.
        query = "update invoices
        set inv_paid = " & paid & "
        where inv_ksef_id = @ksefId"

        Using sqlconn As New SQLiteConnection(Form1.ConnStringSQLite)
            Dim sqlcomm As New SQLiteCommand(query, sqlconn)
            sqlcomm.Parameters.AddWithValue("@ksefId", dgvListaFaktur.CurrentRow.Cells(4).Value)
            sqlconn.Open()
            sqlcomm.ExecuteNonQuery()
            sqlconn.Close()
        End Using


        ' The grid copy is set by hand because the list is not requeried; the button label and the
        ' icons below are redrawn from it.
        dgvListaFaktur.CurrentRow.Cells(21).Value = paid

        paid_or_not()

        ' Redraws the paid icon of every row.
        For Each row In dgvListaFaktur.Rows
            If row.cells(21).value = 0 Then
                row.Cells(22).Value = My.Resources.ResourceManager.GetObject("no20r")
            Else
                row.Cells(22).Value = My.Resources.ResourceManager.GetObject("yes20g")
            End If
        Next

    End Sub

    Private Sub btnZaznacz_Click(sender As Object, e As EventArgs) Handles btnZaznacz.Click
        For Each row In dgvListaFaktur.Rows
            ' The checkbox column's TrueValue is "1"; SendToAccounting tests cell 0 against 1.
            row.cells(0).value = 1
        Next
    End Sub

    Private Sub btnOdznacz_Click(sender As Object, e As EventArgs) Handles btnOdznacz.Click
        For Each row In dgvListaFaktur.Rows
            row.cells(0).value = 0
        Next
    End Sub

    Private Sub Guna2Button3_Click(sender As Object, e As EventArgs) Handles Guna2Button3.Click
        ' Both exports need the subscription flag on the main form to be set.
        If Form1.abonament = True Then
            SendToAccounting()
        Else
            MsgBox("Brak aktywnego abonamentu. Nie można wysłać dokumentów do Księgowości.")
        End If
    End Sub

    ''' <summary>
    ''' What the button does with an active subscription: the JPK_V7M of the ticked rows, then the
    ''' JSON export of the period.
    ''' </summary>
    Private Sub SendToAccounting()
        ' Stays False unless at least one row is ticked, which decides between converting and
        ' showing a warning.
        Dim created As Boolean
        ' The list is a field kept between clicks. Earlier entries are removed so only rows
        ' ticked now are converted. Only the Sell and Buy types are removed.
        _invoiceDataList.RemoveAll(Function(i) i.InvoiceType = KsefInvoiceTypes.Sell)
        _invoiceDataList.RemoveAll(Function(i) i.InvoiceType = KsefInvoiceTypes.Buy)

        For Each row In dgvListaFaktur.Rows
            If row.cells(0).value = 1 Then
                ' Each ticked row contributes its type (cell 7) and its invoice XML (cell 14).
                _invoiceDataList.Add(New KsefInvoiceData(row.cells(7).value, row.cells(14).value))
                created = True
            End If
        Next

        If created = True Then
            RecreateJpkVat()
            ' A failed conversion or serialization has shown its error and leaves nothing to save.
            If _jpk IsNot Nothing Then PrepareJPK()
            If _jpkXml IsNot Nothing Then SaveJPKV7()
        Else
            MsgBox("Nie zaznaczono faktur do konwersji dla Księgowości")
        End If

        ' Runs whether or not any row was ticked or the JPK was saved.
        ExportJson()

    End Sub

    Private Sub RecreateJpkVat()
        ' The NIP comes from the configuration form, and the month and year come from the start
        ' date only. For a range starting on the 1st of month 4, the JPK covers month 4 whatever
        ' the end date is.
        Dim request As New XmlToJpkRequest(
                Form1.Konfiguracja1.txtNIP.Text,
                Month(uxDateFromField.Value),
                Year(uxDateFromField.Value),
                _invoiceDataList
            )

        Dim result As JpkVatResult(Of JPK) = XmlToJpk.Fa2ToJpkV7M2(request)
        ' Cleared after conversion but before the error check, so on error both fields stay
        ' Nothing.
        ClearJpkXml()

        If result.IsError Then
            MsgBox(result.ErrorMessage, MsgBoxStyle.Critical, "Błąd")
            Return
        End If

        _jpk = result.Value

        ' Messages are appended, not replaced, and the log box becomes visible only when there is
        ' at least one message; SaveJPKV7 hides it again.
        For Each logItem As String In result.MessageLog
            Me.uxMessageLogField.AppendText($"{logItem}{Environment.NewLine}")
            Me.uxMessageLogField.Visible = True
        Next

        UpdateTaxOfficeInJpk()
    End Sub

    Private Sub UpdateTaxOfficeInJpk()
        ' jeśli JPK zawiera miejscowość i podmiot nie znajduje się na nigdy nieaktualizowanej liście urzędów skarbowych https://www.finanse.mf.gov.pl/documents/36982/12297067/Lista+Us%C3%B3w%C2%A0Skarbowych+_+stan+na+dzie%C5%84+31_12_2019.csv/a15db3c6-f2f4-a34f-160d-de8bd081c791?t=1578386876959
        ' to należy uzupełnić Urząd skarbowy
        ' URZĄD SKARBOWY W SOCHACZEWIE

        Dim taxOfficeName As TKodUS
        ' The office code is set only when a model exists and the name parses into TKodUS. The
        ' parsed value serves only as the condition; the header gets the fixed number cast to
        ' TKodUS.
        If _jpk IsNot Nothing AndAlso [Enum].TryParse("URZĄD SKARBOWY W SOCHACZEWIE", taxOfficeName) Then
            _jpk.Naglowek.KodUrzedu = CType(1428, TKodUS)
        End If
    End Sub

    Private Sub ClearJpkXml()
        _jpkXml = Nothing
        _jpk = Nothing
    End Sub

    Private Sub PrepareJPK()

        ' On a serialization error _jpkXml stays Nothing, as RecreateJpkVat cleared it, so
        ' SaveJPKV7 is skipped.
        Dim result As JpkVatResult(Of String) = _jpk.SerializeToXml(True)

        If result.IsError Then
            MsgBox(result.ErrorMessage, MsgBoxStyle.Critical, "Błąd")
            Exit Sub
        End If

        _jpkXml = result.Value
    End Sub

    Private Sub SaveJPKV7()
        ' Utworzeni dialoga
        Dim saveFileDialog = New SaveFileDialog()

        saveFileDialog.Filter = "XML|*.xml"
        ' The suggested name joins the NIP and the start date turned into text with the current
        ' culture's default format.
        saveFileDialog.FileName = "JPK_V7M-" & Form1.Konfiguracja1.txtNIP.Text & "-" & uxDateFromField.Value & ".xml"
        saveFileDialog.Title = "Wybierz miejsce zapisu JPK_VAT"

        ' Zapisywanie
        If saveFileDialog.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrWhiteSpace(saveFileDialog.FileName) Then
            ' Encoding.UTF8 writes a byte order mark at the start of the file.
            File.WriteAllText(saveFileDialog.FileName, _jpkXml, Encoding.UTF8)
        End If
        ' The log box is hidden even when the dialog is cancelled.
        Me.uxMessageLogField.Visible = False
    End Sub

    Private Sub ExportJson()
        Try
            Using conn = ConnectToSqlite()
                ' Exports every invoice issued in the picked range, whatever the type filter,
                ' counterparty text or ticked rows. The dates are built into the condition as text
                ' in the same format the list query uses.
                Dim json As String = conn.TableToJson("invoices", "where inv_date_issue between  '" & Format(uxDateFromField.Value, "yyyy-MM-dd HH:mm:ss") & "' AND '" & Format(uxDateToField.Value, "yyyy-MM-dd HH:mm:ss") & "'")

                ' Output shorter than 10 characters counts as no data.
                If String.IsNullOrWhiteSpace(json) OrElse json.Length < 10 Then
                    ShowWarning("Brak danych do eksportu")
                    Exit Sub
                End If

                Dim targetFilePath As String = SelectOutputJsonFile()

                If String.IsNullOrWhiteSpace(targetFilePath) Then
                    ' Cancelling the dialog ends the export; Using still disposes the connection.
                    Exit Sub
                End If

                File.WriteAllText(targetFilePath, json, Encoding.UTF8)
            End Using
        Catch ex As Exception
            ' The full exception text, stack trace included, is shown to the user.
            ShowError(ex.ToString())
        End Try
    End Sub

    Private Sub ShowWarning(message As String)
        MessageBox.Show(
            message,
            "Błąd",
            MessageBoxButtons.OK,
            MessageBoxIcon.Warning
            )
    End Sub

    Private Sub ShowInfo(message As String)
        MessageBox.Show(
            message,
            "Informacja",
            MessageBoxButtons.OK,
            MessageBoxIcon.Information
            )
    End Sub

    Private Function SelectOutputJsonFile() As String
        Dim dialog As New SaveFileDialog With {
            .Title = "Wybierz ścieżkę eksportu pliku z danymi",
            .Filter = "Plik JSON |*.json",
            .FileName = "KSeF_Faktury.json"
        }

        If dialog.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrWhiteSpace(dialog.FileName) Then
            Return dialog.FileName
        End If

        ' Cancel or a blank name yields Nothing, which ExportJson treats as a stop.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns an already open connection; the caller owns it and must dispose it, as ExportJson
    ''' does with Using.
    ''' </summary>
    Private Function ConnectToSqlite() As IDbConnection
        Dim conn As New SQLiteConnection(Form1.ConnStringSQLite)
        conn.Open()
        Return conn
    End Function

    ''' <summary>
    ''' An Async Sub, so callers cannot await it and every exception has to be caught here. It
    ''' requires a current row.
    ''' </summary>
    Private Async Sub ShowInvoiceInGrid()
        Try
            Dim xml As String = dgvListaFaktur.CurrentRow.Cells(14).Value
            Dim ksefNumber = dgvListaFaktur.CurrentRow.Cells(4).Value
            ' The transform receives the XML, the KSeF number and the description. Invalid or
            ' unsupported XML raises the exceptions caught below before anything is shown.
            Dim html = XmlToHtmlTransformer.Transform(xml, ksefNumber, dgvListaFaktur.CurrentRow.Cells(20).Value)

            ' The web view's core must exist before NavigateToString. The detail fields are filled
            ' only after this await, so on failure they keep the previous invoice's values.
            Await wvInvoice.EnsureCoreWebView2Async(Nothing, Nothing)
            wvInvoice.NavigateToString(html)
            txtNrFaktury.Text = dgvListaFaktur.CurrentRow.Cells(3).Value
            txtNrKSeF.Text = dgvListaFaktur.CurrentRow.Cells(4).Value
            txtKontrahent.Text = dgvListaFaktur.CurrentRow.Cells(6).Value
            txtDataFaktury.Text = dgvListaFaktur.CurrentRow.Cells(9).Value
            txtDataDostawy.Text = dgvListaFaktur.CurrentRow.Cells(16).Value
            txtDataPobrania.Text = dgvListaFaktur.CurrentRow.Cells(10).Value
            txtDataPlatnosci.Text = dgvListaFaktur.CurrentRow.Cells(17).Value
            txtNrRachunku.Text = dgvListaFaktur.CurrentRow.Cells(18).Value
            ' Filled from the payment info column (19).
            txtCzyZaplacono.Text = dgvListaFaktur.CurrentRow.Cells(19).Value
            txtWaluta.Text = dgvListaFaktur.CurrentRow.Cells(15).Value
            txtOpis.Text = dgvListaFaktur.CurrentRow.Cells(20).Value
        Catch ex As InvalidInvoiceXmlException
            ShowError("Wskazany XML jest nieprawidłowy")
        Catch ex As InvoiceVersionNotSupportedException
            ShowError("Wersja XML faktury nie jest wspierana")
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

End Class
