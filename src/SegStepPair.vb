''' <summary>
''' Mutable data holder pairing a public name string with a public stepId string, with no behaviour.
''' </summary>
Public Class SegStepPair
    Public name As String
    Public stepId As String
End Class
