' Stands in for Telerik Reporting, which no registry here serves: the report's row filters.
Namespace Data

    Public Enum FilterOperator
        Equal
    End Enum

    Public Class Filter
        Public ReadOnly Property Expression As String
        Public ReadOnly Property [Operator] As FilterOperator
        Public ReadOnly Property Value As String

        Public Sub New(expression As String, [operator] As FilterOperator, value As String)
            Me.Expression = expression
            Me.Operator = [operator]
            Me.Value = value
        End Sub
    End Class

End Namespace
