' Holds per-payer totals for four kinds of form as plain property bags with no logic, so outside
' code sets and reads every value. Each class repeats the same six identifying properties, Id
' through FEDERALID, then adds its own amount columns and an integer count. Amounts and counts are
' nullable, so a missing value stays Nothing instead of becoming zero, and code that sums them
' must handle Nothing itself.
#Region "1099int"

''' <summary>
''' Only Id is non-nullable, so a new instance starts with Id 0 and every other property Nothing.
''' </summary>
Public Class vw_IrsForm1099IntTotals

    Public Property Id As Int32
    Public Property P_NAME As String
    ''' <summary>
    ''' A nullable Boolean has three states: True, False, or Nothing when unset.
    ''' </summary>
    Public Property FINISHED As Boolean?
    Public Property P_NAME2 As String
    Public Property Location As String
    Public Property FEDERALID As String
    Public Property Interest As Decimal?
    Public Property Penalty As Decimal?
    Public Property SavingBonds As Decimal?
    Public Property FederalTax As Decimal?
    Public Property Investment As Decimal?
    Public Property ForeignTax As Decimal?
    Public Property TaxExempt As Decimal?
    ''' <summary>
    ''' The brackets are needed because Private is a Visual Basic keyword; callers still write
    ''' .Private to reach it.
    ''' </summary>
    Public Property [Private] As Decimal?
    Public Property Market As Decimal?
    Public Property BondPremium As Decimal?
    Public Property Treasury As Decimal?
    Public Property TaxExemptBond As Decimal?
    Public Property StateTax1 As Decimal?
    Public Property StateTax2 As Decimal?
    ''' <summary>
    ''' This class and the misc-form class name their count CountOfCOMPFEDID, while the two classes
    ''' below use FormCount, so shared code cannot read the count under one name.
    ''' </summary>
    Public Property CountOfCOMPFEDID As Int32?

End Class

#End Region

#Region "1099misc"

Public Class vw_IrsForm1099miscTotals

    Public Property Id As Int32
    Public Property P_NAME As String
    Public Property FINISHED As Boolean?
    Public Property P_NAME2 As String
    Public Property Location As String
    Public Property FEDERALID As String
    Public Property RENTS As Decimal?
    Public Property ROYALTY As Decimal?
    Public Property OTHER_INC As Decimal?
    Public Property FEDTX_WH As Decimal?
    Public Property FISH_BOAT As Decimal?
    Public Property MED_PMTS As Decimal?
    Public Property NONEE_COM As Decimal?
    Public Property SUB_PMTS As Decimal?
    Public Property CROP_INS As Decimal?
    Public Property PARACHUTE As Decimal?
    Public Property ATTORNEYPAID As Decimal?
    Public Property Deferral409A As Decimal?
    Public Property Income409A As Decimal?
    Public Property STATETX1 As Decimal?
    Public Property STATETX2 As Decimal?
    Public Property STATEINC1 As Decimal?
    Public Property STATEINC2 As Decimal?
    Public Property CountOfCOMPFEDID As Int32?

End Class
#End Region

#Region "1099r"

''' <summary>
''' State and local amounts come in numbered pairs, 1 and 2, giving two entries of each.
''' </summary>
Public Class vw_IrsForm1099rTotals

    Public Property Id As Int32
    Public Property P_NAME As String
    Public Property FINISHED As Boolean?
    Public Property P_NAME2 As String
    Public Property Location As String
    Public Property FEDERALID As String
    Public Property GrossDistribution As Decimal?
    Public Property TaxableNotDetermined As Decimal?
    Public Property CapitalGain As Decimal?
    Public Property FederalTax As Decimal?
    Public Property Insurance As Decimal?
    Public Property Securities As Decimal?
    Public Property AmtOther As Decimal?
    Public Property TotalContribution As Decimal?
    Public Property AmtToIRR As Decimal?
    Public Property StateTax1 As Decimal?
    Public Property StateTax2 As Decimal?
    Public Property StateDistrib1 As Decimal?
    Public Property StateDistrib2 As Decimal?
    Public Property LocalTax1 As Decimal?
    Public Property LocalTax2 As Decimal?
    Public Property LocalDistrib1 As Decimal?
    Public Property LocalDistrib2 As Decimal?
    Public Property FormCount As Int32?

End Class

#End Region

#Region "1099s"

Public Class vw_IrsForm1099sTotals

    Public Property Id As Int32
    Public Property P_NAME As String
    Public Property FINISHED As Boolean?
    Public Property P_NAME2 As String
    Public Property Location As String
    Public Property FEDERALID As String
    Public Property Proceeds As Decimal?
    Public Property RealEstate As Decimal?
    Public Property FormCount As Int32?

End Class

#End Region
