''' <summary>
''' A polynomial as text, split into its terms at the top-level + and - signs.
''' </summary>
Public Class ComplexPolyStr
    Inherits AbsOperBase

    Public str As String
    Private terms As New List(Of ExprStr)

    Public Sub New(ByVal text As String)
        str = text
        Dim depth As Integer = 0
        Dim term As String = ""
        For Each c As Char In text
            ' A sign starts a new term unless it is inside brackets or follows an operator, as in 2*-3.
            If (c = "+"c Or c = "-"c) And depth = 0 And term <> "" And Not term Like "*[*/^]" Then
                terms.Add(New ExprStr(term))
                term = ""
            End If
            If c = "("c Then depth += 1
            If c = ")"c Then depth -= 1
            term &= c
        Next
        If term <> "" Then terms.Add(New ExprStr(term))
    End Sub

    Public Function numberOfTerms() As Integer
        Return terms.Count
    End Function

    Public Function getExpr(ByVal i As Integer) As ExprStr
        Return terms(i)
    End Function

    Public Function hasVariableNoConst() As Boolean
        Return str Like "*[a-zA-Z]*"
    End Function
End Class
