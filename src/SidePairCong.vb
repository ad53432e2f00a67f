' Plain data holder for two side strings plus a congruent flag, which defaults to False.
Imports System.Math
Imports System.Array
Public Class SidePairCong
    Public side1 As String
    Public side2 As String
    Public congruent As Boolean
End Class
