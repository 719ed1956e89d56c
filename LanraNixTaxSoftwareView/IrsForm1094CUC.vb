' Declares the child controls and per-instance state of a Windows Forms user control for a
' month-by-month entry grid. Each month has a pair of Yes/No check boxes, count text boxes and a
' single check box, and the grid also has numbered name and EIN boxes and single-value contact
' boxes. Every control field is WithEvents, so any Handles clause in the class binds to whichever
' control the field currently holds. The view-model, counter and flag fields below it are ordinary
' instance fields that every method of the class reads and writes.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.Enums.FieldNames
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities.View.WinForms.Utility
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
Imports System.Data.SqlClient
Imports System.ServiceModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IrsForm1094CUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds designer components that are not child controls, and stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' IsALENo and IsALEYes are independent CheckBoxes, not radio buttons, so the control allows
    ''' both to be checked at once unless code clears the other one.
    ''' </summary>
    Friend WithEvents IsALENo As CheckBox
    Friend WithEvents IsALEYes As CheckBox
    Friend WithEvents TotalALE As TextBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label59 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents panl3 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Yes As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label64 As Label
    ''' <summary>
    ''' Month prefixes here are spelled Otc, Setp and July, while the essential-offer boxes use Oct
    ''' and Sep. A control name built from "Oct" finds OctEssentialOfferYes but not
    ''' OtcALEmemberCount.
    ''' </summary>
    Friend WithEvents DecALEmemberCount As TextBox
    Friend WithEvents NovALEmemberCount As TextBox
    Friend WithEvents OtcALEmemberCount As TextBox
    Friend WithEvents SetpALEmemberCount As TextBox
    Friend WithEvents AugALEmemberCount As TextBox
    Friend WithEvents JulyALEmemberCount As TextBox
    Friend WithEvents JuneALEmemberCount As TextBox
    Friend WithEvents FebALEmemberCount As TextBox
    Friend WithEvents MarALEmemberCount As TextBox
    Friend WithEvents AprALEmemberCount As TextBox
    Friend WithEvents MayALEmemberCount As TextBox
    Friend WithEvents JanALEmemberCount As TextBox
    Friend WithEvents Label84 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label81 As Label
    ''' <summary>
    ''' EIN boxes exist for 51 through 58 and 60, while Name boxes run 51 through 65. Code that
    ''' pairs them by number finds no EIN box for 59 or for 61 through 65.
    ''' </summary>
    Friend WithEvents EIN60 As TextBox
    Friend WithEvents EIN58 As TextBox
    Friend WithEvents EIN52 As TextBox
    Friend WithEvents EIN53 As TextBox
    Friend WithEvents EIN54 As TextBox
    Friend WithEvents EIN55 As TextBox
    Friend WithEvents EIN56 As TextBox
    Friend WithEvents EIN57 As TextBox
    Friend WithEvents EIN51 As TextBox
    Friend WithEvents Name64 As TextBox
    Friend WithEvents Name65 As TextBox
    Friend WithEvents Name59 As TextBox
    Friend WithEvents Name60 As TextBox
    Friend WithEvents Name61 As TextBox
    Friend WithEvents Name58 As TextBox
    Friend WithEvents Name63 As TextBox
    Friend WithEvents Name52 As TextBox
    Friend WithEvents Name53 As TextBox
    Friend WithEvents Name54 As TextBox
    Friend WithEvents Name55 As TextBox
    Friend WithEvents Name56 As TextBox
    Friend WithEvents Name62 As TextBox
    Friend WithEvents Name57 As TextBox
    Friend WithEvents Name51 As TextBox
    Friend WithEvents Label99 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents Label123 As Label
    Friend WithEvents Label124 As Label
    Friend WithEvents Label125 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents Label128 As Label
    Friend WithEvents Label129 As Label
    Friend WithEvents Label131 As Label
    Friend WithEvents Label133 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label130 As Label
    ''' <summary>
    ''' Each of these is a plain TextBox, so phone, postal code, state and EIN text follow no format
    ''' unless code checks it.
    ''' </summary>
    Friend WithEvents FStreet2 As TextBox
    Friend WithEvents PEIN As TextBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents PName As TextBox
    Friend WithEvents PPostal As TextBox
    Friend WithEvents PCity As TextBox
    Friend WithEvents PState As TextBox
    Friend WithEvents PStreet As TextBox
    Friend WithEvents PContactName As TextBox
    Friend WithEvents PPhone As TextBox
    Friend WithEvents ContactTitle As TextBox
    ''' <summary>
    ''' Field name and type are used as declared; the type's behaviour is not shown here.
    ''' </summary>
    Friend WithEvents Cachedinfo10981 As Cachedinfo1098
    Friend WithEvents LinkLabel1 As LinkLabel
    ''' <summary>
    ''' All-year companion to the twelve monthly member-count boxes; nothing in these declarations
    ''' ties its value to theirs.
    ''' </summary>
    Friend WithEvents AllALEmemberCount As TextBox
    ''' <summary>
    ''' Follows the same month spellings as the member-count boxes (Otc, Setp, July) and has the
    ''' same All-year box.
    ''' </summary>
    Friend WithEvents AllSection4980hCount As TextBox
    Friend WithEvents DecSection4980hCount As TextBox
    Friend WithEvents NovSection4980hCount As TextBox
    Friend WithEvents OtcSection4980hCount As TextBox
    Friend WithEvents SetpSection4980hCount As TextBox
    Friend WithEvents AugSection4980hCount As TextBox
    Friend WithEvents JulySection4980hCount As TextBox
    Friend WithEvents JuneSection4980hCount As TextBox
    Friend WithEvents MaySection4980hCount As TextBox
    Friend WithEvents AprSection4980hCount As TextBox
    Friend WithEvents MarSection4980hCount As TextBox
    Friend WithEvents FebSection4980hCount As TextBox
    Friend WithEvents JanSection4980hCount As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    ''' <summary>
    ''' Yes/No CheckBox pairs per month plus an All pair; like IsALE, each pair can hold both, one
    ''' or neither checked.
    ''' </summary>
    Friend WithEvents DecEssentialOfferNo As CheckBox
    Friend WithEvents DecEssentialOfferYes As CheckBox
    Friend WithEvents NovEssentialOfferNo As CheckBox
    Friend WithEvents NovEssentialOfferYes As CheckBox
    Friend WithEvents JulyEssentialOfferNo As CheckBox
    ''' <summary>
    ''' Declaration order does not follow month order and does not affect screen order, which comes
    ''' from each control's own position settings.
    ''' </summary>
    Friend WithEvents SepEssentialOfferYes As CheckBox
    Friend WithEvents SepEssentialOfferNo As CheckBox
    Friend WithEvents OctEssentialOfferYes As CheckBox
    Friend WithEvents OctEssentialOfferNo As CheckBox
    Friend WithEvents AugEssentialOfferYes As CheckBox
    Friend WithEvents AugEssentialOfferNo As CheckBox
    Friend WithEvents JulyEssentialOfferYes As CheckBox
    Friend WithEvents JuneEssentialOfferNo As CheckBox
    Friend WithEvents JuneEssentialOfferYes As CheckBox
    Friend WithEvents MayEssentialOfferNo As CheckBox
    Friend WithEvents MayEssentialOfferYes As CheckBox
    Friend WithEvents AprEssentialOfferNo As CheckBox
    Friend WithEvents AprEssentialOfferYes As CheckBox
    Friend WithEvents MarEssentialOfferNo As CheckBox
    Friend WithEvents MarEssentialOfferYes As CheckBox
    Friend WithEvents FebEssentialOfferNo As CheckBox
    Friend WithEvents FebEssentialOfferYes As CheckBox
    Friend WithEvents JanEssentialOfferNo As CheckBox
    Friend WithEvents AllEssentialOfferNo As CheckBox
    Friend WithEvents JanEssentialOfferYes As CheckBox
    Friend WithEvents AllEssentialOfferYes As CheckBox
    Friend WithEvents TextBox3 As TextBox
    ''' <summary>
    ''' One CheckBox per month rather than a Yes/No pair, so unchecked is the only "no" state; Setp
    ''' and Otc spellings match the count boxes, not the essential-offer boxes.
    ''' </summary>
    Friend WithEvents SetpAggregatedGroup As CheckBox
    Friend WithEvents OtcAggregatedGroup As CheckBox
    Friend WithEvents NovAggregatedGroup As CheckBox
    Friend WithEvents JuneAggregatedGroup As CheckBox
    Friend WithEvents AugAggregatedGroup As CheckBox
    Friend WithEvents JulyAggregatedGroup As CheckBox
    Friend WithEvents DecAggregatedGroup As CheckBox
    Friend WithEvents MayAggregatedGroup As CheckBox
    Friend WithEvents AprAggregatedGroup As CheckBox
    Friend WithEvents MarAggregatedGroup As CheckBox
    Friend WithEvents FebAggregatedGroup As CheckBox
    Friend WithEvents JanAggregatedGroup As CheckBox
    Friend WithEvents AllAggregatedGroup As CheckBox
    ''' <summary>
    ''' TabPage field held alongside the controls so code can reach it by name.
    ''' </summary>
    Friend WithEvents TabPage1 As TabPage

    ''' <summary>
    ''' Dim at class level is Private, so these view models are reachable only from this class; both
    ''' are Nothing until assigned.
    ''' </summary>
    Dim _CurrMdiHostVM As MdiHostVM
    Dim _CurrentRecipientVM As RecipientVM
    ''' <summary>
    ''' Private reference shared by all methods of the instance; Nothing until assigned.
    ''' </summary>
    Private BBEVM As BaseBusinessEntityVm
    ''' <summary>
    ''' Integer field that starts at 0 for each new instance.
    ''' </summary>
    Private changeCode As Integer
    ''' <summary>
    ''' ReadyFillNum and FillNum are separate Integers that both start at 0, so each must be set on
    ''' its own.
    ''' </summary>
    Dim ReadyFillNum As Integer
    ''' <summary>
    ''' Public field rather than a property, so any caller can read or overwrite it directly; it is
    ''' Nothing until assigned.
    ''' </summary>
    Public GetFormType As String
    Private FillNum As Integer
    ''' <summary>
    ''' Integer that starts at 0 for each new instance.
    ''' </summary>
    Private _filer As Integer
    ''' <summary>
    ''' Fill23 through Fill35 are thirteen independent Booleans. Each starts False for every new
    ''' instance, and nothing in these declarations resets them.
    ''' </summary>
    Private Fill23 As Boolean
    Private Fill24 As Boolean
    Private Fill25 As Boolean
    Private Fill26 As Boolean
    Private Fill27 As Boolean
    Private Fill28 As Boolean
    Private Fill29 As Boolean
    Private Fill30 As Boolean
    Private Fill31 As Boolean
    Private Fill32 As Boolean
    Private Fill33 As Boolean
    Private Fill34 As Boolean
    Private Fill35 As Boolean

End Class
