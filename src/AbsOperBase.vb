''' <summary>
''' Records one tutorial step that removes absolute value bars: removeAbs acts only when
''' hasVariableNoConst is false and there is exactly one term, writing "+" plus absNoSign of that
''' term, and otherwise returns the StepHolder with no step added.
''' </summary>
Public MustInherit Class AbsOperBase


Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder
Dim addedStep As String
Dim description As String
Dim sh As New StepHolder(Nothing)

If Not insideAbs.hasVariableNoConst Then
    If insideAbs.numberOfTerms = 1 Then
        'abs([2]) = [2]
        Dim absInsideExprStr As New ExprStr(insideAbs.getExpr(0).str)
        sh.startPoly = beforeabs
        sh.endPoly = afterabs
        
        Dim theFootnoteUrl As String = "The_Real_Number_System.htm#Absolute_Value"
        
        addedStep = "+" & absInsideExprStr.absNoSign
        description = "The absolute value of #" & absInsideExprStr.str & "# is #" & addedStep & "#, so the absolute value symbols can be removed."
        
        ' Parentheses wrap the step unless beforeabs is empty or "+" and afterabs is empty, so
        ' beforeabs "-" yields "(+...)".
        If (beforeabs = "" Or beforeabs = "+") And afterabs = "" Then
            sh.add(addedStep, description, 1, insideAbs.str, theFootnoteUrl, False, False, False)
        Else
            sh.add("(" & addedStep & ")", description, 1, insideAbs.str, theFootnoteUrl, False, False, False)
        End If
        
        ' Tutorial stages 2 and 3 reuse the added step's footnote.
        sh.setTutorialLastStep(2, theFootnoteUrl)
        sh.setTutorialLastStep(3, theFootnoteUrl)
    End If
End If
Return sh
End Function
End Class
