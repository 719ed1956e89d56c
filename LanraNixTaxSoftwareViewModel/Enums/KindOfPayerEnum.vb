Imports System.ComponentModel

Namespace Enums
    ''' <summary>
    ''' W-3 box b "Kind of Payer". Names used by the forms for the same box share a value and a
    ''' description.
    ''' </summary>
    Public Enum KindOfPayerEnum
        <Description("941")> EMPLOYER_SUI = 1
        <Description("941")> Kind941 = 1
        <Description("Military")> MILITARY = 2
        <Description("Military")> KindMilitary = 2
        <Description("943")> AGRICULTURE = 3
        <Description("943")> Kind943 = 3
        <Description("944")> EMPLOYER_FUI = 4
        <Description("944")> Kind944 = 4
        <Description("CT-1")> RAILROAD_RETIREMENT = 5
        <Description("CT-1")> CT1 = 5
        <Description("Hshld. emp.")> HOUSEHOLDS = 6
        <Description("Hshld. emp.")> HSHLD = 6
        <Description("Medicare govt. emp.")> MEDICARE = 7
    End Enum
End Namespace
