''' <summary>
''' Plain data holder with three string properties and no behaviour.
''' </summary>
Public Class Lektion
    Public Property Name As String
    Public Property Beschreibung As String
    Public Property Sprache As String
End Class
