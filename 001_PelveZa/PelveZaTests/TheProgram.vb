Imports System.Data.SQLite
Imports System.IO
Imports Ksef.Invoices.Services.Downloader
Imports PelveZa

''' <summary>
''' The program's main form (its default instance, which the program's own code refers to), shown
''' once per test run with its database in a folder of that run.
''' </summary>
Public Module TheProgram
    Public ReadOnly DataFolder As String = CreateDataFolder()

    ''' <summary>A folder of this test run, deleted when the run ends.</summary>
    Private Function CreateDataFolder() As String
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "PelveZaTests-" & Guid.NewGuid().ToString("N"))).FullName
        Dim delete As EventHandler = Sub()
                                         Try
                                             Directory.Delete(folder, True)
                                         Catch ex As IOException
                                         End Try
                                     End Sub
        AddHandler AppDomain.CurrentDomain.DomainUnload, delete
        AddHandler AppDomain.CurrentDomain.ProcessExit, delete
        Return folder
    End Function

    Public ReadOnly Property DatabasePath As String = Path.Combine(DataFolder, "PelveZa.dll")

    ''' <summary>Shows the main form if it is not shown yet (again after a test closed it).</summary>
    Public Function MainForm() As Form1
        Return Run(Function()
                       Dim form = PelveZa.My.MyProject.Forms.Form1
                       If Not form.Visible Then
                           form.ConnStringSQLite = "Data Source = " & DatabasePath
                           form.KseF_pobieranie1.DBConnection = form.ConnStringSQLite
                           form.Show()
                       End If
                       Return form
                   End Function)
    End Function

    Public Function Query(sql As String, ParamArray values As Object()) As DataTable
        Return QueryAt(DatabasePath, sql, values)
    End Function

    Public Function QueryAt(database As String, sql As String, ParamArray values As Object()) As DataTable
        Using connection As New SQLiteConnection("Data Source = " & database)
            Dim command As New SQLiteCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim table As New DataTable()
            Using adapter As New SQLiteDataAdapter(command)
                adapter.Fill(table)
            End Using
            Return table
        End Using
    End Function

    Public Const Sale1 As String = "6260181591-20261105-00000000A001-11"
    Public Const Sale2 As String = "6260181591-20261120-00000000A002-22"
    Public Const Purchase As String = "1830166138-20261110-00000000B123-33"
    Public Const Foreign As String = "2860913907-20261112-00000000C007-44"

    ''' <summary>
    ''' Replaces the stored invoices with sample invoices of the stand-in server, stored by the
    ''' download screen's SaveInvoices: two sales and a purchase of November 2026, and on request a
    ''' sale between two other firms.
    ''' </summary>
    Public Sub SeedInvoices(form As Form1, Optional withForeign As Boolean = False)
        Query("delete from Invoices")
        Query("delete from Invoice_rows")
        Dim folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SampleInvoices")
        Dim invoice = Function(number As String, ksef As String, group As KsefInvoiceGroups, file As String, net As String, vat As String, gross As String) _
            New DownloadInvoiceResponse(New KsefInvoiceHeader(number, ksef, group, net, vat, gross, "PLN", "VAT"), IO.File.ReadAllText(Path.Combine(folder, file)))
        Dim invoices As New List(Of DownloadInvoiceResponse) From {
            invoice("FV/2026/11/001", Sale1, KsefInvoiceGroups.Sell, "FV_2026_11_001.xml", "1700.00", "361.00", "2061.00"),
            invoice("FV/2026/11/002", Sale2, KsefInvoiceGroups.Sell, "FV_2026_11_002.xml", "1500.00", "345.00", "1845.00"),
            invoice("123/11/2026", Purchase, KsefInvoiceGroups.Buy, "K_123_11_2026.xml", "1033.80", "211.52", "1245.32")
        }
        If withForeign Then invoices.Add(invoice("A/2026/11/7", Foreign, KsefInvoiceGroups.Sell, "A_2026_11_7.xml", "900.00", "207.00", "1107.00"))
        Run(Sub()
                Dim created = form.KseF_pobieranie1.uxLogField.Handle
                CallPrivate(form.KseF_pobieranie1, "SaveInvoices", invoices)
            End Sub)
    End Sub

    ''' <summary>Opens the browse screen and lists November 2026.</summary>
    Public Function BrowseNovember(form As Form1) As KSEF_wizualizacja
        Dim view = form.KseF_wizualizacja1
        Run(Sub()
                form.btnPrzegladaj.PerformClick()
                view.uxDateFromField.Value = New Date(2026, 11, 1)
                view.uxDateToField.Value = New Date(2026, 11, 30, 23, 59, 59)
                view.btnFiltruj.PerformClick()
            End Sub)
        Return view
    End Function

    Public Function ListedNumbers(view As KSEF_wizualizacja) As String()
        Return Run(Function() view.dgvListaFaktur.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(3).Value.ToString()).ToArray())
    End Function
End Module
