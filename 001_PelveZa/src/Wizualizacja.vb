Imports System.Data.SQLite
Imports Ksef.Invoices.XmlTransformers
Imports Ksef.Invoices.XmlTransformers.Exceptions

Public Class Wizualizacja
    ''' <summary>
    ''' Shows the stored invoice whose KSeF number is in txtKsefID, rendered like the list's view;
    ''' a number that is not in the database shows that it is not.
    ''' </summary>
    Public Async Sub show_invoice()
        ' Only the first matching row is read, so a KSeF number stored more than once shows its
        ' first row.
        Dim query As String = "select inv_XML, inv_description from Invoices where inv_KSeF_id = @ksefId"
        Dim html As String
        Try
            Using sqlconn As New SQLiteConnection(Form1.ConnStringSQLite)
                Dim sqlcomm As New SQLiteCommand(query, sqlconn)
                sqlcomm.Parameters.AddWithValue("@ksefId", txtKsefID.Text)
                sqlconn.Open()
                Using reader As SQLiteDataReader = sqlcomm.ExecuteReader()
                    If reader.Read() Then
                        ' The first column holds the invoice XML and the second its description,
                        ' both passed to the transformer with the number from the box.
                        html = XmlToHtmlTransformer.Transform(reader(0).ToString(), txtKsefID.Text, reader(1).ToString())
                    Else
                        ' The number is typed text placed inside HTML, so it is encoded before it
                        ' goes into the page.
                        html = "<html><body><p>Faktury o numerze KSeF " & Net.WebUtility.HtmlEncode(txtKsefID.Text) & " nie ma w bazie.</p></body></html>"
                    End If
                End Using
            End Using
        Catch ex As InvalidInvoiceXmlException
            ' Only these two transformer exceptions become a message page; any other exception
            ' leaves the method before the view is touched.
            html = "<html><body><p>Wskazany XML jest nieprawidłowy</p></body></html>"
        Catch ex As InvoiceVersionNotSupportedException
            html = "<html><body><p>Wersja XML faktury nie jest wspierana</p></body></html>"
        End Try

        ' The view's core must be ready before NavigateToString can load the page.
        Await wvInvoice.EnsureCoreWebView2Async(Nothing, Nothing)
        wvInvoice.NavigateToString(html)
    End Sub
End Class
