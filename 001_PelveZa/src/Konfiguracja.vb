''' <summary>
''' Handles licence activation and saving company settings for the program. The trial and activate
''' buttons pass their requests to tlli and compare its text replies. Each shows a green or red
''' message in lblLicenseAnswer, then has Form1 recheck the licence and reload its settings view.
''' The activate button also saves the settings afterwards. Saving writes the NIP, environment,
''' token and owner fields into the firms table and then refreshes Form1's download view. On load,
''' the form shows the current hardware ID so it can be copied.
''' </summary>
Public Class Konfiguracja
    'Inicjalizacja licencji
    Private Sub btnDEMO_Click(sender As Object, e As EventArgs) Handles btnDEMO.Click
        Me.Cursor = Cursors.WaitCursor

        ' The reply is compared as text: exactly "OK" means success, a reply starting with "error"
        ' means the server could not be reached, and any other reply is treated as an exhausted
        ' trial.
        Dim ActivationTrialAnswer As String = tlli.ActivateTrial("")

        If (ActivationTrialAnswer = "OK") Then
            Form1.TLLInitialCheck()
            lblLicenseAnswer.Text = "Otrzymujesz licencję TRIAL (DEMO) ważną przez 10 dni. Po tym czasie by móc korzystać z programu należy nabyć licencję"
            lblLicenseAnswer.ForeColor = Color.Green
        ElseIf Mid(ActivationTrialAnswer, 1, 5) = "error" Then
            'Serwer licencyjny jest nieosiągalny.
            lblLicenseAnswer.Text = "Nie można połączyć się z serwerem licencyjnym. Spróbuj ponownie za chwilę. Jeśli problem będzie się powtarzał, skontaktuj się producentem aplikacji"
            lblLicenseAnswer.ForeColor = Color.Red
        Else
            lblLicenseAnswer.Text = "Wykorzystałeś maksymalny okres używania wersji DEMO. Aby dalej korzystać z programu musisz kupić licencję"
            lblLicenseAnswer.ForeColor = Color.Red
        End If
        Me.Cursor = Cursors.Default
        ' The NIP field becomes editable only when the owner field reads exactly "Licencja DEMO".
        ' Otherwise the whole form is disabled, including its buttons.
        If txtLicenseOwner.Text = "Licencja DEMO" Then
            txtNIP.Enabled = True
        Else
            Me.Enabled = False
        End If
        ' This runs after every outcome, including failed activation.
        Form1.konfiguracja_load()
    End Sub

    Private Sub Konfiguracja_Load(sender As Object, e As EventArgs) Handles Me.Load


        'Pokazujemy nasze Hardware ID. Mamy do tego bezpośredni dostęp poprzez funcje GetActualHardwareID.
        ' Dzięki temu nie musimy się przełączać na inne moduły aplikacji by je pokazać i zakopiować.
        txtHardwareID.Text = tlli.GetActualHardwareID

    End Sub

    Private Sub Guna2Button2_Click(sender As Object, e As EventArgs) Handles Guna2Button2.Click
        Try
            'Sytuacja 1 licencja oparta na HardwareID.
            Dim ActivationHardwareIDAnswer As String = tlli.ActivateHWID()

            ' The serial key is tried only when hardware-ID activation does not answer exactly
            ' "OK".
            If (ActivationHardwareIDAnswer = "OK") Then

                lblLicenseAnswer.Text = "Licencja została aktywowana."
                lblLicenseAnswer.ForeColor = Color.Green

            Else
                'Sytuacja 2 Licencja oparta na SerialKey.
                Dim ActivationSerialNumberAswer As String = tlli.ActivateSerial(txtSerial.Text, "", "", "")

                If (ActivationSerialNumberAswer = "OK") Then

                    lblLicenseAnswer.Text = "Licencja została aktywowana."
                    lblLicenseAnswer.ForeColor = Color.Green

                ElseIf (ActivationSerialNumberAswer = "Enter serial number please.") Then
                    lblLicenseAnswer.Text = "Wprowadź klucz programu."
                    lblLicenseAnswer.ForeColor = Color.Red

                ElseIf (ActivationSerialNumberAswer = "error|Nie można rozpoznać nazwy zdalnej: 'licensing.example'") Then
                    lblLicenseAnswer.Text = "Nie można połączyć się serwerem licencyjnym. Sprawdź czy masz połączenie z Internetem."
                    lblLicenseAnswer.ForeColor = Color.Red

                Else

                    ' Unrecognised replies are shown verbatim and keep whatever colour the label
                    ' already had.
                    lblLicenseAnswer.Text = ActivationSerialNumberAswer

                End If

            End If
        Catch ex As Exception
            ' Exceptions are only reported here, so the recheck, reload and save below still run.
            MsgBox(ex.Message)
        End Try

        Form1.TLLInitialCheck()
        Form1.konfiguracja_load()
        ' The save handler is called directly, so settings are written after every activation
        ' attempt, whether it succeeded or failed.
        txtConfigSave_Click(Me, e)
    End Sub

    Private Sub txtConfigSave_Click(sender As Object, e As EventArgs) Handles txtConfigSave.Click
        Dim sqlUpdateFirms As String = "update firms SET
            firm_nip = @nip,
            firm_ksef_env = @env,
            firm_ksef_token = @token,
            firm_name = @name
            WHERE firm_id = 1"
        ' Only the row with firm_id 1 is updated. If that row is missing, nothing is written, but
        ' "Zapisano!" is still shown.
        Using conn As New SQLite.SQLiteConnection(Form1.ConnStringSQLite)
            Dim cmd As New SQLite.SQLiteCommand(sqlUpdateFirms, conn)
            cmd.Parameters.AddWithValue("@nip", txtNIP.Text)
            cmd.Parameters.AddWithValue("@env", txtEnv.Text)
            cmd.Parameters.AddWithValue("@token", txtToken.Text)
            cmd.Parameters.AddWithValue("@name", txtLicenseOwner.Text)
            conn.Open()
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            conn.Close()
        End Using
        lblSaved.Text = "Zapisano!"
        ' Form1's download view is reloaded after the save, so it picks up the new NIP,
        ' environment and token.
        Form1.ksef_pobieranie_load()
    End Sub

    Private Sub btnBuy_Click(sender As Object, e As EventArgs) Handles btnBuy.Click
        Process.Start("https://shop.example/produkt/program/")
    End Sub
End Class
