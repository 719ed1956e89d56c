' Holds one flat record of filer identity and address, recipient identity and address, account
' number, and distribution, withholding, state and local amounts with their flags; it has
' properties only, with no logic or validation of its own.
Imports Microsoft.VisualBasic
Imports System.Data.Entity

Public Class vwTEMP_IrsForm1099rPerRecipientPerFiler

#Region "Properties"
    ''' <summary>
    ''' COMPFEDID and PERSID are non-nullable Int32, so they read 0 rather than Nothing when never
    ''' set.
    ''' </summary>
    Public Property COMPFEDID As Int32
    Public Property P_NAME As String
    Public Property P_NAME2 As String
    Public Property Location As String
    Public Property FEDERALID As String
    Public Property P_ADDRLN1 As String
    Public Property P_ADDRLN2 As String
    Public Property FilerCity As String
    Public Property FilerState As String
    Public Property FilerZip As String
    Public Property Phone As String
    Public Property R_SSN As String
    Public Property PERSID As Int32
    Public Property ID_CLIENT As String
    ''' <summary>
    ''' This and the other Boolean? flags have three states: True, False, or Nothing when no value
    ''' was set, so a caller must decide whether Nothing counts as False.
    ''' </summary>
    Public Property FINISHED As Boolean?
    Public Property R_FNAME As String
    Public Property R_LNAME As String
    Public Property R_MNAME As String
    Public Property R_SUFFIX As String
    Public Property R_NAME2 As String
    Public Property RecAddress1 As String
    Public Property RecAddress2 As String
    Public Property RecCity As String
    Public Property RecState As String
    Public Property RecZip As String
    Public Property ACCT_NO As String
    Public Property FATCA As Boolean?
    ''' <summary>
    ''' Amounts are Decimal?, so a missing amount (Nothing) stays distinct from an amount of zero.
    ''' </summary>
    Public Property AmtGrossDistribution As Decimal?
    Public Property AmtTaxable As Decimal?
    Public Property IsNotDetermined As Boolean?
    Public Property IsTotalDistribution As Boolean?
    Public Property AmtCapitalGain As Decimal?
    Public Property AmtFederalTax As Decimal?
    Public Property AmtInsurance As Decimal?
    Public Property AmtSecurities As Decimal?
    Public Property DistributionCode As String
    Public Property IsIRASEPSIMPLE As Boolean?
    Public Property AmtOther As Decimal?
    ''' <summary>
    ''' Percentages are whole-number Int32? values with no range enforced here, so values below 0 or
    ''' above 100 are accepted.
    ''' </summary>
    Public Property PercentOther As Int32?
    Public Property YourPercentage As Int32?
    Public Property AmtTotalContribution As Decimal?
    Public Property AmtToIRR As Decimal?
    Public Property FirstYearOfRoth As Int32?
    ''' <summary>
    ''' State and local fields come in numbered pairs, each suffix describing one jurisdiction; they
    ''' are independent properties, and nothing here keeps a pair's fields in step.
    ''' </summary>
    Public Property StateTaxWithheld1 As Decimal?
    Public Property StateTaxWithheld2 As Decimal?
    Public Property State1 As String
    Public Property State2 As String
    Public Property StateIdNo1 As String
    Public Property StateIdNo2 As String
    Public Property StateDistribution1 As Decimal?
    Public Property StateDistribution2 As Decimal?
    Public Property LocalTaxWithheld1 As Decimal?
    Public Property LocalTaxWithheld2 As Decimal?
    Public Property Local1 As String
    Public Property Local2 As String
    Public Property LocalDistribution1 As Decimal?
    Public Property LocalDistribution2 As Decimal?
    Public Property IsVoid As Boolean?
    Public Property IsCorrected As Boolean?

#End Region

End Class 'vwTEMP_IrsForm1099rPerRecipientPerFiler
