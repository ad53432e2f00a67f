' Plain data holder for two public strings, name and stepId; both default to Nothing.
Imports System.Math
Imports System.Array
Public Class SegStepPair
    Public name As String
    Public stepId As String
End Class
