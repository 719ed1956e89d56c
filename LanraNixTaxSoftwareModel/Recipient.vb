' Entity record linking a recipient to a business entity and a filer, with one collection for each
' IRS form data type that can belong to that recipient. The constructor fills all 25 collections
' with empty HashSets before any caller touches them, so form records can be added straight away.
' The two single navigation properties are not initialized and stay Nothing until assigned or
' loaded. Navigation members are Overridable, which lets Entity Framework substitute derived proxy
' types for them when proxy creation is enabled.
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Entity.ModelConfiguration
Public Class Recipient
    ''' <summary>
    ''' Every collection starts empty rather than Nothing, so code can call Add or loop over a
    ''' collection on a new Recipient without a null check. HashSet drops a second Add of an item
    ''' equal to one already held: adding the same IrsFormDataW2 object twice leaves Count at 1,
    ''' where equality is by reference unless that form type overrides Equals.
    ''' </summary>
    Public Sub New()
        Me.IrsFormData1099Misc = New HashSet(Of IrsFormData1099Misc)
        Me.IrsFormDataW2 = New HashSet(Of IrsFormDataW2)
        Me.IrsFormData1098 = New HashSet(Of IrsFormData1098)
        Me.IrsFormData1098t = New HashSet(Of IrsFormData1098t)
        Me.IrsFormData1099b = New HashSet(Of IrsFormData1099b)
        Me.IrsFormData1099c = New HashSet(Of IrsFormData1099c)
        Me.IrsFormData1099Div = New HashSet(Of IrsFormData1099Div)
        Me.IrsFormData1099Int = New HashSet(Of IrsFormData1099Int)
        Me.IrsFormData1099R = New HashSet(Of IrsFormData1099R)
        Me.IrsFormData1099S = New HashSet(Of IrsFormData1099S)
        Me.IrsFormData5498Esa = New HashSet(Of IrsFormData5498Esa)
        Me.IrsFormData1099A = New HashSet(Of IrsFormData1099A)
        Me.IrsFormData1099Cap = New HashSet(Of IrsFormData1099Cap)
        Me.IrsFormData1098E = New HashSet(Of IrsFormData1098E)
        Me.IrsFormData1099G = New HashSet(Of IrsFormData1099G)
        Me.IrsFormData1099Ltc = New HashSet(Of IrsFormData1099Ltc)
        Me.IrsFormData1099Oid = New HashSet(Of IrsFormData1099Oid)
        Me.IrsFormData1099Patr = New HashSet(Of IrsFormData1099Patr)
        Me.IrsFormData1099Q = New HashSet(Of IrsFormData1099Q)
        Me.IrsFormData1099Sa = New HashSet(Of IrsFormData1099Sa)
        Me.IrsFormData3922 = New HashSet(Of IrsFormData3922)
        Me.IrsFormData5498 = New HashSet(Of IrsFormData5498)
        Me.IrsFormData5498Sa = New HashSet(Of IrsFormData5498Sa)
        Me.IrsFormDataW2c = New HashSet(Of IrsFormDataW2c)
        Me.IrsFormDataW2g = New HashSet(Of IrsFormDataW2g)
    End Sub

    Public Property Id As Integer
    ''' <summary>
    ''' Non-nullable Integer keys, so an unset value reads 0 rather than Nothing.
    ''' </summary>
    Public Property RecipientEntityId As Integer
    Public Property FilerId As Integer
    Public Property FilerRecipientNumber As String

    ''' <summary>
    ''' Not set by the constructor, so both BusinessEntity and Filer are Nothing on a new instance
    ''' until assigned or loaded.
    ''' </summary>
    Public Overridable Property BusinessEntity As BusinessEntity
    Public Overridable Property Filer As Filer
    ''' <summary>
    ''' Setters are public, so a caller can replace the HashSet from the constructor; assigning
    ''' Nothing would make a later Add fail with a NullReferenceException.
    ''' </summary>
    Public Overridable Property IrsFormData1099Misc As ICollection(Of IrsFormData1099Misc)
    Public Overridable Property IrsFormDataW2 As ICollection(Of IrsFormDataW2)
    Public Overridable Property IrsFormData1098 As ICollection(Of IrsFormData1098)
    Public Overridable Property IrsFormData1098t As ICollection(Of IrsFormData1098t)
    Public Overridable Property IrsFormData1099b As ICollection(Of IrsFormData1099b)
    Public Overridable Property IrsFormData1099c As ICollection(Of IrsFormData1099c)
    Public Overridable Property IrsFormData1099Div As ICollection(Of IrsFormData1099Div)
    Public Overridable Property IrsFormData1099Int As ICollection(Of IrsFormData1099Int)
    Public Overridable Property IrsFormData1099R As ICollection(Of IrsFormData1099R)
    Public Overridable Property IrsFormData1099S As ICollection(Of IrsFormData1099S)
    Public Overridable Property IrsFormData5498Esa As ICollection(Of IrsFormData5498Esa)
    Public Overridable Property IrsFormData1099A As ICollection(Of IrsFormData1099A)
    Public Overridable Property IrsFormData1099Cap As ICollection(Of IrsFormData1099Cap)
    Public Overridable Property IrsFormData1098E As ICollection(Of IrsFormData1098E)
    Public Overridable Property IrsFormData1099G As ICollection(Of IrsFormData1099G)
    Public Overridable Property IrsFormData1099Ltc As ICollection(Of IrsFormData1099Ltc)
    Public Overridable Property IrsFormData1099Oid As ICollection(Of IrsFormData1099Oid)
    Public Overridable Property IrsFormData1099Patr As ICollection(Of IrsFormData1099Patr)
    Public Overridable Property IrsFormData1099Q As ICollection(Of IrsFormData1099Q)
    Public Overridable Property IrsFormData1099Sa As ICollection(Of IrsFormData1099Sa)
    Public Overridable Property IrsFormData3922 As ICollection(Of IrsFormData3922)
    Public Overridable Property IrsFormData5498 As ICollection(Of IrsFormData5498)
    Public Overridable Property IrsFormData5498Sa As ICollection(Of IrsFormData5498Sa)
    Public Overridable Property IrsFormDataW2c As ICollection(Of IrsFormDataW2c)
    Public Overridable Property IrsFormDataW2g As ICollection(Of IrsFormDataW2g)
End Class
