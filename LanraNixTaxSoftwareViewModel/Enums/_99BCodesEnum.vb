Imports System.ComponentModel

Namespace Enums

    Public Enum _99BCodesEnum
        <Description("")> None = 0
        <Description("A")> A = 1
        <Description("B")> B = 2
        <Description("D")> D = 3
        <Description("E")> E = 4
        <Description("X")> X = 5
    End Enum

End Namespace
