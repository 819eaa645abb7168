''' <summary>
''' Builds a single explanation step that drops absolute value bars from a variable-free, one-term
''' expression, adding parentheses when other text surrounds the bars.
''' </summary>
Public MustInherit Class AbsOperBase

#Region "Abs or Logarithm Start ----------------------------------------------------------"
    ''' <summary>
    ''' Returns an empty StepHolder unless the inside has no variables and exactly one term.
    ''' </summary>
    Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder

        Dim absStep As New StepHolder(Nothing)

        Dim currentPolyStr, expStr As String

        If insideAbs.hasVariableNoConst = False Then

            If insideAbs.numberOfTerms = 1 Then
                
                Dim oneTerm As New ExprStr(insideAbs.getExpr(0).str)

                absStep.startPoly = beforeabs
                absStep.endPoly = afterabs
                
                Dim linkToAbsValue As String = "The_Real_Number_System.htm#Absolute_Value"
                ' A leading plus sign is added so the shown result reads as non-negative.
                currentPolyStr = "+" & oneTerm.absNoSign()
                expStr = "The absolute value of #" & oneTerm.str & "# is #" & currentPolyStr & "#, so the absolute value symbols can be removed."

                ' Parentheses are left off only when nothing but an optional plus comes before the
                ' bars and nothing follows them.
                If (beforeabs = "" Or beforeabs = "+") And afterabs = "" Then

                    absStep.add(currentPolyStr, expStr, 1, insideAbs.str, linkToAbsValue, False, False, False)

                Else

                    absStep.add("(" & currentPolyStr & ")", expStr, 1, insideAbs.str, linkToAbsValue, False, False, False)
                End If

                ' Tutorial entries 2 and 3 of the last step share the absolute value link.
                absStep.setTutorialLastStep(2, linkToAbsValue)
                absStep.setTutorialLastStep(3, linkToAbsValue)

            End If
        End If

        Return absStep
    End Function

#End Region
End Class
