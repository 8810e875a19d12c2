Imports System.Data
Imports Npgsql

' The TORTEVEL_WEB2 data that Report1 lists: one table of products' IDs and names.
Public Class TORTEVEL_WEB2DataSet
    Inherits DataSet

    Public Sub New()
        Dim table = Tables.Add("TORTEVEL_WEB2DataSetTable")
        table.Columns.Add("ProductID", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
    End Sub

    Public ReadOnly Property TORTEVEL_WEB2DataSetTable As DataTable
        Get
            Return Tables("TORTEVEL_WEB2DataSetTable")
        End Get
    End Property
End Class

Namespace TORTEVEL_WEB2DataSetTableAdapters

    ' Fills the table from the PostgreSQL database named by the setting TORTEVEL_WEB2_CONNECTION,
    ' or, where that is unset, from the database TORTEVEL_WEB2 on this machine.
    Public Class TORTEVEL_WEB2DataSetTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean

        Public Function Fill(dataTable As DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Dim connectionString = If(Environment.GetEnvironmentVariable("TORTEVEL_WEB2_CONNECTION"),
                "Host=localhost;Database=TORTEVEL_WEB2;Username=postgres;Password=postgres")
            Using adapter As New NpgsqlDataAdapter("SELECT ""ProductID"", ""Name"" FROM ""TORTEVEL_WEB2DataSetTable""", connectionString)
                Return adapter.Fill(dataTable)
            End Using
        End Function
    End Class

End Namespace
