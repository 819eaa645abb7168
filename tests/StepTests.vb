''' <summary>
''' Checks the steps removeAbs records for an absolute value, and how CongruentMeasuresDoneData
''' reads its measures into numbers. Each test builds its inputs directly and asserts on what comes
''' back.
''' </summary>
Public Class StepTests
    <Fact>
    Public Sub RemoveAbsWritesOneStepForAConstant()
        Dim holder As StepHolder = New ComplexPolyStr("-5").removeAbs(New ComplexPolyStr("-5"), "", "")
        Dim only As StepHolder.SolutionStep = Assert.Single(holder.steps)
        Assert.Equal("+5", only.poly)
        Assert.StartsWith("The absolute value of #-5# is #+5#", only.explanation)
        ' Index 0 stays Nothing, and levels 1 to 3 all hold the same link.
        Assert.Equal({Nothing, "The_Real_Number_System.htm#Absolute_Value", "The_Real_Number_System.htm#Absolute_Value", "The_Real_Number_System.htm#Absolute_Value"}, only.tutorialLinks)
    End Sub

    <Fact>
    Public Sub RemoveAbsBracketsTheValueAfterOtherTerms()
        Dim inside As New ComplexPolyStr("-5")
        Assert.Equal("(+5)", inside.removeAbs(inside, "3-", "").steps(0).poly)
    End Sub

    <Fact>
    Public Sub RemoveAbsLeavesVariablesAndSeveralTerms()
        For Each text As String In {"x", "2-7"}
            Dim inside As New ComplexPolyStr(text)
            ' "2-7" splits at the minus into "2" and "-7", two terms, so it gets no step, just as
            ' the variable does.
            Assert.Empty(inside.removeAbs(inside, "", "").steps)
        Next
    End Sub

    <Fact>
    Public Sub CongruentMeasuresReadWholeNumbers()
        Dim done As New CongruentMeasuresDoneData("A", "40", "3")
        Assert.Equal(40, done.cAngleMesId)
        Assert.Equal(3, done.angMes)
        ' An empty measure must throw rather than read as zero.
        Assert.Throws(Of InvalidCastException)(Function() New CongruentMeasuresDoneData("A", "", "3"))
    End Sub
End Class
