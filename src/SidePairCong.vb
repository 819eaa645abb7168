''' <summary>
''' Mutable data holder for two side strings and a Boolean congruent flag, all public fields.
''' </summary>
Public Class SidePairCong
    Public side1 As String
    Public side2 As String
    Public congruent As Boolean
End Class
