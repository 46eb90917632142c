' One half of the partial Substance class. It carries a named substance's concentration,
' extinction coefficients and quantum yields, and each coefficient or yield is read and written by
' an integer index. Study uses the wavelength in nm, from 290 to 800, as that index.
Partial Public Class Substance
  Private NameValue As String
  Private ExtinctionCoeffValue() As Double
  Private QuantumYieldValue As Double()
  Private ConcentrationValue As Double

  'Chemical Name, CAS number, or other identifier of substance
  Public Property Name() As String
    Get
      Return NameValue
    End Get
    Set(ByVal value As String)
      NameValue = value
    End Set
  End Property

  'Quantum Yield 0-1
  Public Property QuantumYield(ByVal Index As Integer) As Double
    Get
      Return QuantumYieldValue(Index)
    End Get
    Set(ByVal value As Double)
      QuantumYieldValue(Index) = value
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

  ' Concentration
  Public Property Concentration() As Double
    Get
      Return ConcentrationValue
    End Get
    Set(ByVal value As Double)
      ConcentrationValue = value
    End Set
  End Property

  Public Sub New(ByVal substancename As String, ByVal conc As Double, ByVal wavelen() As Double, ByVal extinctcoeff() As Double, ByVal quantyield() As Double)
    Name = substancename
    Concentration = conc
    WavelengthValue = wavelen
    ' Arrays are reference types, so the caller's arrays are stored here, not copied. Later
    ' property writes change them, and an index past their end throws IndexOutOfRangeException.
    ExtinctionCoeffValue = extinctcoeff
    QuantumYieldValue = quantyield
  End Sub

End Class
