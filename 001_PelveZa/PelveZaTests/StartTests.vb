Imports System.IO
Imports System.Threading
Imports PelveZa

Public Class StartTests
    ''' <summary>
    ''' Counts the firm rows of the given database. It returns 0 while the query fails, as it does
    ''' before the program has created its tables, so the polling below keeps going.
    ''' </summary>
    Private Shared Function FirmRows(database As String) As Integer
        Try
            Return QueryAt(database, "select * from Firms").Rows.Count
        Catch ex As SQLite.SQLiteException
            Return 0
        End Try
    End Function

    ''' <summary>Starts the built program in a folder of its own, as the README does.</summary>
    <Fact>
    Public Sub First_start_creates_the_database_beside_the_program_and_later_starts_keep_it()
        ' The whole build output is copied into a fresh folder so the program starts with no
        ' database beside it.
        Dim folder = Path.Combine(DataFolder, "program")
        Directory.CreateDirectory(folder)
        For Each file In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)), True)
        Next
        ' The program's SQLite database is the file named PelveZa.dll next to the executable.
        Dim database = Path.Combine(folder, "PelveZa.dll")

        Using program = Process.Start(New ProcessStartInfo("mono", "PelveZa.exe") With {.WorkingDirectory = folder, .UseShellExecute = False})
            Try
                ' Waits up to 60 seconds for the single firm row, checks that the program is still
                ' running, and then kills it whatever the outcome.
                Assert.True(SpinWait.SpinUntil(Function() FirmRows(database) = 1, 60000), "no firm row in " & database)
                Assert.False(program.HasExited)
            Finally
                program.Kill()
            End Try
        End Using
        Dim tables = QueryAt(database, "select name from sqlite_master where type = 'table' order by name")
        Assert.Equal({"Firms", "Invoice_rows", "Invoices"}, tables.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
        ' A newly created firm row starts with the DEMO environment.
        Assert.Equal("DEMO", QueryAt(database, "select firm_KSeF_env from Firms").Rows(0)(0))

        ' A token is stored, then create_DB runs again on the same file through a new Form1.
        ' Exactly one row must remain and the token must survive, so a later start does not reset
        ' the firm.
        QueryAt(database, "update Firms set firm_KSeF_token = 'zapisany'")
        Run(Sub()
                Using again As New Form1()
                    again.ConnStringSQLite = "Data Source = " & database
                    again.create_DB()
                End Using
            End Sub)
        Dim firms = QueryAt(database, "select firm_KSeF_env, firm_KSeF_token from Firms")
        Assert.Equal(1, firms.Rows.Count)
        Assert.Equal("zapisany", firms.Rows(0)(1))
    End Sub

    <Fact>
    Public Sub Main_window_shows_its_side_menu_and_version()
        Dim form = MainForm()
        Run(Sub()
                Assert.True(form.Visible)
                Assert.True(form.Guna2Panel1.Visible)
                ' Exactly these five buttons, in this order, are visible children of the side
                ' panel.
                Assert.Equal({"btnPrzegladaj", "btnPobieranie", "btnKonfiguracja", "btnMinimiseToTray", "btnExit"},
                             {form.btnPrzegladaj, form.btnPobieranie, form.btnKonfiguracja, form.btnMinimiseToTray, form.btnExit}.
                             Where(Function(b) b.Parent Is form.Guna2Panel1 AndAlso b.Visible).Select(Function(b) b.Name))
                Assert.Equal("ver: " & Application.ProductVersion, form.lblVer.Text)
            End Sub)
    End Sub
End Class
