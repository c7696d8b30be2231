''' <summary>
''' Field-only data holders: one pairs two side strings with a congruence flag, and two pair a name
''' or id with a step id.
''' </summary>
Public Class SidePairCong
    Public side1 As String
    Public side2 As String
    Public congruent As Boolean
End Class

Public Class SegStepPair
    Public name As String
    Public stepId As String
End Class

Public Class IdStepPair
    Public id As String
    Public stepId As String
End Class
