Imports System.IO
Imports System.Xml.Linq
Imports Newtonsoft.Json.Linq
Imports PelveZa

''' <summary>"Przekaż do księgowości": the JPK_V7M (2) of the ticked invoices, then the JSON export of the period.</summary>
Public Class AccountantTests
    ''' <summary>
    ''' Every element of the saved JPK file is looked up in this namespace, so a file written in
    ''' another namespace would make Element return Nothing and each value lookup below fail.
    ''' </summary>
    Private Shared ReadOnly Jpk As XNamespace = "http://crd.gov.pl/wzor/2021/12/27/11148/"

    ''' <summary>Lists November with the firm's NIP configured and ticks the rows of these numbers.</summary>
    Private Shared Function Prepare(ParamArray ticked As String()) As KSEF_wizualizacja
        ' With withForeign, SeedInvoices adds the sale A/2026/11/7 between two other firms, so
        ' November holds four invoices.
        Dim form = MainForm()
        SeedInvoices(form, withForeign:=True)
        ' The firm's NIP is set before listing because the JPK's Podmiot1 and the seller check in
        ' the log both carry it.
        Run(Sub() form.Konfiguracja1.txtNIP.Text = "6260181591")
        Dim view = BrowseNovember(form)
        Run(Sub()
                For Each row As DataGridViewRow In view.dgvListaFaktur.Rows
                    ' Column 0 holds the tick, 1 or 0, and column 3 holds the invoice number. Rows
                    ' whose number is not passed are unticked explicitly, so ticks left by an
                    ' earlier test on the shared main form do not carry over.
                    row.Cells(0).Value = If(ticked.Contains(row.Cells(3).Value.ToString()), 1, 0)
                Next
            End Sub)
        Return view
    End Function

    ''' <summary>Runs the button's work as it runs with a subscription.</summary>
    Private Shared Sub SendToAccounting(view As KSEF_wizualizacja)
        ' This is posted instead of run because the work opens save dialogs and message boxes. The
        ' test answers them afterwards, in the order they appear.
        Post(Sub() CallPrivate(view, "SendToAccounting"))
    End Sub

    <Fact>
    Public Sub Without_a_subscription_the_button_refuses()
        Dim form = MainForm()
        ' Here the click goes through the button, so the subscription check runs, unlike
        ' SendToAccounting, which calls the private method directly.
        Run(Sub() form.btnPrzegladaj.PerformClick())
        Post(Sub() form.KseF_wizualizacja1.Guna2Button3.PerformClick())
        Assert.Equal("Brak aktywnego abonamentu. Nie można wysłać dokumentów do Księgowości.", AnswerMessageBox())
    End Sub

    <Fact>
    Public Sub A_ticked_sale_and_purchase_make_the_JPK_and_the_period_the_JSON_file()
        Dim view = Prepare("FV/2026/11/001", "123/11/2026")
        Dim jpkFile = Path.Combine(DataFolder, "jpk-" & Guid.NewGuid().ToString("N") & ".xml")
        Dim jsonFile = Path.Combine(DataFolder, "faktury-" & Guid.NewGuid().ToString("N") & ".json")

        ' The JPK dialog comes first and the JSON dialog second. Only the JSON file is waited for,
        ' because it is the last one written.
        SendToAccounting(view)
        AnswerSaveDialog("Wybierz miejsce zapisu JPK_VAT", jpkFile)
        AnswerSaveDialog("Wybierz ścieżkę eksportu pliku z danymi", jsonFile)
        Assert.True(WaitFor(Function() File.Exists(jsonFile), 10))

        Dim root = XDocument.Load(jpkFile).Root
        Dim value = Function(parent As XElement, name As String) parent.Element(Jpk + name).Value
        Dim naglowek = root.Element(Jpk + "Naglowek")
        Assert.Equal({"2026", "11"}, {value(naglowek, "Rok"), value(naglowek, "Miesiac")})
        Dim podmiot = root.Element(Jpk + "Podmiot1").Element(Jpk + "OsobaNiefizyczna")
        Assert.Equal({"6260181591", "Przykładowa Firma Sp. z o.o.", "biuro@przykladowa-firma.example"},
                     {"NIP", "PelnaNazwa", "Email"}.Select(Function(n) value(podmiot, n)))
        Dim ewidencja = root.Element(Jpk + "Ewidencja")
        ' Only the ticked sale makes a sale row. FV/2026/11/001 (1700.00 net, 361.00 VAT) is split
        ' by rate: 200.00 at 8% gives 16.00 in K_17/K_18, and 1500.00 at 23% gives 345.00 in
        ' K_19/K_20.
        Dim sale = ewidencja.Elements(Jpk + "SprzedazWiersz").Single()
        Assert.Equal({"1", "1830166138", "FV/2026/11/001", "200.00", "16.00", "1500.00", "345.00"},
                     {"LpSprzedazy", "NrKontrahenta", "DowodSprzedazy", "K_17", "K_18", "K_19", "K_20"}.Select(Function(n) value(sale, n)))
        Dim purchase = ewidencja.Elements(Jpk + "ZakupWiersz").Single()
        Assert.Equal({"1", "1830166138", "123/11/2026", "1033.80", "211.52"},
                     {"LpZakupu", "NrDostawcy", "DowodZakupu", "K_42", "K_43"}.Select(Function(n) value(purchase, n)))
        ' Each control total holds the row count and the VAT sum: 16.00 + 345.00 = 361.00 for
        ' sales, and 211.52 for the single purchase.
        Assert.Equal({"1", "361.00"}, ewidencja.Element(Jpk + "SprzedazCtrl").Elements().Select(Function(e) e.Value))
        Assert.Equal({"1", "211.52"}, ewidencja.Element(Jpk + "ZakupCtrl").Elements().Select(Function(e) e.Value))
        Dim pozycje = root.Element(Jpk + "Deklaracja").Element(Jpk + "PozycjeSzczegolowe")
        ' The declaration carries whole złoty. P_37 is 200 + 1500, P_42 and P_43 are 1033.80 and
        ' 211.52 rounded to 1034 and 212, and P_51 is 361 − 212 = 149.
        Assert.Equal({"200", "16", "1500", "345", "1700", "361", "1034", "212", "212", "149"},
                     {"P_17", "P_18", "P_19", "P_20", "P_37", "P_38", "P_42", "P_43", "P_48", "P_51"}.Select(Function(n) value(pozycje, n)))

        Dim exported = JArray.Parse(File.ReadAllText(jsonFile))
        ' The JSON export holds every invoice of the period, ticked or not. Both lists are sorted,
        ' so the order within the file is not checked.
        Assert.Equal({"FV/2026/11/001", "FV/2026/11/002", "123/11/2026", "A/2026/11/7"}.OrderBy(Function(n) n),
                     exported.Select(Function(i) i("inv_nr").ToString()).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub An_invoice_of_other_firms_is_logged_under_the_grid()
        ' The only ticked row is the sale in which the configured NIP is not the seller.
        Dim view = Prepare("A/2026/11/7")

        SendToAccounting(view)
        ' Both dialogs still open after the refusal and are cancelled; only the line logged under
        ' the grid is checked.
        AnswerSaveDialog("Wybierz miejsce zapisu JPK_VAT", Nothing)
        AnswerSaveDialog("Wybierz ścieżkę eksportu pliku z danymi", Nothing)

        Assert.Contains("W fakturze sprzedaży numer A/2026/11/7 wskazany podmiot o identyfikatorze 6260181591 nie jest ""sprzedawcą""",
                        Run(Function() view.uxMessageLogField.Text))
    End Sub

    <Fact>
    Public Sub With_nothing_ticked_only_the_JSON_export_runs_and_an_empty_period_has_nothing_to_export()
        Dim view = Prepare()
        Dim jsonFile = Path.Combine(DataFolder, "faktury-" & Guid.NewGuid().ToString("N") & ".json")

        SendToAccounting(view)
        ' With nothing ticked, the JPK step stops at this message, and the JSON export still
        ' follows with all four November invoices.
        Assert.Equal("Nie zaznaczono faktur do konwersji dla Księgowości", AnswerMessageBox())
        AnswerSaveDialog("Wybierz ścieżkę eksportu pliku z danymi", jsonFile)
        Assert.True(WaitFor(Function() File.Exists(jsonFile), 10))
        Assert.Equal(4, JArray.Parse(File.ReadAllText(jsonFile)).Count)

        ' January 2020 holds no invoices, so after the same first message the export ends with its
        ' own message and opens no save dialog.
        Run(Sub()
                view.uxDateFromField.Value = New Date(2020, 1, 1)
                view.uxDateToField.Value = New Date(2020, 1, 31)
                view.btnFiltruj.PerformClick()
            End Sub)
        SendToAccounting(view)
        Assert.Equal("Nie zaznaczono faktur do konwersji dla Księgowości", AnswerMessageBox())
        Assert.Equal("Brak danych do eksportu", AnswerMessageBox())
    End Sub
End Class
