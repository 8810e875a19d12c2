Imports Npgsql
Imports Xunit

' Both tests in one class, so that they don't run at once: the second changes the connection setting.
Public Class Report1Tests

    Private Shared Function Render(productID As Object) As String
        Dim report As New Test.Report1()
        report.ReportParameters("ProductID").Value = productID
        Return report.RenderText()
    End Function

    <Fact>
    Public Sub ListsTheNamesOfTheGivenProductIDOnly()
        Using connection As New NpgsqlConnection(If(Environment.GetEnvironmentVariable("TORTEVEL_WEB2_CONNECTION"),
                "Host=localhost;Database=TORTEVEL_WEB2;Username=postgres;Password=postgres"))
            connection.Open()
            Using command As New NpgsqlCommand("DELETE FROM ""TORTEVEL_WEB2DataSetTable"" WHERE ""ProductID"" IN (@one, @two);" &
                    "INSERT INTO ""TORTEVEL_WEB2DataSetTable"" VALUES (@one, @apple), (@two, @pear)", connection)
                command.Parameters.AddWithValue("one", 1)
                command.Parameters.AddWithValue("two", 2)
                command.Parameters.AddWithValue("apple", "Apple")
                command.Parameters.AddWithValue("pear", "Pear")
                command.ExecuteNonQuery()
            End Using
        End Using

        ' The ProductID as a host hands it on, as text.
        Dim text = Render("2")

        Assert.Contains("Pear", text)
        Assert.DoesNotContain("Apple", text)
    End Sub

    <Fact>
    Public Sub AFailedFillStillGivesTheReportWithNoRows()
        Dim setting = Environment.GetEnvironmentVariable("TORTEVEL_WEB2_CONNECTION")
        Environment.SetEnvironmentVariable("TORTEVEL_WEB2_CONNECTION", "Host=localhost;Port=1;Database=TORTEVEL_WEB2;Username=postgres")
        Try
            Dim lines = Render(2).Split(Environment.NewLine)

            ' The title, the page header, the caption, and straight after them the page footer.
            Assert.Equal({"Report1", "Report1", "Name"}, lines.Take(3))
            Assert.EndsWith(" 1", lines(3))
            Assert.Equal(4, lines.Length)
        Finally
            Environment.SetEnvironmentVariable("TORTEVEL_WEB2_CONNECTION", setting)
        End Try
    End Sub

End Class
