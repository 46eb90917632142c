' Holds a substance's UV spectrum as parallel wavelength and epsilon arrays taken in the
' constructor, plus its name, id and stored maximum. The remaining members are per-slot tables
' read and written by index. Location intensities and day and night hours use twelve slots (0 to
' 11). DegDirect, DegInDirect, Phi2 and Phi280 use thirteen slots (0 to 12). Nothing here computes
' one value from another; each is stored exactly as set.
Imports System.Data.SQLite
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Substance

    Private NumDataValue As Integer
    Private WavelengthValue() As Double
    Private EpsilonValue() As Double
    Private LambdaMaxValue As Double
    Private EpsilonMaxValue As Double
    Private SubNameValue As String
    Private SubIdValue As Integer
    ''' <summary>
    ''' These four arrays take indexes 0 to 11 only. Index 12 is valid just on the 13-slot arrays
    ''' below and throws IndexOutOfRangeException here.
    ''' </summary>
    Private LocationDayIntensitiesValue(0 To 11) As Double
    Private LocationDayHoursValue(0 To 11) As Double
    Private LocationNightHoursValue(0 To 11) As Double
    Private LocationIntensitiesValue(0 To 11) As Double
    ''' <summary>
    ''' One slot more than the twelve arrays above, matching the 0-to-12 range of Module1.results.
    ''' </summary>
    Private DegDirectValue(0 To 12) As Double
    Private DegInDirectValue(0 To 12) As Double

    Private Phi2Value(0 To 12) As Double
    Private Phi280Value(0 To 12) As Double

    ''' <summary>
    ''' The instance keeps the caller's arrays, not copies. NumData, LambdaMax and EpsilonMax are
    ''' not computed here and stay zero until set.
    ''' </summary>
    Sub New(ByVal name As String, ByVal wavelen() As Double, ByVal extinct() As Double)
        SubName = name
        WavelengthValue = wavelen
        EpsilonValue = extinct
    End Sub

    ''' <summary>
    ''' Independent of the array lengths; nothing in this class keeps the two in step.
    ''' </summary>
    Public Property NumData As Integer
        Get
            Return NumDataValue
        End Get
        Set(ByVal value As Integer)
            NumDataValue = value
        End Set
    End Property

    ''' <summary>
    ''' The index must fall within the array given to the constructor. Writing changes the caller's
    ''' array too, since it is shared.
    ''' </summary>
    Public Property Wavelength(ByVal Index As Integer) As Double
        Get
            Return WavelengthValue(Index)
        End Get
        Set(ByVal value As Double)
            WavelengthValue(Index) = value
        End Set
    End Property

    Public Property Epsilon(ByVal Index As Integer) As Double
        Get
            Return EpsilonValue(Index)
        End Get
        Set(ByVal value As Double)
            EpsilonValue(Index) = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, so it is not recomputed when Epsilon or Wavelength values change
    ''' afterwards.
    ''' </summary>
    Public Property LambdaMax As Double
        Get
            Return LambdaMaxValue
        End Get
        Set(ByVal value As Double)
            LambdaMaxValue = value
        End Set
    End Property

    Public Property EpsilonMax As Double
        Get
            Return EpsilonMaxValue
        End Get
        Set(ByVal value As Double)
            EpsilonMaxValue = value
        End Set
    End Property

    Public Property SubName As String
        Get
            Return SubNameValue
        End Get
        Set(ByVal value As String)
            SubNameValue = value
        End Set
    End Property

    Public Property SubId As Integer
        Get
            Return SubIdValue
        End Get
        Set(ByVal value As Integer)
            SubIdValue = value
        End Set
    End Property

    ''' <summary>
    ''' Index range 0 to 11. Location intensities, day intensities and the hour tables are separate
    ''' arrays with no link between them.
    ''' </summary>
    Public Property LocationIntensities(ByVal index As Integer) As Double
        Get
            Return LocationIntensitiesValue(index)
        End Get
        Set(ByVal value As Double)
            LocationIntensitiesValue(index) = value
        End Set
    End Property
    Public Property LocationDayIntensities(ByVal index As Integer) As Double
        Get
            Return LocationDayIntensitiesValue(index)
        End Get
        Set(ByVal value As Double)
            LocationDayIntensitiesValue(index) = value
        End Set
    End Property
    Public Property LocationDayHours(ByVal index As Integer) As Double
        Get
            Return LocationDayHoursValue(index)
        End Get
        Set(ByVal value As Double)
            LocationDayHoursValue(index) = value
        End Set
    End Property
    Public Property LocationNightHours(ByVal index As Integer) As Double
        Get
            Return LocationNightHoursValue(index)
        End Get
        Set(ByVal value As Double)
            LocationNightHoursValue(index) = value
        End Set
    End Property



    Public Property DegDirect(ByVal index As Integer) As Double
        Get
            Return DegDirectValue(index)
        End Get
        Set(ByVal value As Double)
            DegDirectValue(index) = value
        End Set
    End Property
    Public Property DegInDirect(ByVal index As Integer) As Double
        Get
            Return DegInDirectValue(index)
        End Get
        Set(ByVal value As Double)
            DegInDirectValue(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Both Phi tables hold thirteen slots, 0 to 12, like the degradation tables above.
    ''' </summary>
    Public Property Phi2(ByVal index As Integer) As Double
        Get
            Return Phi2Value(index)
        End Get
        Set(ByVal value As Double)
            Phi2Value(index) = value
        End Set
    End Property
    Public Property Phi280(ByVal index As Integer) As Double
        Get
            Return Phi280Value(index)
        End Get
        Set(ByVal value As Double)
            Phi280Value(index) = value
        End Set
    End Property


End Class
