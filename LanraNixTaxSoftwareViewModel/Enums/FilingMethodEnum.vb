Namespace Enums

    ''' <summary>
    ''' Paper and Efile match FilingMethodType; All = 2 has no counterpart there.
    ''' </summary>
    Public Enum FilingMethodEnum
        Paper = 0
        Efile = 1
        All = 2
    End Enum

End Namespace
