Public Class CongruentMeasuresDoneData
    Public angId As String
    Public cAngleMesId As Integer
    Public angMes As Integer


    Public Sub New(ByVal aId As String, ByVal cAngleMes As String, ByVal angMesId As String)
        angId = aId
        ' CInt throws on empty or non-numeric text, and rounds fractions to even.
        cAngleMesId = CInt(cAngleMes)
        angMes = CInt(angMesId)
    End Sub
End Class
