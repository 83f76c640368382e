' General functions shared by the store pages.
Public Class GenFunction

    Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
        Return value.ToString(format, CultureInfo.InvariantCulture)
    End Function

    ' Runs a query on the pharmacy database; values are passed as the parameters @p0, @p1, ...
    Public Function GetDataTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("PharmacyStore").ConnectionString),
              adapter As New NpgsqlDataAdapter(sql, connection)
            For index As Integer = 0 To values.Length - 1
                adapter.SelectCommand.Parameters.AddWithValue("p" & index, values(index))
            Next
            Dim table As New DataTable()
            adapter.Fill(table)
            Return table
        End Using
    End Function
End Class
