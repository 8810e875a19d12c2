' Does a report host's part for Report1: makes the report for the ProductID given on the command
' line and prints it as text.
Module Program
    Sub Main(args As String())
        Dim report As New Test.Report1()
        report.ReportParameters("ProductID").Value = args(0)
        Console.WriteLine(report.RenderText())
    End Sub
End Module
