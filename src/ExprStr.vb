''' <summary>
''' Wraps one term's text; absNoSign strips every leading plus or minus.
''' </summary>
Public Class ExprStr
    Public str As String
    Public Sub New(ByVal str As String)
        Me.str = str
    End Sub
    Public Function absNoSign() As String
        Return str.TrimStart("+"c, "-"c)
    End Function
End Class
