' Stand-in for System.Windows.Forms.DataVisualization.Charting (the framework's chart library): the
' parts of a chart that the program sets, held for Chart to draw.
Imports System.Collections.ObjectModel

Public Enum SeriesChartType
    Line
End Enum

Public Enum DateTimeIntervalType
    Auto
    Months
End Enum

Public Enum ChartImageFormat
    Jpeg
End Enum

''' <summary>A collection whose changes redraw the chart that holds it.</summary>
Public Class ChartCollection(Of T)
    Inherits Collection(Of T)
    Friend Owner As Chart

    Protected Overrides Sub InsertItem(index As Integer, item As T)
        MyBase.InsertItem(index, item)
        Dim s = TryCast(item, Series)
        If s IsNot Nothing Then s.Owner = Owner
        Owner?.Invalidate()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        Owner?.Invalidate()
    End Sub
End Class

Public Class ChartAreaCollection
    Inherits ChartCollection(Of ChartArea)

    ''' <summary>
    ''' Only ChartAreas gets an Add that takes a name here, and no collection finds an item by its
    ''' name, whereas the library's chart collections can also be indexed by name, as in
    ''' Series("name").
    ''' </summary>
    Public Overloads Function Add(name As String) As ChartArea
        Dim area As New ChartArea With {.Name = name}
        Add(area)
        Return area
    End Function
End Class

Public Class ChartArea
    Public Property Name As String = ""
    Public ReadOnly Property AxisX As New Axis
    Public ReadOnly Property AxisY As New Axis
End Class

Public Class Axis
    ''' <summary>NaN: taken from the data.</summary>
    Public Property Minimum As Double = Double.NaN
    Public Property Maximum As Double = Double.NaN
    Public Property Title As String = ""
    Public Property TitleFont As Font = New Font("Arial", 10)
    ''' <summary>Months: a label at each month's start, the values being OLE dates.</summary>
    Public Property IntervalType As DateTimeIntervalType
    Public ReadOnly Property LabelStyle As New LabelStyle
End Class

Public Class LabelStyle
    Public Property Font As Font = New Font("Arial", 8)
    Public Property Format As String = ""
    ''' <summary>Degrees; -90 writes the label upwards.</summary>
    Public Property Angle As Integer
End Class

Public Class Legend
    Public Property Name As String = ""
End Class

Public Class Series
    Friend Owner As Chart

    Public Sub New()
        Points = New DataPointCollection(Me)
    End Sub

    Public Sub New(name As String)
        Me.New()
        Me.Name = name
    End Sub

    Public Property Name As String = ""
    Public Property ChartArea As String = ""
    Public Property Legend As String = ""
    Public Property MarkerSize As Integer = 5
    Public Property ChartType As SeriesChartType
    Public Property BorderWidth As Integer = 1
    Public Property IsVisibleInLegend As Boolean = True
    Public Property Enabled As Boolean = True
    ''' <summary>Empty: the chart's palette colour for the series' place.</summary>
    Public Property Color As Color = Color.Empty
    Public ReadOnly Property Points As DataPointCollection
End Class

Public Class DataPoint
    Public Property XValue As Double
    Public Property YValues As Double()
End Class

Public Class DataPointCollection
    Inherits Collection(Of DataPoint)
    Private ReadOnly Series As Series

    Friend Sub New(owner As Series)
        Series = owner
    End Sub

    Public Function AddXY(x As Double, y As Double) As Integer
        Add(New DataPoint With {.XValue = x, .YValues = {y}})
        Series.Owner?.Invalidate()
        Return Count - 1
    End Function

    Public Function AddXY(x As Date, y As Double) As Integer
        Return AddXY(x.ToOADate(), y)
    End Function
End Class
