''' <summary>
''' Checks that removeAbs turns the constant in |-2| into +2, bracketed after a product, and adds no
''' step for a variable or for two terms.
''' </summary>
Public Class AbsOperTests
    <Fact>
    Public Sub RemovesBarsAroundOneConstant()
        Dim sh = New AbsOper().removeAbs(New ComplexPolyStr("-2"), "3*", "+1")
        Assert.Equal({"3*", "(+2)", "+1"}, {sh.startPoly, sh.steps(0), sh.endPoly})
        Assert.Equal("The absolute value of #-2# is #+2#, so the absolute value symbols can be removed.", sh.descriptions(0))
        For level = 1 To 3
            Assert.Equal("The_Real_Number_System.htm#Absolute_Value", sh.tutorials(0)(level))
        Next
        ' After a plain "+", the value is written without parentheses.
        Assert.Equal("+2", New AbsOper().removeAbs(New ComplexPolyStr("-2"), "+", "").steps.Single())
    End Sub

    <Fact>
    Public Sub AddsNoStepForVariableOrTwoTerms()
        ' "2x" holds a variable, and "1-5" splits into two terms.
        Assert.Empty(New AbsOper().removeAbs(New ComplexPolyStr("2x"), "", "").steps)
        Assert.Empty(New AbsOper().removeAbs(New ComplexPolyStr("1-5"), "", "").steps)
    End Sub
End Class
