' An expression split into terms at each + or - between two terms.
Public Class ComplexPolyStr
    Public str As String
    Public numberOfTerms As Integer
    Public hasVariableNoConst As Boolean
    ''' <summary>
    ''' Holds the pieces of str after splitting; getExpr reads them by index.
    ''' </summary>
    Private terms As String()

    Public Sub New(ByVal text As String)
        str = text
        ' Splits only before a sign whose previous character is not a sign, *, / or (, so "1-5"
        ' gives "1" and "-5", while "-2" stays one term.
        terms = System.Text.RegularExpressions.Regex.Split(text, "(?<=[^-+*/(])(?=[-+])")
        numberOfTerms = terms.Length
        ' "2x" sets this to true.
        hasVariableNoConst = text.Any(AddressOf Char.IsLetter)
    End Sub

    Public Function getExpr(ByVal index As Integer) As ExprStr
        Return New ExprStr(terms(index))
    End Function
End Class
