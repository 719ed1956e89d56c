Imports System.ComponentModel

Namespace Enums

    ''' <summary>
    ''' No values are given, so members are numbered from 0 in the order listed: AL is 0, CA 4, NY
    ''' 32, TX 43 and WY 50, giving 51 members with DC included.
    ''' </summary>
    Public Enum UsaStateEnum
        ''' <summary>
        ''' The list is in alphabetical order of the Description names, not of the codes, which is
        ''' why IA follows IN. Inserting or reordering a member changes the number of every member
        ''' after it.
        ''' </summary>
        <Description("Alabama")> AL
        <Description("Alaska")> AK
        <Description("Arizona")> AZ
        <Description("Arkansas")> AR
        <Description("California")> CA
        <Description("Colorado")> CO
        <Description("Connecticut")> CT
        <Description("Delaware")> DE
        ''' <summary>
        ''' DC is 8, placed between Delaware and Florida by its full name.
        ''' </summary>
        <Description("District of Columbia")> DC
        <Description("Florida")> FL
        <Description("Georgia")> GA
        <Description("Hawaii")> HI
        <Description("Idaho")> ID
        <Description("Illinois")> IL
        ''' <summary>
        ''' IN, ME and OR are bracketed because they are Visual Basic keywords; the brackets are not
        ''' part of the name.
        ''' </summary>
        <Description("Indiana")> [IN]
        <Description("Iowa")> IA
        <Description("Kansas")> KS
        <Description("Kentucky")> KY
        <Description("Louisiana")> LA
        <Description("Maine")> [ME]
        <Description("Maryland")> MD
        <Description("Massachusetts")> MA
        <Description("Michigan")> MI
        <Description("Minnesota")> MN
        <Description("Mississippi")> MS
        <Description("Missouri")> MO
        <Description("Montana")> MT
        <Description("Nebraska")> NE
        <Description("Nevada")> NV
        <Description("New Hampshire")> NH
        <Description("New Jersey")> NJ
        <Description("New Mexico")> NM
        <Description("New York")> NY
        <Description("North Carolina")> NC
        <Description("North Dakota")> ND
        <Description("Ohio")> OH
        <Description("Oklahoma")> OK
        <Description("Oregon")> [OR]
        <Description("Pennsylvania")> PA
        <Description("Rhode Island")> RI
        <Description("South Carolina")> SC
        <Description("South Dakota")> SD
        <Description("Tennessee")> TN
        <Description("Texas")> TX
        <Description("Utah")> UT
        <Description("Vermont")> VT
        <Description("Virginia")> VA
        <Description("Washington")> WA
        <Description("West Virginia")> WV
        <Description("Wisconsin")> WI
        <Description("Wyoming")> WY
    End Enum

End Namespace
