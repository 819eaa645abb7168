''' <summary>
''' One term of a polynomial as text, keeping its sign, e.g. "-5".
''' </summary>
Public Class ExprStr
    Public str As String

    Public Sub New(ByVal text As String)
        str = text
    End Sub

    Public Function absNoSign() As String
        If str.StartsWith("+") Or str.StartsWith("-") Then Return str.Substring(1)
        Return str
    End Function
End Class
