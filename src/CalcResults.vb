''' <summary>
''' One month's half-lives in days, as CreateStudy takes them from the Study.
''' </summary>
Public Class CalcResults
    Public Property DT50 As Double
    Public Property DT50max As Double
    Public Property DT50min As Double
End Class
