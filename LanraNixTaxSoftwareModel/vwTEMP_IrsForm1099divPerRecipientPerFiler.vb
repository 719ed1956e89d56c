''' <summary>
''' Holds one flat row of filer and recipient details plus dividend, distribution and withholding
''' amounts as auto-implemented properties with no logic; other code sets and reads every value.
''' Most amounts and flags are Nullable, so an unset value stays Nothing rather than 0 or False.
''' </summary>
Public Class vwTEMP_IrsForm1099divPerRecipientPerFiler
    ''' <summary>
    ''' This is a non-nullable Int32, so it reads 0 when never assigned; PERSID behaves the same.
    ''' </summary>
    Public Property COMPFEDID As Int32
    Public Property P_NAME As String
    Public Property R_SSN As String
    Public Property R_NAME2 As String
    Public Property R_FNAME As String
    Public Property FINISHED As Nullable(Of Boolean)
    Public Property P_NAME2 As String
    Public Property Location As String
    Public Property FEDERALID As String
    Public Property P_ADDRLN1 As String
    Public Property P_ADDRLN2 As String
    Public Property FilerCity As String
    Public Property FilerState As String
    Public Property FilerZip As String
    Public Property Phone As String
    Public Property R_LNAME As String
    Public Property PERSID As Int32
    Public Property RecAddress1 As String
    Public Property RecAddress2 As String
    Public Property RecCity As String
    Public Property RecState As String
    Public Property RecZip As String
    Public Property R_MNAME As String
    Public Property R_SUFFIX As String
    Public Property ID_CLIENT As String
    Public Property ACCT_NO As String
    ''' <summary>
    ''' These Nullable Boolean flags have three states, True, False and Nothing, and a test like If
    ''' FATCA Then treats Nothing as False.
    ''' </summary>
    Public Property FATCA As Nullable(Of Boolean)
    Public Property TIN_2 As Nullable(Of Boolean)
    ''' <summary>
    ''' Summing these with + gives Nothing if any operand is Nothing, so a total across several
    ''' amounts needs GetValueOrDefault to count unset ones as 0.
    ''' </summary>
    Public Property AmtTotalDividends As Nullable(Of Decimal)
    Public Property AmtQualifiedDividends As Nullable(Of Decimal)
    Public Property AmtTotalCapital As Nullable(Of Decimal)
    Public Property AmtSec1250Gain As Nullable(Of Decimal)
    Public Property AmtSec1202Gain As Nullable(Of Decimal)
    Public Property AmtCollectibles As Nullable(Of Decimal)
    Public Property AmtNonDividend As Nullable(Of Decimal)
    Public Property AmtFederalTax As Nullable(Of Decimal)
    Public Property AmtExpenses As Nullable(Of Decimal)
    Public Property AmtForeignTax As Nullable(Of Decimal)
    Public Property CountryPossession As String
    Public Property AmtCashLiquidation As Nullable(Of Decimal)
    Public Property AmtNonCashLiquidation As Nullable(Of Decimal)
    Public Property AmtExemptInterest As Nullable(Of Decimal)
    Public Property AmtBondInterest As Nullable(Of Decimal)
    ''' <summary>
    ''' Only two numbered sets of state, state ID and state tax withheld exist, so one instance
    ''' holds at most two state entries.
    ''' </summary>
    Public Property State1 As String
    Public Property State2 As String
    Public Property StateIDNo1 As String
    Public Property StateIDNo2 As String
    Public Property StateTaxWithheld1 As Nullable(Of Decimal)
    Public Property StateTaxWithheld2 As Nullable(Of Decimal)
    Public Property IsVoid As Nullable(Of Boolean)
    Public Property IsCorrected As Nullable(Of Boolean)
End Class
