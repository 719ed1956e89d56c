''' <summary>
''' Holds one record of identifying text and amounts as plain settable properties, with no logic or
''' validation of its own.
''' </summary>
Public Class vw_IrsFormW2Totals
  Public Property Id As Integer
  Public Property P_NAME As String
  ''' <summary>
  ''' Boolean? allows Nothing as a third state, separate from False.
  ''' </summary>
  Public Property FINISHED As Boolean?
  Public Property P_NAME2 As String
  Public Property Location As String
  Public Property FEDERALID As String
  ''' <summary>
  ''' Each amount from here on is Decimal?, so an absent value is Nothing rather than zero, and sums
  ''' need If(x, 0D).
  ''' </summary>
  Public Property WAGES As Decimal?
  Public Property FEDTX_WH As Decimal?
  Public Property SS_WAGES As Decimal?
  Public Property SSTX_WH As Decimal?
  Public Property MED_WAGES As Decimal?
  Public Property MEDTX_WH As Decimal?
  Public Property SS_TIPS As Decimal?
  Public Property ALLOC_TPS As Decimal?
  Public Property DEP_BENF As Decimal?
  Public Property NON_PLAN As Decimal?
  Public Property AmtA As Decimal?
  Public Property AmtB As Decimal?
  Public Property AmtC As Decimal?
  Public Property AmtD As Decimal?
  Public Property STWGS_LN1 As Decimal?
  Public Property STWGS_LN2 As Decimal?
  Public Property STTX_LN1 As Decimal?
  Public Property STTX_LN2 As Decimal?
  Public Property LOCWG_LN1 As Decimal?
  Public Property LOCWG_LN2 As Decimal?
  Public Property LOCTX_LN2 As Decimal?
  Public Property LOCTX_LN1 As Decimal?
  ''' <summary>
  ''' Nothing here means no count was set, unlike a count of zero.
  ''' </summary>
  Public Property CountOfCOMPFEDID As Integer?
End Class
