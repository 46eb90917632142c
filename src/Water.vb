''' <summary>
''' Describes a water body by name, depth and an absorption coefficient per integer index, with an
''' optional wavelength table. Study adds these coefficients to the substance's own absorption and
''' uses Depth as the path length.
''' </summary>
Public Class Water
  Private NameValue As String
  Private NumDataValue As Integer
  Private WavelengthValue() As Double
  Private ExtinctionCoeffValue() As Double
  Private idvalue As Integer
  Private DepthValue As Double

  'Water Name, CAS number, or other identifier of the water
  Public Property Name() As String
    Get
      Return NameValue
    End Get
    Set(ByVal value As String)
      NameValue = value
    End Set
  End Property

  'Wavelength
  Default Public Property Wavelength(ByVal Index As Integer) As Double
    Get
      Return WavelengthValue(Index)
    End Get
    Set(ByVal value As Double)
      WavelengthValue(Index) = value
    End Set
  End Property

  'dm3 mol-1 cm-1 (Dezimeter - hoch - 3 mol-1 cm-1)
  'Molar Absorption Coefficient, also Extinction Coefficient & MEC
  Public Property ExtinctionCoeff(ByVal Index As Integer) As Double
    Get
      Return ExtinctionCoeffValue(Index)
    End Get
    Set(ByVal value As Double)
      ExtinctionCoeffValue(Index) = value
    End Set
  End Property

  Public Property NumData() As Integer
    Get
      Return NumDataValue
    End Get
    Set(ByVal value As Integer)
      NumDataValue = value
    End Set
  End Property

  Public Property WaterId() As Integer
    Get
      Return idvalue
    End Get
    Set(ByVal value As Integer)
      idvalue = value
    End Set
  End Property

  Public Property Depth() As Double
    Get
      Return DepthValue
    End Get
    Set(ByVal value As Double)
      DepthValue = value
    End Set
  End Property

  ''' <summary>
  ''' Only the name and the two arrays are set here. Depth, NumData and WaterId stay 0 until
  ''' assigned, and a zero Depth makes Study's per-wavelength term 0/0, which gives NaN.
  ''' </summary>
  Public Sub New(ByVal watername As String, ByVal wavelen() As Double, ByVal extinctcoeff() As Double)
    Name = watername
    WavelengthValue = wavelen
    ExtinctionCoeffValue = extinctcoeff
  End Sub

End Class
