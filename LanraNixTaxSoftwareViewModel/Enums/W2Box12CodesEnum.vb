Imports System.ComponentModel

Namespace Enums

    ''' <summary>
    ''' Values run 1 to 27 in list order, while the letters skip I, O, U, X and CC, so a value is
    ''' not the letter's place in the alphabet: J is 9, P is 14 and AA is 23.
    ''' </summary>
    Public Enum W2Box12CodesEnum
        ''' <summary>
        ''' None is 0 and its description is empty, unlike every other member, whose description
        ''' starts with its own name and " - ".
        ''' </summary>
        <Description("")> None = 0
        <Description("A - Uncollected SS tax on tips")> A = 1
        <Description("B - Uncollected Medicare tax on tips")> B = 2
        <Description("C - Group-term life insurance over $50,000")> C = 3
        <Description("D - 401(k) elective deferrals")> D = 4
        <Description("E - 403(b) elective deferrals")> E = 5
        <Description("F - 408(k)(6) SEP deferrals")> F = 6
        <Description("G - 457(b) deferrals")> G = 7
        <Description("H - 501(c)(18)(D) deferrals")> H = 8
        <Description("J - Nontaxable sick pay")> J = 9
        <Description("K - Excise tax on golden parachute")> K = 10
        <Description("L - Employee business expense reimbursements")> L = 11
        <Description("M - Uncollected SS tax on group-term life")> M = 12
        <Description("N - Uncollected Medicare tax on group-term life")> N = 13
        <Description("P - Excludable moving expense reimbursements")> P = 14
        <Description("Q - Nontaxable combat pay")> Q = 15
        <Description("R - Archer MSA employer contributions")> R = 16
        <Description("S - 408(p) SIMPLE deferrals")> S = 17
        <Description("T - Adoption benefits")> T = 18
        <Description("V - Income from nonstatutory stock options")> V = 19
        <Description("W - HSA employer contributions")> W = 20
        <Description("Y - 409A deferrals")> Y = 21
        <Description("Z - 409A income")> Z = 22
        ''' <summary>
        ''' The two-letter codes continue in order from 23 after Z, so inserting a member before FF
        ''' renumbers every member after it.
        ''' </summary>
        <Description("AA - Roth 401(k) contributions")> AA = 23
        <Description("BB - Roth 403(b) contributions")> BB = 24
        <Description("DD - Cost of employer-sponsored health coverage")> DD = 25
        <Description("EE - Roth 457(b) contributions")> EE = 26
        <Description("FF - QSEHRA benefits")> FF = 27
    End Enum

End Namespace
