' Pairs an id with one alignment measure kept as text.
Imports System

Public Class FormAlignment

    Public Property Id As Int32
    Public Property AlignmentMeasure As String
End Class
