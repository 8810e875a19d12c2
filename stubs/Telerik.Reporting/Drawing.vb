' Stands in for Telerik Reporting, which no registry here serves: sizes, positions and styles
' are held, not drawn.
Namespace Drawing

    Public Enum UnitType
        Inch
        Point
    End Enum

    Public Enum HorizontalAlign
        Left
        Center
        Right
    End Enum

    Public Enum VerticalAlign
        Top
        Middle
        Bottom
    End Enum

    ''' <summary>
    ''' Only the number and its unit type are held here, with no arithmetic or conversion between
    ''' inches and points, which Telerik Reporting's Unit provides.
    ''' </summary>
    Public Structure Unit
        Public ReadOnly Value As Double
        Public ReadOnly Type As UnitType

        Public Sub New(value As Double, type As UnitType)
            Me.Value = value
            Me.Type = type
        End Sub
    End Structure

    Public Structure PointU
        Public ReadOnly X As Unit
        Public ReadOnly Y As Unit

        Public Sub New(x As Unit, y As Unit)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure

    Public Structure SizeU
        Public ReadOnly Width As Unit
        Public ReadOnly Height As Unit

        Public Sub New(width As Unit, height As Unit)
            Me.Width = width
            Me.Height = height
        End Sub
    End Structure

    Public Class Font
        Public Property Name As String
        Public Property Size As Unit
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Property Strikeout As Boolean
        Public Property Underline As Boolean
    End Class

    Public Class Style
        Public Property Visible As Boolean = True
        Public Property Color As System.Drawing.Color
        Public Property BackgroundColor As System.Drawing.Color
        Public ReadOnly Property Font As New Font()
        Public Property TextAlign As HorizontalAlign
        Public Property VerticalAlign As VerticalAlign
    End Class

    Public Interface ISelector
    End Interface

    Public Class StyleSelector
        Implements ISelector

        Public ReadOnly Property StyleName As String

        Public Sub New(styleName As String)
            Me.StyleName = styleName
        End Sub
    End Class

    Public Class StyleRule
        Public ReadOnly Property Selectors As New List(Of ISelector)
        Public ReadOnly Property Style As New Style()
    End Class

End Namespace
