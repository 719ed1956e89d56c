' Holds one free-text note tied to its owning entity by BusinessEntityId.
Imports System

Public Class BusinessEntityNote
    Public Property Id As Int32
    Public Property BusinessEntityId As Int32
    Public Property Note As String

    Public Overridable Property BusinessEntity As BusinessEntity
End Class
