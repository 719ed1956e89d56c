' Plain data record holding a preparer's name, address and contact strings, software identity
' strings and a group of option flags. It has no constructor or defaults, so Integer properties
' start at 0 and String and nullable properties start as Nothing.
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Entity.ModelConfiguration
Public Class Preparer
    Public Property Id As Integer
    ''' <summary>
    ''' Nullable, so a preparer can exist with no linked entity; Nothing here is distinct from 0.
    ''' </summary>
    Public Property PreparerEntityId As Integer?
    Public Property ProductKey As String
    Public Property SoftwareTitle As String
    Public Property ProductName As String
    Public Property PreparerFirstName As String
    Public Property PreparerLastName As String
    Public Property PreparerName2 As String
    Public Property PreparerAddress1 As String
    Public Property PreparerAddress2 As String
    Public Property PreparerCity As String
    Public Property PreparerState As String
    Public Property PreparerZipCode As String
    Public Property PreparerPhone As String
    Public Property PreparerPhoneExt As String
    Public Property PreparerFax As String
    Public Property PreparerEmail As String
    Public Property UserId As String
    Public Property PartnerWebsite As String
    ''' <summary>
    ''' Each flag is a nullable Boolean with three states: True, False, or Nothing when never set,
    ''' so a test against True treats Nothing the same as False.
    ''' </summary>
    Public Property IsAccountCreated As Boolean?
    Public Property hasTutorials As Boolean?
    Public Property IsEfileGuide As Boolean?
    Public Property IsTestPrint As Boolean?
    Public Property showEFileMessage As Boolean?
    Public Property isCorrectMessage As Boolean?
    Public Property IsEfilePromoted As Boolean?
    Public Property IsRegistered As Boolean?
    Public Property InstallGuid As String
    Public Property ErrorLink As String
    Public Property IsUsed As Boolean?
    Public Property PartnerSite As String
End Class
