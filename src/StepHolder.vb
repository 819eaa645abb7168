''' <summary>
''' The solution steps of one operation, in the order they were added.
''' </summary>
Public Class StepHolder
    ''' <summary>
    ''' Holder given to the constructor, stored as is.
    ''' </summary>
    Public parent As StepHolder
    Public startPoly, endPoly As String
    Public steps As New List(Of SolutionStep)

    Public Class SolutionStep
        Public poly, explanation, startExpr As String
        ' The tutorial link at each level, 1 to 3.
        Public tutorialLinks(3) As String
        ''' <summary>
        ''' The three flags passed to add, in argument order.
        ''' </summary>
        Public flags() As Boolean
    End Class

    Public Sub New(ByVal parentHolder As StepHolder)
        parent = parentHolder
    End Sub

    Public Sub add(ByVal poly As String, ByVal explanation As String, ByVal tutorialLevel As Integer, ByVal startExpr As String, ByVal tutorialLink As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        ' Only the link at the given level is set, and the other levels stay Nothing until
        ' setTutorialLastStep fills them. A level outside 0 to 3 throws IndexOutOfRangeException.
        Dim newStep As New SolutionStep With {.poly = poly, .explanation = explanation, .startExpr = startExpr, .flags = {flag1, flag2, flag3}}
        newStep.tutorialLinks(tutorialLevel) = tutorialLink
        steps.Add(newStep)
    End Sub

    Public Sub setTutorialLastStep(ByVal tutorialLevel As Integer, ByVal tutorialLink As String)
        ' Needs at least one step: on an empty list the index is -1, and List throws
        ' ArgumentOutOfRangeException.
        steps(steps.Count - 1).tutorialLinks(tutorialLevel) = tutorialLink
    End Sub
End Class
