Imports System.ComponentModel

Namespace Enums
    ''' <summary>
    ''' W-3 box b "Kind of Employer". Names used by the forms for the same box share a value and a
    ''' description.
    ''' </summary>
    Public Enum KindOfEmployerEnum
        <Description("None apply")> NONE_APPLY = 1
        <Description("None apply")> NotApplicable = 1
        <Description("501c non-govt.")> Is501C = 2
        <Description("501c non-govt.")> NonGovernment501 = 2
        <Description("State/local non-501c")> STATE_LOCAL_Non_501C = 3
        <Description("State/local non-501c")> NonGovernmentNon501 = 3
        <Description("State/local 501c")> STATE_LOCAL_501C = 4
        <Description("State/local 501c")> Government501 = 4
        <Description("Federal govt.")> FEDERAL_GOV = 5
        <Description("Federal govt.")> Federal = 5
    End Enum
End Namespace
