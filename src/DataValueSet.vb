''' <summary>
''' One record of a page: the six channel values on HTdata's 0 to 10000 scale, LogTime in seconds
''' from the page start and LogDate the record's date.
''' </summary>
Public Structure DataValueSet
    Public CH1 As Double
    Public CH2 As Double
    Public CH3 As Double
    Public CH4 As Double
    Public CH5 As Double
    Public CH6 As Double
    Public LogTime As String
    Public LogDate As String
End Structure
