' Holds 1094B form data for one filer: total form count, contact title and filing text.
Imports System

Public Class IrsFormData1094B
    Public Property Id As Int32
    Public Property FilerId As Int32
    Public Property TotalFormCount As Int32
    Public Property ContactTitle As String
    Public Property FILING As String

End Class
