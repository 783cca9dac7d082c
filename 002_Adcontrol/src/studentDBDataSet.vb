Partial Public Class studentDBDataSet
    Inherits DataSet

    ''' <summary>
    ''' The one table instance is built along with the dataset and then added to Tables by the
    ''' constructor, so this property and Tables("stud") are the same object.
    ''' </summary>
    Public ReadOnly Property stud As New studDataTable()

    Public Sub New()
        Tables.Add(stud)
    End Sub

    Public Class studDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("stud")
            ' Column names match the SELECT list in Fill, which lets the data adapter put each
            ' result column into the matching column here.
            Columns.Add("rno", GetType(Integer))
            Columns.Add("studName", GetType(String))
            Columns.Add("courseID", GetType(Integer))
            Columns.Add("countryID", GetType(Integer))
            Columns.Add("stateID", GetType(Integer))
        End Sub

    End Class

End Class

Namespace studentDBDataSetTableAdapters

    Public Class studTableAdapter
        Inherits ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(dataTable As studentDBDataSet.studDataTable) As Integer
            ' With ClearBeforeFill set to False, Fill adds the new rows after any rows the table
            ' already holds.
            If ClearBeforeFill Then
                dataTable.Clear()
            End If
            ' The connection string is read from the application configuration on every call. If
            ' the "studentDBConnectionString" entry is missing, reading ConnectionString throws.
            Dim connectionString = Configuration.ConfigurationManager.ConnectionStrings("studentDBConnectionString").ConnectionString
            Using adapter As New Npgsql.NpgsqlDataAdapter("SELECT rno, studName, courseID, countryID, stateID FROM stud ORDER BY rno", connectionString)
                ' Returns the number of rows added. The adapter opens and closes its own
                ' connection around the query.
                Return adapter.Fill(dataTable)
            End Using
        End Function

    End Class

End Namespace
