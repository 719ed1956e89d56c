' Holds one party's identity, address, contact and tax id data, with a group of fields prefixed
' Comp and another prefixed Pers that splits a person's name into last, first, middle and suffix.
' Related notes, filers and recipients hang off it through three collections.
Imports System
Imports System.Collections.Generic

Public Class BusinessEntity
    Public Property Id As Int32
    Public Property EntityName1 As String
    Public Property EntityName2 As String
    Public Property EntityType As String
    Public Property Description As String
    Public Property AddressStreetLine1 As String
    Public Property AddressStreetLine2 As String
    Public Property AddressCity As String
    Public Property AddressStateOrProvince As String
    Public Property AddressPostalCode As String
    Public Property AddressCountryCode As String
    Public Property Phone As String
    Public Property Fax As String
    Public Property EMail As String
    Public Property TaxId As String
    ''' <summary>
    ''' Nullable, so an unset value stays Nothing and is kept apart from an explicit False.
    ''' </summary>
    Public Property IsTaxIdSSN As Nullable(Of Boolean)
    Public Property CompOfficeCode As String
    Public Property CompContactName As String
    Public Property CompContactEmail As String
    Public Property CompKindOfPayer As String
    Public Property CompKindOfEmployer As String
    Public Property CompIsSelfComp As Nullable(Of Boolean)
    Public Property PersNameLast As String
    Public Property PersNameFirst As String
    Public Property PersNameMiddle As String
    Public Property PersNameSuffix As String
    Public Property ControlId As String
    Public Property StateId As String

    ''' <summary>
    ''' Each collection starts as an empty HashSet, so items can be added without a null check, and
    ''' an item already in the set is not added twice.
    ''' </summary>
    Public Overridable Property BusinessEntityNotes As ICollection(Of BusinessEntityNote) = New HashSet(Of BusinessEntityNote)
    Public Overridable Property Filers As ICollection(Of Filer) = New HashSet(Of Filer)
    Public Overridable Property Recipients As ICollection(Of Recipient) = New HashSet(Of Recipient)
End Class
