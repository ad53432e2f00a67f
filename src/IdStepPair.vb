' Plain data holder for two public strings, id and stepId; both default to Nothing.
Imports System.Math
Imports System.Array
Public Class IdStepPair
    Public id As String
    Public stepId As String
End Class
