''' <summary>
''' Holds one flat record as auto-implemented properties with no logic or validation, so every value
''' is set and read by outside code.
''' </summary>
Public Class vwTEMP_IrsForm1099bPerRecipientPerFiler

    ''' <summary>
    ''' COMPFEDID and PERSID are the only non-nullable value-type properties, so an unset record
    ''' reads 0 here rather than Nothing.
    ''' </summary>
    Public Property COMPFEDID As Integer
    Public Property P_NAME As String
    Public Property R_SSN As String
    Public Property R_NAME2 As String
    Public Property R_FNAME As String
    ''' <summary>
    ''' Nullable Boolean flags like this one have three states, and Nothing is distinct from False,
    ''' so callers need HasValue or GetValueOrDefault before using it as a condition.
    ''' </summary>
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
    Public Property PERSID As Integer
    Public Property RecAddress1 As String
    Public Property RecAddress2 As String
    Public Property RecCity As String
    Public Property RecState As String
    Public Property RecZip As String
    Public Property R_MNAME As String
    Public Property R_SUFFIX As String
    Public Property ID_CLIENT As String
    Public Property ACCT_NO As String
    Public Property FATCA As Nullable(Of Boolean)
    Public Property TIN_2 As Nullable(Of Boolean)
    Public Property CUSIP As String
    Public Property FORM8949Code As String
    Public Property FORM8949CodeDescription As String
    Public Property PropertyDescription As String
    ''' <summary>
    ''' The dates are nullable, so a missing date stays Nothing instead of DateTime.MinValue.
    ''' </summary>
    Public Property DateAcquired As Nullable(Of DateTime)
    Public Property DateSold As Nullable(Of DateTime)
    ''' <summary>
    ''' Amounts are Nullable(Of Decimal), and VB arithmetic with Nothing yields Nothing: for
    ''' example, Proceeds 100 minus Costs Nothing gives Nothing, not 100.
    ''' </summary>
    Public Property Proceeds As Nullable(Of Decimal)
    Public Property Costs As Nullable(Of Decimal)
    Public Property Market As Nullable(Of Decimal)
    Public Property WashSales As Nullable(Of Decimal)
    Public Property ShortTerm As Nullable(Of Boolean)
    Public Property LongTerm As Nullable(Of Boolean)
    Public Property Ordinary As Nullable(Of Boolean)
    Public Property IrsReported As Nullable(Of Boolean)
    Public Property FedTax As Nullable(Of Decimal)
    Public Property Noncovered As Nullable(Of Boolean)
    Public Property GrossProceeds As Nullable(Of Boolean)
    Public Property NetProceeds As Nullable(Of Boolean)
    Public Property LossNotAllowed As Nullable(Of Boolean)
    Public Property CurrentClosedContract As Nullable(Of Decimal)
    Public Property PriorOpenContract As Nullable(Of Decimal)
    Public Property CurrentOpenContract As Nullable(Of Decimal)
    Public Property AggregateProfit As Nullable(Of Decimal)
    Public Property Collectibles As Nullable(Of Boolean)
    Public Property Bartering As Nullable(Of Decimal)

    ''' <summary>
    ''' State values come in fixed numbered pairs, each with its own ID and tax amount, and there is
    ''' no collection, so a third state has no slot.
    ''' </summary>
    Public Property State1 As String
    Public Property State2 As String
    Public Property StateIdNo1 As String
    Public Property StateIdNo2 As String
    Public Property StateTax1 As Nullable(Of Decimal)
    Public Property StateTax2 As Nullable(Of Decimal)

    ''' <summary>
    ''' As with the other flags, Nothing here means neither void nor not void until the caller
    ''' chooses a default.
    ''' </summary>
    Public Property IsVoid As Nullable(Of Boolean)
    Public Property IsCorrected As Nullable(Of Boolean)

End Class
