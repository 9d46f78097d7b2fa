Imports PelveZa

''' <summary>The licence check with the refusing licence stand-in, and the configuration screen.</summary>
Public Class LicenceTests
    <Fact>
    Public Sub Without_a_licence_the_owner_reads_BRAK_LICENCJI_and_the_NIP_cannot_be_edited()
        ' Starting without a licence leaves the owner field at BRAK LICENCJI, the NIP field
        ' disabled and abonament False.
        Dim form = MainForm()
        Run(Sub()
                Assert.Equal("BRAK LICENCJI", form.Konfiguracja1.txtLicenseOwner.Text)
                Assert.False(form.Konfiguracja1.txtNIP.Enabled)
                Assert.False(form.abonament)
            End Sub)
    End Sub

    <Fact>
    Public Sub Register_asks_for_a_serial_and_shows_the_refusal_of_one()
        Dim form = MainForm()
        Run(Sub() form.btnKonfiguracja.PerformClick())
        ' Enters the serial, presses the register button and returns the answer label, all within
        ' one UI callback.
        Dim answer = Function(serial As String) Run(Function()
                                                         form.Konfiguracja1.txtSerial.Text = serial
                                                         form.Konfiguracja1.Guna2Button2.PerformClick()
                                                         Return form.Konfiguracja1.lblLicenseAnswer.Text
                                                     End Function)

        ' An empty serial is answered with a prompt. A serial in the wrong form gets the refusal
        ' text, and the owner field keeps BRAK LICENCJI.
        Assert.Equal("Wprowadź klucz programu.", answer(""))
        Assert.Equal("Serial number is not valid.", answer("ABCD-1234-EFGH"))
        Run(Sub() Assert.Equal("BRAK LICENCJI", form.Konfiguracja1.txtLicenseOwner.Text))
    End Sub

    <Fact>
    Public Sub Trial_is_refused_in_red_and_locks_the_screen()
        Dim form = MainForm()
        Try
            Run(Sub()
                    form.btnKonfiguracja.PerformClick()
                    ' The refused trial turns the answer red and disables the whole configuration
                    ' screen.
                    form.Konfiguracja1.btnDEMO.PerformClick()
                    Assert.Equal("Wykorzystałeś maksymalny okres używania wersji DEMO. Aby dalej korzystać z programu musisz kupić licencję", form.Konfiguracja1.lblLicenseAnswer.Text)
                    Assert.Equal(Color.Red, form.Konfiguracja1.lblLicenseAnswer.ForeColor)
                    Assert.False(form.Konfiguracja1.Enabled)
                End Sub)
        Finally
            ' The screen is enabled again whatever happens, since later tests share the main form.
            Run(Sub() form.Konfiguracja1.Enabled = True)
        End Try
    End Sub

    <Fact>
    Public Sub Configuration_shows_the_stored_firm_and_hardware_ID_and_Zapisz_stores_it()
        Dim form = MainForm()
        ' The firm row is changed before the screen opens, so the values shown prove they are read
        ' from the database when it is shown.
        Query("update Firms set firm_KSeF_env = 'TEST', firm_KSeF_token = 'token-z-bazy' where firm_id = 1")
        Run(Sub()
                form.btnKonfiguracja.PerformClick()
                Assert.True(form.Konfiguracja1.Visible)
                Assert.Equal("TEST", form.Konfiguracja1.txtEnv.Text)
                Assert.Equal("token-z-bazy", form.Konfiguracja1.txtToken.Text)
                ' The hardware ID is four groups of four hex digits joined by dashes.
                Assert.Matches("^[0-9A-F]{4}(-[0-9A-F]{4}){3}$", form.Konfiguracja1.txtHardwareID.Text)

                form.Konfiguracja1.txtNIP.Text = "1830166138"
                form.Konfiguracja1.txtEnv.Text = "PROD"
                form.Konfiguracja1.txtToken.Text = "nowy-token"
                ' Zapisz stores NIP, environment and token in the firm row and copies them into
                ' the download screen's fields.
                form.Konfiguracja1.txtConfigSave.PerformClick()
                Assert.Equal("Zapisano!", form.Konfiguracja1.lblSaved.Text)
                Assert.Equal({"1830166138", "PROD", "nowy-token"},
                             {form.KseF_pobieranie1.uxIdentifierField.Text, form.KseF_pobieranie1.uxEnvironmentField.Text, form.KseF_pobieranie1.uxKsefTokenField.Text})
            End Sub)
        Dim firm = Query("select firm_NIP, firm_KSeF_env, firm_KSeF_token from Firms where firm_id = 1").Rows(0)
        Assert.Equal({"1830166138", "PROD", "nowy-token"}, firm.ItemArray.Select(Function(v) v.ToString()))
    End Sub
End Class
