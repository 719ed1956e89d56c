' Validates, saves and loads the 1094-C employer form in this user control, moving values between
' its Windows Forms controls and the view model held in _VM. Save checks the phone format and sets
' the Fill23 to Fill35 flags. It then runs a chain of cross-field checks that each stop with a
' message box, copies the view, and passes _VM to _1094CValidator and, if that finds nothing, to
' _VM.UpdateTaxData. SetViewModel loads one filer's payer and tax data into the controls, and the
' Load handler disables the ALE question controls, the yearly and monthly rows and the thirty name
' and EIN rows, then wires event handlers. CopyDataToList flattens the monthly rows and the name
' and EIN rows into month-ordered and row-ordered lists on _VM.
#Region "Imports statements"
Imports LanraNix.TaxSoftware.ViewModel
Imports System.Text.RegularExpressions
#End Region
Partial Public Class IrsForm1094CUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Returns Nothing when a check below has already shown a message box, and otherwise a
    ''' dictionary of errors from the validator or from UpdateTaxData. Callers must therefore tell
    ''' Nothing apart from an empty dictionary. The Fill flags are set before any cross-field check,
    ''' so they change even when the save is then rejected.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)

        'Make sure that Phone Number should be formatted numerically

        If Not String.IsNullOrEmpty(PPhone.Text) Then
            ' Only the exact form "(123) 456-7890" passes: the pattern is anchored at both ends
            ' and needs one space after the parenthesised area code. "123-456-7890" or a trailing
            ' space fails. A blank phone skips this check and is handled by the all-or-none rule
            ' further down.
            Dim regPhoneNumber As String = "^(\(\d{3}\)\s\d{3}-\d{4})$"
            Dim regex As New Regex(regPhoneNumber)
            If Not regex.IsMatch(PPhone.Text) Then
                MsgBox("Phone number is invalid.", , "1094-C")
                Return Nothing
            End If

        End If


        'Fill23 is designed to look at page 2 of 1094 form and attempt to determine
        'if the ALE checkebox was checked for all lines, or any line for the year
        If AllEssentialOfferYes.Checked = False And AllEssentialOfferNo.Checked = False And AllALEmemberCount.Text = String.Empty And AllSection4980hCount.Text = String.Empty And AllAggregatedGroup.Checked = False Then
            ' The flag stays False only when all five controls of the row are blank or unchecked.
            ' For example, typing only "5" into AllALEmemberCount makes the Else branch run and
            ' sets it True.
            Fill23 = False
        Else
            Fill23 = True
        End If

        ' Each month repeats the same five-control test, mapping January to Fill24 and so on up to
        ' December to Fill35. The September row reads SepEssentialOffer* together with Setp*
        ' controls, and the October row reads OctEssentialOffer* with Otc* controls, so renaming a
        ' control means editing these conditions too.
        If JanEssentialOfferYes.Checked = False And JanEssentialOfferNo.Checked = False And JanALEmemberCount.Text = String.Empty And JanSection4980hCount.Text = String.Empty And JanAggregatedGroup.Checked = False Then
            Fill24 = False
        Else
            Fill24 = True
        End If

        If FebEssentialOfferYes.Checked = False And FebEssentialOfferNo.Checked = False And FebALEmemberCount.Text = String.Empty And FebSection4980hCount.Text = String.Empty And FebAggregatedGroup.Checked = False Then
            Fill25 = False
        Else
            Fill25 = True
        End If

        If MarEssentialOfferYes.Checked = False And MarEssentialOfferNo.Checked = False And MarALEmemberCount.Text = String.Empty And MarSection4980hCount.Text = String.Empty And MarAggregatedGroup.Checked = False Then
            Fill26 = False
        Else
            Fill26 = True
        End If

        If AprEssentialOfferYes.Checked = False And AprEssentialOfferNo.Checked = False And AprALEmemberCount.Text = String.Empty And AprSection4980hCount.Text = String.Empty And AprAggregatedGroup.Checked = False Then
            Fill27 = False
        Else
            Fill27 = True
        End If

        If MayEssentialOfferYes.Checked = False And MayEssentialOfferNo.Checked = False And MayALEmemberCount.Text = String.Empty And MaySection4980hCount.Text = String.Empty And MayAggregatedGroup.Checked = False Then
            Fill28 = False
        Else
            Fill28 = True
        End If

        If JuneEssentialOfferYes.Checked = False And JuneEssentialOfferNo.Checked = False And JuneALEmemberCount.Text = String.Empty And JuneSection4980hCount.Text = String.Empty And JuneAggregatedGroup.Checked = False Then
            Fill29 = False
        Else
            Fill29 = True
        End If

        If JulyEssentialOfferYes.Checked = False And JulyEssentialOfferNo.Checked = False And JulyALEmemberCount.Text = String.Empty And JulySection4980hCount.Text = String.Empty And JulyAggregatedGroup.Checked = False Then
            Fill30 = False
        Else
            Fill30 = True
        End If

        If AugEssentialOfferYes.Checked = False And AugEssentialOfferNo.Checked = False And AugALEmemberCount.Text = String.Empty And AugSection4980hCount.Text = String.Empty And AugAggregatedGroup.Checked = False Then
            Fill31 = False
        Else
            Fill31 = True
        End If

        If SepEssentialOfferYes.Checked = False And SepEssentialOfferNo.Checked = False And SetpALEmemberCount.Text = String.Empty And SetpSection4980hCount.Text = String.Empty And SetpAggregatedGroup.Checked = False Then
            Fill32 = False
        Else
            Fill32 = True
        End If

        If OctEssentialOfferYes.Checked = False And OctEssentialOfferNo.Checked = False And OtcALEmemberCount.Text = String.Empty And OtcSection4980hCount.Text = String.Empty And OtcAggregatedGroup.Checked = False Then
            Fill33 = False
        Else
            Fill33 = True
        End If

        If NovEssentialOfferYes.Checked = False And NovEssentialOfferNo.Checked = False And NovALEmemberCount.Text = String.Empty And NovSection4980hCount.Text = String.Empty And NovAggregatedGroup.Checked = False Then
            Fill34 = False
        Else
            Fill34 = True
        End If

        If DecEssentialOfferYes.Checked = False And DecEssentialOfferNo.Checked = False And DecALEmemberCount.Text = String.Empty And DecSection4980hCount.Text = String.Empty And DecAggregatedGroup.Checked = False Then
            Fill35 = False
        Else
            Fill35 = True
        End If

        If IsAuthoritative.Checked = True AndAlso IsALEYes.Checked = False AndAlso IsALENo.Checked = False AndAlso TotalALE.Text = String.Empty Then
            MsgBox("If line 19 checked, both Lines 20 and 21 are required.", , "1094-C")
            Return Nothing
        End If


        If IsAuthoritative.Checked = True AndAlso TotalALE.Text = String.Empty Then
            MsgBox("Lines 20 is required.", , "1094-C")
            Return Nothing
        End If

        If IsAuthoritative.Checked = True AndAlso IsALEYes.Checked = False AndAlso IsALENo.Checked = False Then
            MsgBox("Line 21 is required.", , "1094-C")
            Return Nothing
        End If

        ' Fires only when every Yes and No box is unchecked, for the whole-year row and for all
        ' twelve months. A single checked box in any month satisfies it.
        If IsAuthoritative.Checked = True AndAlso AllEssentialOfferYes.Checked = False AndAlso AllEssentialOfferNo.Checked = False AndAlso JanEssentialOfferYes.Checked = False AndAlso JanEssentialOfferNo.Checked = False AndAlso FebEssentialOfferYes.Checked = False AndAlso FebEssentialOfferNo.Checked = False AndAlso MarEssentialOfferYes.Checked = False AndAlso MarEssentialOfferNo.Checked = False AndAlso AprEssentialOfferYes.Checked = False AndAlso AprEssentialOfferNo.Checked = False AndAlso MayEssentialOfferYes.Checked = False AndAlso MayEssentialOfferNo.Checked = False AndAlso JuneEssentialOfferYes.Checked = False AndAlso JuneEssentialOfferNo.Checked = False AndAlso JulyEssentialOfferYes.Checked = False AndAlso JulyEssentialOfferNo.Checked = False AndAlso AugEssentialOfferYes.Checked = False AndAlso AugEssentialOfferNo.Checked = False AndAlso SepEssentialOfferYes.Checked = False AndAlso SepEssentialOfferNo.Checked = False AndAlso OctEssentialOfferYes.Checked = False AndAlso OctEssentialOfferNo.Checked = False AndAlso NovEssentialOfferYes.Checked = False AndAlso NovEssentialOfferNo.Checked = False AndAlso DecEssentialOfferYes.Checked = False AndAlso DecEssentialOfferNo.Checked = False Then
            MsgBox("Lines 24a-35a are required since 23a is left blank.", , "1094-C")
            Return Nothing
        End If

        ' Rejects answering offer coverage both ways: either box on the whole-year row together
        ' with any monthly box. For example, AllEssentialOfferYes plus MarEssentialOfferNo stops
        ' the save here.
        If IsAuthoritative.Checked = True AndAlso (AllEssentialOfferYes.Checked = True Or AllEssentialOfferNo.Checked = True) AndAlso (JanEssentialOfferYes.Checked = True Or JanEssentialOfferNo.Checked = True Or FebEssentialOfferYes.Checked = True Or FebEssentialOfferNo.Checked = True Or MarEssentialOfferYes.Checked = True Or MarEssentialOfferNo.Checked = True Or AprEssentialOfferYes.Checked = True Or AprEssentialOfferNo.Checked = True Or MayEssentialOfferYes.Checked = True Or MayEssentialOfferNo.Checked = True Or JuneEssentialOfferYes.Checked = True Or JuneEssentialOfferNo.Checked = True Or JulyEssentialOfferYes.Checked = True Or JulyEssentialOfferNo.Checked = True Or AugEssentialOfferYes.Checked = True Or AugEssentialOfferNo.Checked = True Or SepEssentialOfferYes.Checked = True Or SepEssentialOfferNo.Checked = True Or OctEssentialOfferYes.Checked = True Or OctEssentialOfferNo.Checked = True Or NovEssentialOfferYes.Checked = True Or NovEssentialOfferNo.Checked = True Or DecEssentialOfferYes.Checked = True Or DecEssentialOfferNo.Checked = True) Then
            MsgBox("Check Yes or No for Line 23 or 24-35… not both.", , "1094-C")
            Return Nothing
        End If

        ' Checking Is98percent skips this requirement entirely. Otherwise the whole-year count
        ' must be filled or every monthly count is examined.
        If IsAuthoritative.Checked = True AndAlso Is98percent.Checked = False AndAlso AllSection4980hCount.Text = String.Empty AndAlso (JanSection4980hCount.Text = String.Empty Or FebSection4980hCount.Text = String.Empty Or MarSection4980hCount.Text = String.Empty Or AprSection4980hCount.Text = String.Empty Or MaySection4980hCount.Text = String.Empty Or JuneSection4980hCount.Text = String.Empty Or JulySection4980hCount.Text = String.Empty Or AugSection4980hCount.Text = String.Empty Or SetpSection4980hCount.Text = String.Empty Or OtcSection4980hCount.Text = String.Empty Or NovSection4980hCount.Text = String.Empty Or DecSection4980hCount.Text = String.Empty) Then
            MsgBox("Please complete lines 23b or 24b-35b.", , "1094-C")
            Return Nothing
        End If

        If IsAuthoritative.Checked = True AndAlso IsALENo.Checked = True AndAlso (AllAggregatedGroup.Checked = True Or JanAggregatedGroup.Checked = True Or FebAggregatedGroup.Checked = True Or MarAggregatedGroup.Checked = True Or AprAggregatedGroup.Checked = True Or MayAggregatedGroup.Checked = True Or JuneAggregatedGroup.Checked = True Or JulyAggregatedGroup.Checked = True Or AugAggregatedGroup.Checked = True Or SetpAggregatedGroup.Checked = True Or OtcAggregatedGroup.Checked = True Or NovAggregatedGroup.Checked = True Or DecAggregatedGroup.Checked = True) Then
            MsgBox("Clear all lines 23d-35d.")
            Return Nothing
        End If

        If IsAuthoritative.Checked = True AndAlso IsALEYes.Checked = True AndAlso AllAggregatedGroup.Checked = True AndAlso (JanAggregatedGroup.Checked = True Or FebAggregatedGroup.Checked = True Or MarAggregatedGroup.Checked = True Or AprAggregatedGroup.Checked = True Or MayAggregatedGroup.Checked = True Or JuneAggregatedGroup.Checked = True Or JulyAggregatedGroup.Checked = True Or AugAggregatedGroup.Checked = True Or SetpAggregatedGroup.Checked = True Or OtcAggregatedGroup.Checked = True Or NovAggregatedGroup.Checked = True Or DecAggregatedGroup.Checked = True) Then
            MsgBox("You are using Line 23d and to clear Lines 24d-35d")
            Return Nothing
        End If

        Me.CopyViewToVm()



        ' An empty FName means no employer has been loaded through SetViewModel, so there is
        ' nothing to save against.
        If String.IsNullOrEmpty(FName.Text) Then
            MsgBox("Please select a Employer first.", , "1094-C")
            Return Nothing
        End If

        If PName.Text = String.Empty And PEIN.Text = String.Empty And PStreet.Text = String.Empty And PCity.Text = String.Empty And PState.Text = String.Empty And PPostal.Text = String.Empty And PContactName.Text = String.Empty And PPhone.Text = String.Empty Then

        Else


            If PName.Text <> String.Empty And PEIN.Text <> String.Empty And PStreet.Text <> String.Empty And PCity.Text <> String.Empty And PState.Text <> String.Empty And PPostal.Text <> String.Empty And PContactName.Text <> String.Empty And PPhone.Text <> String.Empty Then

            Else
                MsgBox("You are using Lines 9-16 and they are all required.", , "1094-C")
                Return Nothing
            End If

        End If

        ' The validator sees _VM as it stands after CopyViewToVm, not the controls themselves. Any
        ' key in the returned dictionary blocks the update.
        Dim errors = (New _1094CValidator).Valid(_VM)
        If errors.Count > 0 Then
            Return errors
        Else

            If errors.Count = 0 Then
                ' Only after a clean validation is the data written through UpdateTaxData, and its
                ' own error dictionary becomes the result. bChange is cleared here so the form
                ' counts as saved even if that dictionary is not empty.
                errors = _VM.UpdateTaxData()
                bChange = False
            End If

            Return errors
        End If

    End Function


    ''' <summary>
    ''' Loads one filer into the form. The order matters: controls are reset first, then payer and
    ''' tax data are fetched into _VM, and only then does FillData copy them into the controls,
    ''' receiving the filer number as a string. bChange is cleared after FillData so the freshly
    ''' loaded state counts as unchanged. filer is passed ByRef but is not assigned here.
    ''' </summary>
    Public Sub SetViewModel(ByRef filer As Integer)

        ' Enable the UI controls and give them their initial values.
        Me.ResetTaxData()
        Me._VM.RetrievePayerData(filer)
        Me._VM.RetrieveTaxData(filer)
        Me.FillData(CStr(filer))
        bChange = False
        ' Enabling the container does not re-enable the children disabled in the Load handler,
        ' because each child keeps its own Enabled value of False.
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts every ALE-related control disabled, including the question boxes, the whole-year row,
    ''' the twelve month rows, and Name36 to Name65 and EIN36 to EIN65. Nothing in this method turns
    ''' them back on.
    ''' </summary>
    Private Sub IrsFor1094CUC_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        Reserved.Enabled = False

        IsALENo.Enabled = False
        IsALEYes.Enabled = False
        IsQualifying.Enabled = False
        IsReserved.Enabled = False
        Is4980h.Enabled = False
        Is98percent.Enabled = False
        TotalALE.Enabled = False


        AllEssentialOfferYes.Enabled = False
        AllEssentialOfferNo.Enabled = False
        AllALEmemberCount.Enabled = False
        AllSection4980hCount.Enabled = False
        AllAggregatedGroup.Enabled = False

        JanEssentialOfferYes.Enabled = False
        JanEssentialOfferNo.Enabled = False
        JanALEmemberCount.Enabled = False
        JanSection4980hCount.Enabled = False
        JanAggregatedGroup.Enabled = False

        FebEssentialOfferYes.Enabled = False
        FebEssentialOfferNo.Enabled = False
        FebALEmemberCount.Enabled = False
        FebSection4980hCount.Enabled = False
        FebAggregatedGroup.Enabled = False

        MarEssentialOfferYes.Enabled = False
        MarEssentialOfferNo.Enabled = False
        MarALEmemberCount.Enabled = False
        MarSection4980hCount.Enabled = False
        MarAggregatedGroup.Enabled = False

        AprEssentialOfferYes.Enabled = False
        AprEssentialOfferNo.Enabled = False
        AprALEmemberCount.Enabled = False
        AprSection4980hCount.Enabled = False
        AprAggregatedGroup.Enabled = False

        MayEssentialOfferYes.Enabled = False
        MayEssentialOfferNo.Enabled = False
        MayALEmemberCount.Enabled = False
        MaySection4980hCount.Enabled = False
        MayAggregatedGroup.Enabled = False

        JuneEssentialOfferYes.Enabled = False
        JuneEssentialOfferNo.Enabled = False
        JuneALEmemberCount.Enabled = False
        JuneSection4980hCount.Enabled = False
        JuneAggregatedGroup.Enabled = False

        JulyEssentialOfferYes.Enabled = False
        JulyEssentialOfferNo.Enabled = False
        JulyALEmemberCount.Enabled = False
        JulySection4980hCount.Enabled = False
        JulyAggregatedGroup.Enabled = False

        AugEssentialOfferYes.Enabled = False
        AugEssentialOfferNo.Enabled = False
        AugALEmemberCount.Enabled = False
        AugSection4980hCount.Enabled = False
        AugAggregatedGroup.Enabled = False

        SepEssentialOfferYes.Enabled = False
        SepEssentialOfferNo.Enabled = False
        ' The September row mixes SepEssentialOffer* controls with Setp* controls, and October
        ' below uses Otc* controls. These names must match the designer exactly.
        SetpALEmemberCount.Enabled = False
        SetpSection4980hCount.Enabled = False
        SetpAggregatedGroup.Enabled = False

        OctEssentialOfferYes.Enabled = False
        OctEssentialOfferNo.Enabled = False
        OtcALEmemberCount.Enabled = False
        OtcSection4980hCount.Enabled = False
        OtcAggregatedGroup.Enabled = False

        NovEssentialOfferYes.Enabled = False
        NovEssentialOfferNo.Enabled = False
        NovALEmemberCount.Enabled = False
        NovSection4980hCount.Enabled = False
        NovAggregatedGroup.Enabled = False

        DecEssentialOfferYes.Enabled = False
        DecEssentialOfferNo.Enabled = False
        DecALEmemberCount.Enabled = False
        DecSection4980hCount.Enabled = False
        DecAggregatedGroup.Enabled = False


        Name36.Enabled = False
        Name37.Enabled = False
        Name38.Enabled = False
        Name39.Enabled = False
        Name40.Enabled = False
        Name41.Enabled = False
        Name42.Enabled = False
        Name43.Enabled = False
        Name44.Enabled = False
        Name45.Enabled = False
        Name46.Enabled = False
        Name47.Enabled = False
        Name48.Enabled = False
        Name49.Enabled = False
        Name50.Enabled = False
        Name51.Enabled = False
        Name52.Enabled = False
        Name53.Enabled = False
        Name54.Enabled = False
        Name55.Enabled = False
        Name56.Enabled = False
        Name57.Enabled = False
        Name58.Enabled = False
        Name59.Enabled = False
        Name60.Enabled = False
        Name61.Enabled = False
        Name62.Enabled = False
        Name63.Enabled = False
        Name64.Enabled = False
        Name65.Enabled = False


        EIN36.Enabled = False
        EIN37.Enabled = False
        EIN38.Enabled = False
        EIN39.Enabled = False
        EIN40.Enabled = False
        EIN41.Enabled = False
        EIN42.Enabled = False
        EIN43.Enabled = False
        EIN44.Enabled = False
        EIN45.Enabled = False
        EIN46.Enabled = False
        EIN47.Enabled = False
        EIN48.Enabled = False
        EIN49.Enabled = False
        EIN50.Enabled = False
        EIN51.Enabled = False
        EIN52.Enabled = False
        EIN53.Enabled = False
        EIN54.Enabled = False
        EIN55.Enabled = False
        EIN56.Enabled = False
        EIN57.Enabled = False
        EIN58.Enabled = False
        EIN59.Enabled = False
        EIN60.Enabled = False
        EIN61.Enabled = False
        EIN62.Enabled = False
        EIN63.Enabled = False
        EIN64.Enabled = False
        EIN65.Enabled = False

        ' Handlers are attached only after the controls have their disabled starting state.
        Me.SetEventHandlers()

    End Sub

    ''' <summary>
    ''' Rebuilds every list on _VM from scratch on each call, so earlier contents are discarded.
    ''' Index 0 is January and index 11 is December. The whole-year row controls are not copied into
    ''' any of these lists.
    ''' </summary>
    Private Sub CopyDataToList()

        Me._VM.CheckEssentialList = New List(Of Boolean)
        ' Inserting at an index equal to the current count appends, so the inserts must stay in
        ' ascending order. Skipping or reordering one would throw ArgumentOutOfRangeException or
        ' shift later months.
        Me._VM.CheckEssentialList.Insert(0, JanEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(1, FebEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(2, MarEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(3, AprEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(4, MayEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(5, JuneEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(6, JulyEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(7, AugEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(8, SepEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(9, OctEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(10, NovEssentialOfferYes.Checked)
        Me._VM.CheckEssentialList.Insert(11, DecEssentialOfferYes.Checked)

        ' The No boxes go in a separate list with the same month indexes, so a month's Yes and No
        ' answers sit at the same position in the two lists.
        Me._VM.CheckEssentialListNo = New List(Of Boolean)
        Me._VM.CheckEssentialListNo.Insert(0, JanEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(1, FebEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(2, MarEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(3, AprEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(4, MayEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(5, JuneEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(6, JulyEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(7, AugEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(8, SepEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(9, OctEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(10, NovEssentialOfferNo.Checked)
        Me._VM.CheckEssentialListNo.Insert(11, DecEssentialOfferNo.Checked)


        Me._VM.CheckGroupList = New List(Of Boolean)
        Me._VM.CheckGroupList.Insert(0, JanAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(1, FebAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(2, MarAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(3, AprAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(4, MayAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(5, JuneAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(6, JulyAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(7, AugAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(8, SetpAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(9, OtcAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(10, NovAggregatedGroup.Checked)
        Me._VM.CheckGroupList.Insert(11, DecAggregatedGroup.Checked)


        ' Counts are stored as the raw text of the controls, and blanks are kept as empty strings,
        ' so each list always holds twelve entries.
        Me._VM.TotalALEList = New List(Of String)
        Me._VM.TotalALEList.Insert(0, JanALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(1, FebALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(2, MarALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(3, AprALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(4, MayALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(5, JuneALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(6, JulyALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(7, AugALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(8, SetpALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(9, OtcALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(10, NovALEmemberCount.Text)
        Me._VM.TotalALEList.Insert(11, DecALEmemberCount.Text)


        Me._VM.Section4980HList = New List(Of String)
        Me._VM.Section4980HList.Insert(0, JanSection4980hCount.Text)
        Me._VM.Section4980HList.Insert(1, FebSection4980hCount.Text)
        Me._VM.Section4980HList.Insert(2, MarSection4980hCount.Text)
        Me._VM.Section4980HList.Insert(3, AprSection4980hCount.Text)
        Me._VM.Section4980HList.Insert(4, MaySection4980hCount.Text)
        Me._VM.Section4980HList.Insert(5, JuneSection4980hCount.Text)
        Me._VM.Section4980HList.Insert(6, JulySection4980hCount.Text)
        Me._VM.Section4980HList.Insert(7, AugSection4980hCount.Text)
        Me._VM.Section4980HList.Insert(8, SetpSection4980hCount.Text)
        Me._VM.Section4980HList.Insert(9, OtcSection4980hCount.Text)
        Me._VM.Section4980HList.Insert(10, NovSection4980hCount.Text)
        Me._VM.Section4980HList.Insert(11, DecSection4980hCount.Text)
        'Code start for implementing Line 36 to 65 as list

        Me._VM.ALENameList = New List(Of String)
        ' The loop builds names by number: i = 0 finds "Name36" and i = 29 finds "Name65", giving
        ' thirty entries. Passing True to Controls.Find also searches nested containers, and every
        ' one of these controls must exist and be a TextBox for CType and .Text to succeed.
        Dim Name = New TextBox()
        For i = 0 To 29 Step +1
            Name = CType(Controls.Find("Name" & (i + 36), True).FirstOrDefault(), TextBox)
            Me._VM.ALENameList.Insert(i, Name.Text)
        Next

        Me._VM.ALEEINList = New List(Of String)
        Dim EIN = New TextBox()
        For j = 0 To 29 Step +1
            ' Uses the same numbering as the name loop, so ALEEINList(k) and ALENameList(k) both
            ' describe form row 36 + k.
            EIN = CType(Controls.Find("EIN" & (j + 36), True).FirstOrDefault(), TextBox)
            Me._VM.ALEEINList.Insert(j, EIN.Text)
        Next
        'Code ends here for 36 to 65 List
    End Sub

End Class
