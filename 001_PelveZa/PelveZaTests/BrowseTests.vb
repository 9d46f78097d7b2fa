Imports System.Reflection
Imports PelveZa

''' <summary>The browse screen: the list, the invoice view, the note, the paid flag, the ticks and the clipboard pop-up.</summary>
Public Class BrowseTests
    ''' <summary>
    ''' Imitates a mouse click on the number column of the given row. The current cell is set first,
    ''' as a real click would, and then the grid's protected OnCellClick is invoked through
    ''' reflection so the screen's CellClick handler runs.
    ''' </summary>
    Private Shared Sub ClickRow(view As KSEF_wizualizacja, row As Integer)
        view.dgvListaFaktur.CurrentCell = view.dgvListaFaktur.Rows(row).Cells(3)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(view.dgvListaFaktur, {New DataGridViewCellEventArgs(3, row)})
    End Sub

    <Fact>
    Public Sub List_shows_the_range_oldest_first_with_icons_and_filters_by_contractor_and_side()
        Dim form = MainForm()
        SeedInvoices(form)
        Dim view = BrowseNovember(form)

        ' Rows come oldest first: the sale FV/2026/11/001, then the purchase 123/11/2026, then the
        ' sale FV/2026/11/002.
        Assert.Equal({"FV/2026/11/001", "123/11/2026", "FV/2026/11/002"}, ListedNumbers(view))
        Run(Sub()
                For Each row As DataGridViewRow In view.dgvListaFaktur.Rows
                    ' Columns 8, 22 and 24 hold an image in every row; column 22 is the paid icon
                    ' that the paid-flag test watches.
                    Assert.IsType(Of Bitmap)(row.Cells(8).Value)
                    Assert.IsType(Of Bitmap)(row.Cells(22).Value)
                    Assert.IsType(Of Bitmap)(row.Cells(24).Value)
                Next
                ' Only the purchase's contractor matches "Kwadrat", so this name filter leaves one
                ' row.
                view.txtKontrahentName.Text = "Kwadrat"
                view.btnFiltruj.PerformClick()
            End Sub)
        Assert.Equal({"123/11/2026"}, ListedNumbers(view))

        Run(Sub()
                view.txtKontrahentName.Text = ""
                ' Clearing chkSprzedaz hides the sales, clearing chkZakup as well hides
                ' everything, and setting chkSprzedaz again shows the sales alone. Each click
                ' refilters the list without btnFiltruj, using the name filter that was just
                ' emptied.
                ClickOn(view.chkSprzedaz)
            End Sub)
        Assert.Equal({"123/11/2026"}, ListedNumbers(view))
        Run(Sub() ClickOn(view.chkZakup))
        Assert.Empty(ListedNumbers(view))
        Run(Sub() ClickOn(view.chkSprzedaz))
        Assert.Equal({"FV/2026/11/001", "FV/2026/11/002"}, ListedNumbers(view))
        ' chkZakup is set again so the shared main form leaves this test with both sides listed.
        Run(Sub() ClickOn(view.chkZakup))
    End Sub

    <Fact>
    Public Sub Clicking_a_row_shows_the_invoice_and_its_details()
        Dim form = MainForm()
        SeedInvoices(form)
        Dim view = BrowseNovember(form)

        Run(Sub()
                ClickRow(view, 0)
                ' The invoice view renders the invoice with its KSeF number, while the detail
                ' fields are filled from the stored row. The description stays empty until a note
                ' is saved.
                Assert.Contains("Faktura nr FV/2026/11/001", view.wvInvoice.Text)
                Assert.Contains(Sale1, view.wvInvoice.Text)
                Assert.Equal({"FV/2026/11/001", Sale1, "Przykładowa Firma Sp. z o.o.", "2026-11-04", "2026-11-19", "73105000861000009731234567", "PLN", ""},
                             {view.txtNrFaktury.Text, view.txtNrKSeF.Text, view.txtKontrahent.Text, view.txtDataDostawy.Text,
                              view.txtDataPlatnosci.Text, view.txtNrRachunku.Text, view.txtWaluta.Text, view.txtOpis.Text})
                ' The issue date carries a time after the date and a space, so only its start is
                ' compared.
                Assert.StartsWith("2026-11-05 ", view.txtDataFaktury.Text)
                Assert.NotEmpty(view.txtDataPobrania.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_row_with_broken_or_other_XML_shows_its_error()
        Dim form = MainForm()
        SeedInvoices(form)
        ' Sale1 is row 0 and Sale2 is row 2 of the list, so each click below meets one case: text
        ' that does not parse, and a Faktura whose header declares another schema version.
        Query("update Invoices set inv_XML = 'to nie jest XML' where inv_KSeF_id = @p0", Sale1)
        Query("update Invoices set inv_XML = @p1 where inv_KSeF_id = @p0", Sale2,
              "<Faktura xmlns=""http://crd.gov.pl/wzor/2021/11/29/11089/""><Naglowek><KodFormularza kodSystemowy=""FA (1)"" wersjaSchemy=""1-0E"">FA</KodFormularza></Naglowek></Faktura>")
        Dim view = BrowseNovember(form)

        ' Posted, because each click opens a modal message box that the next line answers.
        Post(Sub() ClickRow(view, 0))
        Assert.Equal("Wskazany XML jest nieprawidłowy", AnswerMessageBox())
        Post(Sub() ClickRow(view, 2))
        Assert.Equal("Wersja XML faktury nie jest wspierana", AnswerMessageBox())
    End Sub

    <Fact>
    Public Sub A_note_is_stored_and_shown()
        Dim form = MainForm()
        SeedInvoices(form)
        Dim view = BrowseNovember(form)

        Run(Sub()
                ' Row 1 is the purchase; saving the note shows it at once in the invoice view.
                ClickRow(view, 1)
                view.txtOpis.Text = "Zapłacić do piątku"
                view.btnZatwierdzOpis.PerformClick()
                Assert.Contains("Zapłacić do piątku", view.wvInvoice.Text)
                ' The arrow keys move the current row without a click: the note goes to that row.
                view.dgvListaFaktur.CurrentCell = view.dgvListaFaktur.Rows(2).Cells(3)
                view.txtOpis.Text = "Korekta"
                view.btnZatwierdzOpis.PerformClick()
            End Sub)
        ' The first note went to the clicked purchase and the second to Sale2, the row made
        ' current without a click. This shows the button follows CurrentCell rather than the last
        ' clicked row.
        Assert.Equal("Zapłacić do piątku", Query("select inv_description from Invoices where inv_KSeF_id = @p0", Purchase).Rows(0)(0))
        Assert.Equal("Korekta", Query("select inv_description from Invoices where inv_KSeF_id = @p0", Sale2).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub The_paid_button_flips_the_flag_its_label_and_the_icon()
        Dim form = MainForm()
        SeedInvoices(form)
        Dim view = BrowseNovember(form)

        ' Row 0 is Sale1, which is stored unpaid, so the button offers to mark it paid. Its icon
        ' is kept so it can be compared with the icon after the flip.
        Dim icon = Run(Function()
                           ClickRow(view, 0)
                           Assert.Equal("Oznacz: zapłacona", view.btnPaid.Text)
                           Return view.dgvListaFaktur.Rows(0).Cells(22).Value
                       End Function)
        Run(Sub()
                view.btnPaid.PerformClick()
                Assert.Equal("Oznacz: niezapłacona", view.btnPaid.Text)
                ' Column 21 holds the flag itself. After the flip, the label offers the opposite
                ' action and the icon object in column 22 is a different one.
                Assert.Equal(1, CInt(view.dgvListaFaktur.Rows(0).Cells(21).Value))
                Assert.NotSame(icon, view.dgvListaFaktur.Rows(0).Cells(22).Value)
            End Sub)
        ' SQLite returns the stored integer as Int64, hence 1L rather than 1.
        Assert.Equal(1L, Query("select inv_paid from Invoices where inv_KSeF_id = @p0", Sale1).Rows(0)(0))

        Run(Sub() view.btnPaid.PerformClick())
        ' A second press flips the flag back to 0 and restores the label.
        Assert.Equal(0L, Query("select inv_paid from Invoices where inv_KSeF_id = @p0", Sale1).Rows(0)(0))
        Run(Sub() Assert.Equal("Oznacz: zapłacona", view.btnPaid.Text))

        ' After the arrow keys, the flag of the current row (the paid purchase) is flipped.
        Run(Sub()
                view.dgvListaFaktur.CurrentCell = view.dgvListaFaktur.Rows(1).Cells(3)
                view.btnPaid.PerformClick()
            End Sub)
        ' Both flags end at 0: Sale1 through its second press, and the purchase through the press
        ' on its row.
        Assert.Equal({0L, 0L}, {Sale1, Purchase}.Select(Function(k) CLng(Query("select inv_paid from Invoices where inv_KSeF_id = @p0", k).Rows(0)(0))))
    End Sub

    <Fact>
    Public Sub On_an_empty_list_a_header_click_and_the_note_and_paid_buttons_do_nothing()
        Dim form = MainForm()
        SeedInvoices(form)
        Dim view = BrowseNovember(form)

        Run(Sub()
                ' The name matches no contractor, so the grid is empty and each of the following
                ' calls has no row to act on. If any of them threw, the test would fail.
                view.txtKontrahentName.Text = "Nikt taki"
                view.btnFiltruj.PerformClick()
                ' As the grid raises CellClick for a header click (Mono's grid raises none).
                CallPrivate(view, "dgvListaFaktur_CellClick", view.dgvListaFaktur, New DataGridViewCellEventArgs(3, -1))
                view.btnZatwierdzOpis.PerformClick()
                view.btnPaid.PerformClick()
                ' The name is cleared for later tests on the shared form. No refilter follows, so
                ' the grid stays empty for the check below.
                view.txtKontrahentName.Text = ""
            End Sub)
        Assert.Empty(ListedNumbers(view))
    End Sub

    <Fact>
    Public Sub Tick_all_and_untick_all_set_every_row()
        Dim form = MainForm()
        SeedInvoices(form)
        Dim view = BrowseNovember(form)
        ' Reads column 0, the tick value, of every row as an integer.
        Dim ticks = Function() view.dgvListaFaktur.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells(0).Value)).ToArray()

        Run(Sub() view.btnZaznacz.PerformClick())
        ' All three November rows become ticked, and after the untick all three become unticked.
        Assert.Equal({1, 1, 1}, Run(ticks))
        Run(Sub() view.btnOdznacz.PerformClick())
        Assert.Equal({0, 0, 0}, Run(ticks))
    End Sub

    <Fact>
    Public Sub A_KSeF_number_on_the_clipboard_pops_up_its_invoice()
        Dim form = MainForm()
        SeedInvoices(form)
        ' The pop-up is the program's default Wizualizacja form, so this is the same instance that
        ' the clipboard handling shows.
        Dim popup = Run(Function() PelveZa.My.MyProject.Forms.Wizualizacja)

        ' Copying a stored KSeF number opens the pop-up with that invoice. The check polls because
        ' the pop-up appears some time after the clipboard changes.
        Run(Sub() Clipboard.SetText(Purchase))
        Assert.True(WaitFor(Function() popup.Visible AndAlso popup.wvInvoice.Text.Contains("Faktura nr 123/11/2026"), 10), "no pop-up")
        Run(Sub() Assert.Equal(Purchase, popup.txtKsefID.Text))

        ' A number in KSeF form that is not stored keeps the pop-up open with a not-in-database
        ' text.
        Run(Sub() Clipboard.SetText("6260181591-20261231-000000000000-00"))
        Assert.True(WaitFor(Function() popup.wvInvoice.Text.Contains("nie ma w bazie"), 10), "an unknown number is shown")

        ' Plain text that is no KSeF number hides the pop-up.
        Run(Sub() Clipboard.SetText("zwykły tekst"))
        Assert.True(WaitFor(Function() Not popup.Visible, 10), "the pop-up stays")
    End Sub
End Class
