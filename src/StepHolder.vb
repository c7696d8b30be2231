' Steps with their descriptions and tutorial links by level.
Public Class StepHolder
    Public startPoly As String
    Public endPoly As String
    ''' <summary>
    ''' steps, descriptions and tutorials stay parallel, because add appends one entry to each;
    ''' index i in all three describes the same step.
    ''' </summary>
    Public steps As New List(Of String)
    Public descriptions As New List(Of String)
    Public tutorials As New List(Of Dictionary(Of Integer, String))

    Public Sub New(ByVal parent As Object)
    End Sub

    Public Sub add(ByVal stepStr As String, ByVal description As String, ByVal level As Integer, ByVal from As String, ByVal footnoteUrl As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        steps.Add(stepStr)
        descriptions.Add(description)
        tutorials.Add(New Dictionary(Of Integer, String))
        ' The new step's map gets a link only under this level; call setTutorialLastStep for any
        ' other level.
        setTutorialLastStep(level, footnoteUrl)
    End Sub

    Public Sub setTutorialLastStep(ByVal level As Integer, ByVal url As String)
        ' Writes to the newest step, so add must run first; reusing a level replaces its link.
        tutorials(tutorials.Count - 1)(level) = url
    End Sub
End Class
