' Holds one photolysis study: the substance, water and light data, and the half-lives computed
' from them. CalcultateHalftime needs SubstanceData, WaterData and LightData to be set first,
' because it reads all three at every wavelength from 290 to 800 nm. It then writes DT50, DT50min
' and DT50max, which stay 0 until then.
Imports System.Math

Public Class Study
  Private NameValue As String
  Private StudyDate As String
  Private DT50Value As Double
  Private DT50maxValue As Double
  Private DT50minValue As Double
  Private SubstanceValue As Substance
  Private WaterValue As Water
  Private LightValue As Radiation
  'Real Value: Arithmetic mean in 27°-45° latitude during one year
  Public Property DT50() As Double
    Get
      Return DT50Value
    End Get
    Set(ByVal value As Double)
      DT50Value = value
    End Set
  End Property
  'min DT50 (+-10° of equator)
  Public Property DT50min() As Double
    Get
      Return DT50minValue
    End Get
    Set(ByVal value As Double)
      DT50minValue = value
    End Set
  End Property
  'max DT50 (dark latitude >45° and Winter)
  Public Property DT50max() As Double
    Get
      Return DT50maxValue
    End Get
    Set(ByVal value As Double)
      DT50maxValue = value
    End Set
  End Property

  Public Sub New() 'Default constructor
    Name = "Study"
    StudyDate = Date.Today.ToString("dd/MM/yyyy")
  End Sub
  'constructor with Name parameter
  Public Sub New(ByVal StudyName As String)
    Name = StudyName
    StudyDate = Date.Today.ToString
  End Sub
  Public Property Name() As String
    Get
      Return NameValue
    End Get
    Set(ByVal value As String)
      NameValue = value
    End Set
  End Property
  Public Property SubstanceData() As Substance
    Get
      Return SubstanceValue
    End Get
    Set(ByVal value As Substance)
      SubstanceValue = value
    End Set
  End Property
  Public Property WaterData() As Water
    Get
      Return WaterValue
    End Get
    Set(ByVal value As Water)
      WaterValue = value
    End Set
  End Property
  Public Property LightData() As Radiation
    Get
      Return LightValue
    End Get
    Set(ByVal value As Radiation)
      LightValue = value
    End Set
  End Property

  ''' <summary>
  '''   calculation of half time value
  ''' </summary> 
  Public Sub CalcultateHalftime()
    Dim PhotoRate, tr, AbsSum, ExpValue, phi As Double
    Dim DayRate As Double
    Const NA = 6.023 * (10 ^ 23) 'Avogadro number, Umrechnungsfaktor von mol zu einzelnen Molekülen 
    Dim LVal As Integer
    Dim Abs(800) As Double
    AbsSum = 0
    PhotoRate = 0
    ExpValue = 0
    tr = 0
    phi = 1
    DayRate = 0
    For LVal = 290 To 800
      ' Total absorption coefficient at this wavelength is the water background plus the
      ' substance's coefficient times its concentration. Because of this, every data array must be
      ' indexable by wavelength up to 800.
      Abs(LVal) = WaterData.ExtinctionCoeff(LVal) + SubstanceData.ExtinctionCoeff(LVal) * SubstanceData.Concentration
      If Abs(LVal) <> 0 Then
        PhotoRate = LightData.Intensity(LVal) * SubstanceData.QuantumYield(LVal) * (1 - 10 ^ (-SubstanceData.ExtinctionCoeff(LVal) * SubstanceData.Concentration)) 'calculation of specific photolysis rate prate dQ/dt in molecules cm-2 s-1 nm-1
        ' This is ln(10)·A·depth, so Exp(-ExpValue) equals 10^(-A·depth), the fraction of light
        ' that passes through the whole water column.
        ExpValue = Log(10) * Abs(LVal) * WaterData.Depth
        ' Above 40 the transmitted fraction is below about 4e-18, so it is treated as 0.
        If ExpValue < 40 Then
          tr = Exp(-ExpValue)
        Else : tr = 0
        End If
        ' The light absorbed over the column, (1 - tr), is spread over the depth and divided by
        ' Avogadro's number to turn molecules into moles before it is summed.
        AbsSum = AbsSum + PhotoRate * (1 - tr) / (Abs(LVal) * WaterData.Depth * NA)
      End If
    Next
    DayRate = AbsSum * 1000 * LightData.LigthDayHours / 24.0
    ' There are 86400 seconds in a day, so DT50 comes out in days. If no wavelength contributes,
    ' DayRate is 0 and DT50 becomes positive infinity.
    DT50 = Log(2) / (24 * 60 * 60 * DayRate)
    ' MinIntensity and MaxIntensity act as percentages of the mean light. For example, with
    ' MinIntensity 50, DT50max = DT50 / 0.5, which is twice DT50.
    DT50max = DT50 / (LightData.MinIntensity / 100) '29.11.11
    DT50min = DT50 / (LightData.MaxIntensity / 100) '29.11.2011
  End Sub

End Class
