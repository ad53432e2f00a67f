''' <summary>
''' Builds a step record for removing absolute-value bars, but only when hasVariableNoConst is false
''' and the inside holds exactly one term; that step replaces the bars with "+" and the term's
''' absNoSign value, while any other input returns an empty StepHolder.
''' </summary>
Public MustInherit Class AbsOperBase
    Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder
        Dim out As New StepHolder(Nothing)
        Dim result As String
        Dim tutorialSection As String
        If (Not insideAbs.hasVariableNoConst) Then
            If (insideAbs.numberOfTerms = 1) Then
                Dim value As New ExprStr(insideAbs.getExpr(0).str)
                out.startPoly = beforeabs
                out.endPoly = afterabs
                tutorialSection = "The_Real_Number_System.htm#Absolute_Value"
                result = "+" & value.absNoSign()
                Dim justification As String = "The absolute value of " & "#" & value.str & "# is " & "#" & result & "#" & ", " & "so the absolute value symbols can be removed."
                ' Parentheses are left off only when nothing or a lone "+" comes before and
                ' nothing comes after; a leading "-", for example, gives "(" & result & ")" so the
                ' sign stays separate.
                If ((beforeabs = "" Or beforeabs = "+") And afterabs = "") Then
                    out.add(result, justification, 1, insideAbs.str, tutorialSection, False, False, False)
                Else
                    out.add("(" & result & ")", justification, 1, insideAbs.str, tutorialSection, False, False, False)
                End If
                ' Steps 2 and 3 get the same tutorial section as the added step.
                out.setTutorialLastStep(2, tutorialSection)
                out.setTutorialLastStep(3, tutorialSection)
            End If
        End If
        ' Also returned when no step was added, with startPoly and endPoly never set.
        Return out
    End Function
End Class
