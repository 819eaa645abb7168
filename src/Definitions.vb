''' <summary>
''' Declares a five-string record and the operation contracts an expression implements, each
''' returning a StepHolder; the polynomial contract inherits all of them and adds combineToSingle.
''' </summary>
Public Structure DoublePair
    ''' <summary>
    ''' The single As clause types every name in the list, so all five fields are String.
    ''' </summary>
    Public id1_1, id1_2, id2_1, id2_2, uses As String
End Structure

Public Interface IOperations

    Function simplify() As StepHolder
    Function factor() As StepHolder
    Function derivative(ByVal var As String, ByVal implicit As ImplicitInfo, ByVal usedName As ArrayList) As StepHolder
    Function evaluateLimit(ByVal lim As String, ByVal var As String) As StepHolder
    Function integrate(ByVal var As String, ByVal intStr As IntegralStr, ByVal noBar As Boolean) As StepHolder
    Function checkConvergent(ByVal var As String, ByVal start As String, ByVal lim As String) As StepHolder
    Function simplifyForLimit(ByVal var As String) As StepHolder

End Interface

Public Interface IPolyOperations

    Inherits IOperations
    Function combineToSingle() As StepHolder

End Interface
