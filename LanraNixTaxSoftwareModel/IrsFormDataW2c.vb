''' <summary>
''' Holds one wage-and-tax correction record as plain properties with no logic of its own, tied to a
''' recipient through RecipientId and the Recipient property. Nearly every form box appears twice,
''' as a Reported value and a Correct value, so a consumer compares each pair to find what changed.
''' Amounts are nullable decimals so a blank box stays Nothing instead of becoming zero, while
''' checkboxes and status flags are plain Booleans that default to False. Coded items and state rows
''' are flattened into lettered and numbered property sets rather than collections, so adding a slot
''' means adding properties.
''' </summary>
Public Class IrsFormDataW2c

    Public Property Id As Integer

    ''' <summary>
    ''' Holds the integer key of the Recipient property declared at the end, which is Overridable so
    ''' a derived class can supply the related object.
    ''' </summary>
    Public Property RecipientId As Integer
	''' <summary>
	''' Nullable, so a correction can exist with no linked form-data record, reading Nothing rather
	''' than 0.
	''' </summary>
	Public Property RecipientIrsFormDataId As System.Nullable(Of Integer)


    ''' <summary>
    ''' A plain Integer, so a record built without setting it reads 0.
    ''' </summary>
    Public Property YearCorrected As Integer

    'name/ssn correction
    Public Property IsCorrectedNameOrSSN As Boolean


    ' not corrected - use employeee tables
    Public Property ReportedSSN As String


    ' not corrected - use employeee tables
    Public Property ReportedName As String


    'wages and withholding
    Public Property WagesReported As System.Nullable(Of Decimal)


    ''' <summary>
    ''' Compared with WagesReported; WagesReported 0D with WagesCorrect Nothing is a reported zero
    ''' and a blank correction, not two zeros.
    ''' </summary>
    Public Property WagesCorrect As System.Nullable(Of Decimal)


    Public Property FederalTaxReported As System.Nullable(Of Decimal)


    Public Property FederalTaxCorrect As System.Nullable(Of Decimal)


    Public Property SSwagesReported As System.Nullable(Of Decimal)


    Public Property SSwagesCorrect As System.Nullable(Of Decimal)


    Public Property SStaxReported As System.Nullable(Of Decimal)


    Public Property SStaxCorrect As System.Nullable(Of Decimal)


    Public Property MedicareWagesReported As System.Nullable(Of Decimal)


    Public Property MedicareWagesCorrect As System.Nullable(Of Decimal)

    Public Property MedicareTaxReported As System.Nullable(Of Decimal)

    Public Property MedicareTaxCorrect As System.Nullable(Of Decimal)

    Public Property SStipsReported As System.Nullable(Of Decimal)

    Public Property SStipsCorrect As System.Nullable(Of Decimal)

    Public Property AllocatedTipsReported As System.Nullable(Of Decimal)

    Public Property AllocatedTipsCorrect As System.Nullable(Of Decimal)

    Public Property DependentCareReported As System.Nullable(Of Decimal)

    Public Property DependentCareCorrect As System.Nullable(Of Decimal)

    ' carried from original
    Public Property NonqualifiedPlansReported As System.Nullable(Of Decimal)


    Public Property NonqualifiedPlansCorrect As System.Nullable(Of Decimal)


    'W2
    Public Property ReportedCodeA As String

    ''' <summary>
    ''' Each letter A to D is one coded slot spread over code, amount and year; slot B is
    ''' ReportedCodeB, ReportedAmtB and ReportedCodeBYear against their Correct twins.
    ''' </summary>
    Public Property CorrectCodeA As String

    Public Property ReportedCodeB As String
    Public Property CorrectCodeB As String


    Public Property ReportedCodeC As String
    Public Property CorrectCodeC As String


    Public Property ReportedCodeD As String


    Public Property CorrectCodeD As String


    ''' <summary>
    ''' Amounts are nullable while codes are strings, so a slot can carry a code with no amount.
    ''' </summary>
    Public Property ReportedAmtA As System.Nullable(Of Decimal)


    Public Property CorrectAmtA As System.Nullable(Of Decimal)


    Public Property ReportedAmtB As System.Nullable(Of Decimal)


    Public Property CorrectAmtB As System.Nullable(Of Decimal)


    Public Property ReportedAmtC As System.Nullable(Of Decimal)


    Public Property CorrectAmtC As System.Nullable(Of Decimal)


    Public Property ReportedAmtD As System.Nullable(Of Decimal)


    Public Property CorrectAmtD As System.Nullable(Of Decimal)

    'Codes
    Public Property ReportedCodeAyear As String


    ''' <summary>
    ''' Years here are strings, unlike YearCorrected, so an empty slot reads Nothing.
    ''' </summary>
    Public Property CorrectCodeAyear As String


    Public Property ReportedCodeBYear As String


    Public Property CorrectCodeBYear As String


    Public Property ReportedCodeCYear As String


    Public Property CorrectCodeCYear As String


    Public Property ReportedCodeDYear As String


    Public Property CorrectCodeDYear As String


    'checkboxes
    Public Property IsStatutoryEmployeeReported As Boolean


    ''' <summary>
    ''' Not nullable, so an unset checkbox and an unchecked one both read False.
    ''' </summary>
    Public Property IsStatutoryEmployeeCorrect As Boolean


    Public Property IsRetirementPlanReported As Boolean


    Public Property IsRetirementPlanCorrect As Boolean


    Public Property IsThirdPartySickPayReported As Boolean


    Public Property IsThirdPartySickPayCorrect As Boolean


    'states and other breakdown

    Public Property OtherLine1Reported As String


    Public Property OtherLine1Correct As String


    Public Property OtherLine2Reported As String


    Public Property OtherLine2Correct As String


    Public Property OtherLine3Reported As String


    Public Property OtherLine3Correct As String


    ''' <summary>
    ''' Two state rows follow, suffixes 1 and 2, each with code, id, state and local wages and tax,
    ''' and locality name in Reported and Correct form.
    ''' </summary>
    Public Property StateCode1Reported As String


    Public Property StateCode1Correct As String


    Public Property StateId1Reported As String


    Public Property StateId1Correct As String


    Public Property AmtStateWages1Reported As System.Nullable(Of Decimal)


    Public Property AmtStateWages1Correct As System.Nullable(Of Decimal)


    Public Property AmtStateTax1Reported As System.Nullable(Of Decimal)


    Public Property AmtStateTax1Correct As System.Nullable(Of Decimal)


    Public Property AmtLocalWages1Reported As System.Nullable(Of Decimal)


    Public Property AmtLocalWages1Correct As System.Nullable(Of Decimal)


    Public Property AmtLocalTax1Reported As System.Nullable(Of Decimal)


    Public Property AmtLocalTax1Correct As System.Nullable(Of Decimal)


    Public Property LocalityName1Reported As String


    Public Property LocalityName1Correct As String


    Public Property StateCode2Reported As String


    Public Property StateCode2Correct As String


    Public Property StateId2Reported As String

    Public Property StateId2Correct As String


    Public Property AmtStateWages2Reported As System.Nullable(Of Decimal)


    Public Property AmtStateWages2Correct As System.Nullable(Of Decimal)


    Public Property AmtStateTax2Reported As System.Nullable(Of Decimal)


    Public Property AmtStateTax2Correct As System.Nullable(Of Decimal)


    Public Property AmtLocalWages2Reported As System.Nullable(Of Decimal)


    Public Property AmtLocalWages2Correct As System.Nullable(Of Decimal)


    Public Property AmtLocalTax2Reported As System.Nullable(Of Decimal)


    Public Property AmtLocalTax2Correct As System.Nullable(Of Decimal)


    Public Property LocalityName2Reported As String
    Public Property LocalityName2Correct As String


    ''' <summary>
    ''' A new instance starts unprinted, unfinished and not marked for e-filing.
    ''' </summary>
    Public Property IsPrinted As Boolean

    Public Property ClientId As String
	
    Public Property IsFinished As Boolean
	
    Public Property IsEFile As Boolean 


    'Foriegn Key
    Public Overridable Property Recipient As Recipient

End Class
