Option Explicit On
Option Strict Off

Imports LanraNix.Utilities
Imports LanraNix.Utilities.WinForms
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.EfileService

#If TWOFTEN_SEBOST = False Then

Imports CrystalDecisions.CrystalReports.Engine

#End If


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class IrsForm1099miscUC
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause on these fields attach automatically, and
    ''' assigning a different control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents chkIsCorrected As CheckBox
    ''' <summary>
    ''' Like chkIsCorrected, these checkbox fields are Friend, so any code in the same assembly can
    ''' read them or put a different CheckBox in them, not only this control. Their order in this
    ''' list has no effect on tab order or on which control is drawn on top; only the order in which
    ''' controls are added to a container sets those.
    ''' </summary>
    Friend WithEvents chkIsVoid As CheckBox
    Friend WithEvents chkIsSecondTaxIdNotice As CheckBox
    Friend WithEvents chkIsFatcaFilingRequirement As CheckBox
    Friend WithEvents chkHasPayerMadeDirectSalesGt5000 As CheckBox
    ''' <summary>
    ''' A TextBox field holds Nothing until an instance is assigned to it. Any code that reads or
    ''' sets Text through one of these fields before then fails with a NullReferenceException, so
    ''' code that fills the form must run after the controls exist.
    ''' </summary>
    Friend WithEvents txtPossession As TextBox
    Friend WithEvents txtForeign As TextBox
    Friend WithEvents txtRecipientNameMiddleInitial As TextBox
    Friend WithEvents txtRecipientNameLast As TextBox
    Friend WithEvents txtRecipientNameFirst As TextBox
    Friend WithEvents txtRecipientNameSuffix As TextBox
    Friend WithEvents txtSection409AIncome As TextBox
    ''' <summary>
    ''' Any Handles clause on Timer1 follows whatever instance this field holds, so replacing or
    ''' clearing it detaches those handlers from the old timer.
    ''' </summary>
    Friend WithEvents Timer1 As Timer
    Friend WithEvents txtSection409ADeferrals As TextBox
    ''' <summary>
    ''' cboAmount is the only ComboBox declared in this class, so any code here that reads a list
    ''' selection from this control goes through this one field.
    ''' </summary>
    Friend WithEvents cboAmount As ComboBox
    Friend WithEvents txtStateIncome2 As TextBox
    Friend WithEvents txtStateIncome1 As TextBox
    Friend WithEvents txtStateId2 As TextBox
    Friend WithEvents txtStateCode2 As TextBox
    Friend WithEvents txtPmtGrossProceedsToAttorney As TextBox
    Friend WithEvents txtPmtExcessGoldenParachute As TextBox
    Friend WithEvents txtStateTaxWithheld1 As TextBox
    Friend WithEvents txtStateId1 As TextBox
    Friend WithEvents txtFilerEntityName1 As TextBox
    Friend WithEvents txtFilerAddressLine1 As TextBox
    Friend WithEvents txtFilerAddressLine2 As TextBox
    Friend WithEvents txtFilerAddressCityStateZip As TextBox
    Friend WithEvents txtFilerPhone As TextBox
    Friend WithEvents txtFilerFederalTaxId As TextBox
    Friend WithEvents txtRecipientTaxId As TextBox
    Friend WithEvents txtRecipientAddressLine1 As TextBox
    Friend WithEvents txtRecipientAddressLine2 As TextBox
    Friend WithEvents txtRecipientAddressCityStateCountryPostalCode As TextBox
    Friend WithEvents txtAccountNumber As TextBox
    Friend WithEvents txtRoyalties As TextBox
    Friend WithEvents txtPmtMedicalAndHealthCare As TextBox
    Friend WithEvents txtFederalTaxWithheld As TextBox
    Friend WithEvents txtStateTaxWithheld2 As TextBox
    Friend WithEvents txtFishingBoatProceeds As TextBox
    Friend WithEvents txtNonEmployeeCompensation As TextBox
    Friend WithEvents txtPmtSubstituteInLieuOfDivOrInt As TextBox
    Friend WithEvents txtCropInsuranceProceeds As TextBox
    Friend WithEvents txtStateCode1 As TextBox
    ''' <summary>
    ''' These Label fields have the same Friend access as the input fields. Other code in the
    ''' assembly can set their Text or Visible directly without going through any method of this
    ''' control.
    ''' </summary>
    Friend WithEvents lblEfileMsg As Label
    Friend WithEvents lblInstruction As Label
    Friend WithEvents lblRecordUpdated As Label
    Friend WithEvents lblSSNMessage As Label
    Friend WithEvents lblSelect As Label
    Friend WithEvents lblTaxCount As Label
    ''' <summary>
    ''' Labels named only by number, and the Label24_n series below, keep those names as they stand.
    ''' Renaming one means changing every reference to it, including any Handles clause that names
    ''' the field.
    ''' </summary>
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txtRents As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label24_0 As Label
    Friend WithEvents lblClientId As Label
    Friend WithEvents lbId As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Panel15 As Panel
    ''' <summary>
    ''' The Panel fields cover Panel1 through Panel24 with none missing, but they are not in numeric
    ''' order, and Panel21 sits between Panel15 and Panel16. Position in this list carries no
    ''' meaning, so reordering the declarations changes nothing when the program runs.
    ''' </summary>
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Panel18 As Panel
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Panel22 As Panel
    Friend WithEvents Panel23 As Panel
    Friend WithEvents Panel24 As Panel
    Friend WithEvents txtCompanyName As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblFormYear As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label24_2 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtOtherIncome As TextBox
    Friend WithEvents Label24_12 As Label
    Friend WithEvents Label24_3 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label24_5 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label24_6 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label24_4 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label24_1 As Label
    Friend WithEvents Label27 As Label
    ''' <summary>
    ''' chkIsSsnRecipient is declared apart from the other checkboxes at the top of the list. It is
    ''' still a Friend WithEvents CheckBox like them, so where it appears here makes no difference.
    ''' </summary>
    Friend WithEvents chkIsSsnRecipient As CheckBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label24_15 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label24_16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label24_9 As Label
    Friend WithEvents Label24_11 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label24_17 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label24_7 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label24_8 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label24_10 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label24_14 As Label
    Friend WithEvents Label24_13 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label53 As Label

    ''' <summary>
    ''' These private view-model fields start as Nothing and can be set only by code inside this
    ''' class, including its other partial files. Any member access through one of them before it is
    ''' assigned throws a NullReferenceException, so code that uses selectFiler must run after the
    ''' assignment.
    ''' </summary>
    Private selectFiler As FilerVm

    ''' <summary>
    ''' Like selectFiler, _CurrMdiHostVM stays Nothing until code in this class assigns it, so reads
    ''' through it must wait until then.
    ''' </summary>
    Private _CurrMdiHostVM As MdiHostVM

    ''' <summary>
    ''' _CurrentRecipientVM follows the same rule as the fields above: it is private, starts as
    ''' Nothing and needs an assignment before any member access.
    ''' </summary>
    Private _CurrentRecipientVM As RecipientVM

    ''' <summary>
    ''' This flag is a public field, so any caller can set or clear it without this control running
    ''' any code; it starts as False.
    ''' </summary>
    Public bChange As Boolean

    ''' <summary>
    ''' BBEVM spells out its full namespace even though LanraNix.TaxSoftware.ViewModel is imported,
    ''' and the short name would resolve to the same type. Like the other view-model fields, it is
    ''' Nothing until assigned.
    ''' </summary>
    Private BBEVM As LanraNix.TaxSoftware.ViewModel.BaseBusinessEntityVm

    ''' <summary>
    ''' This counter and FillNum both start at zero and are separate fields, so changing one never
    ''' updates the other.
    ''' </summary>
    Private ReadyFillNum As Integer

    ''' <summary>
    ''' FillNum is an Integer. Under Visual Basic's default integer overflow checks, adding to it
    ''' past 2,147,483,647 raises an OverflowException instead of wrapping to a negative number.
    ''' </summary>
    Private FillNum As Integer

    ''' <summary>
    ''' Reads of payerId before the first assignment see zero.
    ''' </summary>
    Private payerId As Integer

    ''' <summary>
    ''' This is a public field rather than a property, so assigning it from outside runs no code in
    ''' this control.
    ''' </summary>
    Public _VM As IrsForm1099miscVM

End Class
