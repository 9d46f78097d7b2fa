Imports System.Runtime.CompilerServices
Imports Newtonsoft.Json

Namespace DbMigrations.Lib
    Public Module DbConnectionExtensions
        ''' <summary>
        ''' The rows of the table that the where clause selects, as a JSON array of objects keyed by
        ''' column name; NULL becomes null and no rows give "[]". The connection must be open.
        ''' </summary>
        <Extension>
        Public Function TableToJson(connection As IDbConnection, table As String, whereClause As String) As String
            Dim rows As New List(Of Dictionary(Of String, Object))
            Using command As IDbCommand = connection.CreateCommand()
                command.CommandText = "select * from " & table & " " & whereClause
                Using reader As IDataReader = command.ExecuteReader()
                    While reader.Read()
                        Dim row As New Dictionary(Of String, Object)
                        For i = 0 To reader.FieldCount - 1
                            row(reader.GetName(i)) = If(reader.IsDBNull(i), Nothing, reader.GetValue(i))
                        Next
                        rows.Add(row)
                    End While
                End Using
            End Using
            Return JsonConvert.SerializeObject(rows, Formatting.Indented)
        End Function
    End Module
End Namespace
