''' <summary>
''' Holds an angle id with a measure id and a measure, converting both from strings with CInt, which
''' rounds decimals and throws on non-numeric text.
''' </summary>
Public Class CongruentMeasuresDoneData
    Public angId As String
    Public cAngleMesId As Integer
    Public angMes As Integer


    Public Sub New(ByVal aId As String, ByVal cAngleMesId As String, ByVal angMes As String)
        angId = aId
        Me.cAngleMesId = CInt(cAngleMesId)
        Me.angMes = CInt(angMes)
    End Sub
End Class
