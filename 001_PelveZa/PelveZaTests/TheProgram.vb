Imports System.Data.SQLite
Imports System.IO
Imports PelveZa

''' <summary>
''' The program's main form (its default instance, which the program's own code refers to), shown
''' once per test run with its database in a folder of that run.
''' </summary>
Public Module TheProgram
    Public ReadOnly DataFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "PelveZaTests-" & Guid.NewGuid().ToString("N"))).FullName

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
End Module
