Imports System.ComponentModel

Namespace Enums

    ''' <summary>
    ''' Each value equals the number that opens its description, 1 through 9, and None is 0 with an
    ''' empty description.
    ''' </summary>
    Public Enum W2GBox3CodesEnum
        <Description("")> None = 0
        <Description("1 - Horse race track")> HorseRaceTrack = 1
        <Description("2 - Dog race track")> DogRaceTrack = 2
        <Description("3 - Jai-alai")> JaiAlai = 3
        <Description("4 - State-conducted lottery")> StateLottery = 4
        <Description("5 - Keno")> Keno = 5
        <Description("6 - Bingo")> Bingo = 6
        <Description("7 - Slot machines")> SlotMachines = 7
        <Description("8 - Poker tournament")> PokerTournament = 8
        ''' <summary>
        ''' Other is last at 9, so a member added after it would take 10.
        ''' </summary>
        <Description("9 - Other")> Other = 9
    End Enum

End Namespace
