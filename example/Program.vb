Imports chemistrySolved06
' Usage: example INSIDE BEFORE AFTER
Module Program
    Private Class AbsOper : Inherits AbsOperBase : End Class

    Sub Main(args As String())
        Dim out = New AbsOper().removeAbs(New ComplexPolyStr(args(0)), args(1), args(2))
        ' An empty step list means removeAbs made no rewrite, as the tests show for a variable or
        ' for two terms.
        If out.steps.Count = 0 Then Console.WriteLine("No step applies.")
        For Each s In out.steps
            Console.WriteLine(s.expression & " " & s.justification)
        Next
    End Sub
End Module
