''' <summary>
''' Removes the bars from -2 inside 3*|-2|+1, then prints 3*(+2)+1 and its explanation.
''' </summary>
Module Program
    Sub Main()
        Dim sh = New AbsOper().removeAbs(New ComplexPolyStr("-2"), "3*", "+1")
        Console.WriteLine(sh.startPoly & sh.steps(0) & sh.endPoly)
        Console.WriteLine(sh.descriptions(0))
    End Sub
End Module
