Public Class ComplexPolyStr
    Public str As String
    Public Sub New(ByVal str As String)
        Me.str = str
    End Sub
    ' A new term starts at each + or - that is not at the start.
    Private Function terms() As String()
        Return Text.RegularExpressions.Regex.Split(str, "(?!^)(?=[+-])")
    End Function
    Public Function numberOfTerms() As Integer
        Return terms().Length
    End Function
    Public Function getExpr(ByVal i As Integer) As ExprStr
        Return New ExprStr(terms()(i))
    End Function
    Public Function hasVariableNoConst() As Boolean
        Return str.Any(AddressOf Char.IsLetter)
    End Function
End Class
