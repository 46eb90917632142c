' Holds one location's solar spectrum as parallel wavelength and intensity arrays passed to the
' constructor. Month, ids, data count, day length and intensity bounds are set separately through
' properties. The indexed properties read and write those arrays directly, so both arrays must
' have room for every index used.
Imports System.Data.SQLite

Public Class Radiation


    Private MonthIdValue As Integer
    Private MonthName As String
    Private WavelengthValue() As Double
    Private IntensityValue() As Double
    ''' <summary>
    ''' Kept separate from the array lengths and not derived from them, so it stays zero until set.
    ''' </summary>
    Private NumDataValue As Integer
    Private LocationNameValue As String

    Private LocationIdValue As Integer


    Private LightDayHoursValue As Double
    Private MaxIntensityValue As Double
    Private MinIntensityValue As Double


    Public Property LigthDayHours As Double
        Get
            Return LightDayHoursValue
        End Get
        Set(value As Double)
            LightDayHoursValue = value
        End Set
    End Property
    Public Property MaxIntensity As Double
        Get
            Return MaxIntensityValue
        End Get
        Set(value As Double)
            MaxIntensityValue = value
        End Set
    End Property
    Public Property MinIntensity As Double
        Get
            Return MinIntensityValue
        End Get
        Set(value As Double)
            MinIntensityValue = value
        End Set
    End Property



    Public Property LocationName As String
        Get
            Return LocationNameValue
        End Get
        Set(ByVal value As String)
            LocationNameValue = value
        End Set
    End Property

    Public Property Month As String
        Get
            Return MonthName
        End Get
        Set(ByVal value As String)
            MonthName = value
        End Set
    End Property

    Public Property NumData As Integer
        Get
            Return NumDataValue
        End Get
        Set(ByVal Value As Integer)
            NumDataValue = Value
        End Set
    End Property

    ''' <summary>
    ''' As the default member, an instance indexed directly, as in rad(i), returns Wavelength(i).
    ''' Intensity must be called by name.
    ''' </summary>
    Default Public Property Wavelength(ByVal Index As Integer) As Double
        Get
            Return WavelengthValue(Index)
        End Get
        Set(ByVal value As Double)
            WavelengthValue(Index) = value
        End Set
    End Property

    ''' <summary>
    ''' An index past the end of the intensity array throws IndexOutOfRangeException; the array
    ''' never grows.
    ''' </summary>
    Public Property Intensity(ByVal Index As Integer) As Double
        Get
            Return IntensityValue(Index)
        End Get
        Set(ByVal value As Double)
            IntensityValue(Index) = value
        End Set
    End Property


    Public Property MonthId As Integer
        Get
            Return MonthIdValue
        End Get
        Set(ByVal value As Integer)
            MonthIdValue = value
        End Set
    End Property

    Public Property LocationId As Integer
        Get
            Return LocationIdValue
        End Get
        Set(ByVal value As Integer)
            LocationIdValue = value
        End Set
    End Property

    'Constructor
    Sub New(ByVal locname As String, ByVal wavelen() As Double, ByVal intense() As Double)
        LocationName = locname
        ' Arrays are reference types, so the instance keeps the caller's own arrays. Writes
        ' through Wavelength or Intensity change them as well.
        WavelengthValue = wavelen
        IntensityValue = intense
    End Sub

End Class
