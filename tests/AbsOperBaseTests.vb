Imports Xunit
Imports chemistrySolved06
Public Class AbsOperBaseTests
    Private Class AbsOper : Inherits AbsOperBase : End Class

    <Fact>
    Public Sub RemovesBarsAroundConstant()
        Dim out = New AbsOper().removeAbs(New ComplexPolyStr("-5"), "+", "")
        Dim s = Assert.Single(out.steps)
        Dim t = "The_Real_Number_System.htm#Absolute_Value"
        Assert.Equal("+5", s.expression)
        Assert.Equal("The absolute value of #-5# is #+5#, so the absolute value symbols can be removed.", s.justification)
        ' Slot 0 stays Nothing; slots 1 to 3 hold the same absolute-value section.
        Assert.Equal({Nothing, t, t, t}, s.tutorial)
        ' before and after pass unchanged into startPoly and endPoly.
        Assert.Equal("+", out.startPoly)
        Assert.Equal("", out.endPoly)
    End Sub

    <Theory>
    <InlineData("2-", "")>
    <InlineData("", "*2")>
    Public Sub ParenthesesWhenOtherNeighbours(before As String, after As String)
        ' A non-empty text on either side wraps the signed value in parentheses: 3/4 gives (+3/4).
        Assert.Equal("(+3/4)", Assert.Single(New AbsOper().removeAbs(New ComplexPolyStr("3/4"), before, after).steps).expression)
    End Sub

    <Theory>
    <InlineData("x")>
    <InlineData("3-1")>
    Public Sub NoStepForVariableOrTwoTerms(inside As String)
        ' x has a letter and 3-1 splits into two terms; neither case yields a step.
        Assert.Empty(New AbsOper().removeAbs(New ComplexPolyStr(inside), "", "").steps)
    End Sub
End Class
