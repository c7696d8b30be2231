' One term's text.
Public Class ExprStr
    Public str As String
    Public absNoSign As String

    Public Sub New(ByVal text As String)
        str = text
        ' Drops at most one leading sign, so "-2" gives "2" and "2x" stays as it is.
        absNoSign = If("+-".Contains(Left(text, 1)), Mid(text, 2), text)
    End Sub
End Class
