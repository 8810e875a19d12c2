' Stands in for Telerik Reporting, which no registry here serves: the report items that Report1
' is built from, and, in place of a report host, RenderText, which turns a report into plain text.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Printing

Public Class ReportItemBase
    Public Property Name As String
    Public ReadOnly Property Style As New Drawing.Style()
    Public ReadOnly Property Items As New List(Of ReportItemBase)
End Class

Public Class TextBox
    Inherits ReportItemBase
    Public Property Location As Drawing.PointU
    Public Property Size As Drawing.SizeU
    Public Property StyleName As String
    Public Property Value As String
End Class

Public Class ReportSectionBase
    Inherits ReportItemBase
    Public Property Height As Drawing.Unit
End Class

Public Class ReportHeaderSection
    Inherits ReportSectionBase
End Class

Public Class PageHeaderSection
    Inherits ReportSectionBase
End Class

Public Class GroupHeaderSection
    Inherits ReportSectionBase
    Public Property PrintOnEveryPage As Boolean
End Class

Public Class DetailSection
    Inherits ReportSectionBase
End Class

Public Class GroupFooterSection
    Inherits ReportSectionBase
End Class

Public Class PageFooterSection
    Inherits ReportSectionBase
End Class

Public Class Group
    Public Property Bookmark As String
    Public Property GroupHeader As GroupHeaderSection
    Public Property GroupFooter As GroupFooterSection
End Class

Public Class ReportParameter
    Public Property Name As String
    Public Property Value As Object
End Class

Public Class ReportParameterCollection
    Inherits KeyedCollection(Of String, ReportParameter)

    Protected Overrides Function GetKeyForItem(item As ReportParameter) As String
        Return item.Name
    End Function
End Class

Public Class Margins
    Public Property Top As Drawing.Unit
    Public Property Bottom As Drawing.Unit
    Public Property Left As Drawing.Unit
    Public Property Right As Drawing.Unit
End Class

Public Class PageSettings
    Public Property Landscape As Boolean
    Public ReadOnly Property Margins As New Margins()
    Public Property PaperKind As PaperKind
End Class

Public Class Report
    Inherits ReportItemBase
    Implements ISupportInitialize

    ' The sections in the order in which they come out, top to bottom.
    Private Shared ReadOnly SectionOrder As Type() = {GetType(ReportHeaderSection), GetType(PageHeaderSection),
        GetType(GroupHeaderSection), GetType(DetailSection), GetType(GroupFooterSection), GetType(PageFooterSection)}

    Public Property DataSource As Object
    Public Property Width As Drawing.Unit
    Public ReadOnly Property Filters As New List(Of Data.Filter)
    Public ReadOnly Property Groups As New List(Of Group)
    Public ReadOnly Property ReportParameters As New ReportParameterCollection()
    Public ReadOnly Property PageSettings As New PageSettings()
    Public ReadOnly Property StyleSheet As New List(Of Drawing.StyleRule)

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    ' The report as one page of text: a line for each visible section, and in the detail section's
    ' place a line for each row of the data source's first table that passes every filter.
    Public Function RenderText() As String
        Dim rows = CType(DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)().Where(AddressOf PassesFilters).ToList()
        Dim lines As New List(Of String)
        For Each sectionType In SectionOrder
            For Each section In Items.Where(Function(item) item.GetType() Is sectionType AndAlso item.Style.Visible)
                If sectionType Is GetType(DetailSection) Then
                    lines.AddRange(rows.Select(Function(row) Line(section, row)))
                Else
                    lines.Add(Line(section, Nothing))
                End If
            Next
        Next
        Return String.Join(Environment.NewLine, lines)
    End Function

    Private Function PassesFilters(row As DataRow) As Boolean
        Return Filters.All(Function(filter) CBool(Evaluate(filter.Expression, row) = Evaluate(filter.Value, row)))
    End Function

    Private Function Line(section As ReportItemBase, row As DataRow) As String
        Return String.Join(" ", section.Items.OfType(Of TextBox)().Select(Function(textBox) Evaluate(textBox.Value, row)))
    End Function

    ''' <summary>
    ''' Only these four forms are read here, and any other text comes back as it stands, even an
    ''' expression starting with "=" that Telerik Reporting would compute.
    ''' </summary>
    Private Function Evaluate(expression As String, row As DataRow) As Object
        If expression.StartsWith("=Fields.") Then Return row(expression.Substring("=Fields.".Length))
        If expression.StartsWith("=Parameters.") Then Return ReportParameters(expression.Substring("=Parameters.".Length)).Value
        If expression = "=NOW()" Then Return DateTime.Now
        ' Always 1 in this stub, unlike Telerik Reporting, where PageNumber gives the number of
        ' the page being rendered.
        If expression = "=PageNumber" Then Return 1
        Return expression
    End Function
End Class
