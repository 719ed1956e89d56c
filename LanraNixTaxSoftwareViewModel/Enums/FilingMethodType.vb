Imports System.ComponentModel

Namespace Enums

    ''' <summary>
    ''' Paper and Efile have the same values as in FilingMethodEnum, which also has All.
    ''' </summary>
    Public Enum FilingMethodType
        <Description("Paper")> Paper = 0
        <Description("E-File")> Efile = 1
    End Enum

End Namespace
