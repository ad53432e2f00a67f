''' <summary>
''' Records solution steps in order; add appends a step and fills its first tutorial section, and
''' parent links holders into a chain.
''' </summary>
Public Class StepHolder
    Public parent As StepHolder
    Public startPoly, endPoly As String
    Public steps As New List(Of SolutionStep)
    Public Sub New(ByVal parent As StepHolder)
        Me.parent = parent
    End Sub
    Public Sub add(ByVal expression As String, ByVal justification As String, ByVal kind As Integer, ByVal original As String, ByVal tutorialSection As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        steps.Add(New SolutionStep With {.expression = expression, .justification = justification, .kind = kind, .original = original, .flag1 = flag1, .flag2 = flag2, .flag3 = flag3})
        ' Only tutorial slot 1 is set here; slots 2 and 3 need setTutorialLastStep.
        setTutorialLastStep(1, tutorialSection)
    End Sub
    Public Sub setTutorialLastStep(ByVal n As Integer, ByVal tutorialSection As String)
        ' Acts on the most recent step, so at least one add must come first; n ranges 0 to 3.
        steps.Last().tutorial(n) = tutorialSection
    End Sub
End Class
' A step; tutorial(1) to tutorial(3) hold its tutorial sections.
Public Class SolutionStep
    Public expression, justification, original As String
    Public kind As Integer
    Public flag1, flag2, flag3 As Boolean
    Public tutorial(3) As String
End Class
