''' <summary>
''' Mutable data holder pairing a public id string with a public stepId string, with no behaviour.
''' </summary>
Public Class IdStepPair
    Public id As String
    Public stepId As String
End Class
