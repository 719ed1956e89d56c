' Populates the control's fields for one filer from two data sources: the filer row in
' _BaseIrsFormVM.DtFiler and the tax row that _VM.RetrieveTaxData returns for the same filer id.
' Filer identity, address, contact and phone are copied into _VM.CurrRecipientVm.ParentFilerVm
' first and then shown in the F-prefixed fields, while the country combo is bound from the
' GetACACountryCode stored procedure. Tax-row values go straight to controls: text arrives
' trimmed, and check boxes and Yes/No radio pairs are set by comparing column text to "True" or
' "False". Each stage runs only when its source has a row, and only the first row of each table is
' read, except the country list, which is bound whole.
Imports System.Windows
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.EfileTypeObjects
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.Utilities
Imports System.Data
Imports LanraNix.TaxSoftware.ViewModel.Constants
Imports System.Configuration

Partial Public Class IrsForm1094CUC
    Inherits System.Windows.Forms.UserControl

#Region "Helper Functions"

    ''' <summary>
    ''' Fills the form in two independent stages, the filer stage and the tax stage, each guarded by
    ''' its own row check. Neither stage clears a control whose source value is absent, so calling
    ''' this again for another filer can leave earlier checks and radio choices in place.
    ''' </summary>
    Private Sub FillData(ByVal FilerId As String)
        Dim ds As DataSet
        ' The recipient view model is created on demand so the filer branch can attach a parent
        ' filer to it; an existing instance, and any parent it already holds, is reused and
        ' overwritten field by field rather than replaced.
        If IsNothing(_VM.CurrRecipientVm) Then
            _VM.CurrRecipientVm = New RecipientVM
        End If
        ' With no filer rows, the filer fields, the parent filer and the country list are all left
        ' as they were, and control passes straight to the tax stage.
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then 'SD-2626
            If IsNothing(_VM.CurrRecipientVm.ParentFilerVm) Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If

            ' The id comes from the parameter, not from the row, so the row in DtFiler is assumed
            ' to belong to that same filer.
            _VM.CurrRecipientVm.ParentFilerVm.Id = FilerId
            ' TaxId is stored encrypted in the row; it is decrypted once here, and the plain value
            ' goes both to the view model and then to FEIN.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString)
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString

            ' The two name parts are joined with one space, so an empty second part leaves a
            ' trailing space: "North" and "" give "North ".
            FName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 + " " + _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            FEIN.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId

            ' EntityAddress is written to without being created here, so the parent filer must
            ' already carry a non-null address object or these assignments throw.
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString
            FStreet1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString
            FStreet2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString
            FCity.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString
            FState.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString
            ' The postal field shows country and code together: the text _VM.GetCountry returns
            ' for CountryCode, then a comma and a space, then PostalCode, so postal code 12345
            ' ends the field with ", 12345".
            FPostal.Text = _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode.ToString) + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode.ToString

            ' The total comes from a separate query keyed on the same id and is read from the
            ' first row's CountTotal column, so that query must return at least one row or Rows(0)
            ' throws.
            TotalFormCount.Text = _VM.Get1095CTotalNumber(FilerId).Rows(0)("CountTotal").ToString

            ' When the state is empty this reassigns the same empty value already shown, so FState
            ' matches the view model either way.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                FState.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince
            End If


            _VM.CurrRecipientVm.ParentFilerVm.ContactPerson = _BaseIrsFormVM.DtFiler.Rows(0)("CompContactName").ToString
            FContactName.Text = _VM.CurrRecipientVm.ParentFilerVm.ContactPerson

            ' Unlike EntityAddress, the phone object is created when missing, so a freshly created
            ' parent filer still has a place for the number.
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString
            FPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            ' The country list is loaded from the GetACACountryCode stored procedure using the
            ' TaxSoftwareConnection connection string from the application configuration; it is
            ' reloaded on each call, but only when a filer row exists.
            ds = DBUtils.ExecuteDataset(System.Configuration.ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString(), CommandType.StoredProcedure, "GetACACountryCode")
            ' DisplayMember and ValueMember are set before DataSource so the binding uses the Name
            ' and Code columns from the start; with an empty result the combo stays unbound and
            ' gets no default.
            If Not ds.Tables(0) Is Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then
                Me.cboCountry.DisplayMember = "Name"
                Me.cboCountry.ValueMember = "Code"
                Me.cboCountry.DataSource = ds.Tables(0)
                ' US is the default selection; because this runs before the tax stage, a country
                ' stored in ProviderPostal can replace it afterwards.
                Me.cboCountry.SelectedValue = "US"
            End If
        End If

        ' The tax stage runs whether or not a filer row was found; each value below is read from
        ' row 0 of the table RetrieveTaxData returns, calling it again for each field or group.
        If _VM.RetrieveTaxData(FilerId).Rows.Count > 0 Then
            ' Boolean columns are compared as text: a true bit gives "True", false gives "False"
            ' and DBNull gives an empty string, so both false and null leave IsCorrected
            ' unchecked.
            If _VM.RetrieveTaxData(FilerId).Rows(0)("IsCorrected").ToString = "True" Then
                IsCorrected.Checked = True
            Else
                IsCorrected.Checked = False
            End If

            ' The record id is taken from _BaseIrsFormVM.DtTax rather than from RetrieveTaxData,
            ' so DtTax must also hold a row here; an empty or non-numeric Id makes Convert.ToInt32
            ' throw a FormatException.
            _VM.Id = Convert.ToInt32(_BaseIrsFormVM.DtTax.Rows(0)("Id").ToString)


            ' Trim removes leading and trailing spaces from each provider field; a DBNull column
            ' becomes an empty string.
            PName.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("ProviderName").ToString.Trim
            PEIN.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("ProviderEin").ToString.Trim
            PStreet.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("ProviderStreet").ToString.Trim
            PCity.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("ProviderCity").ToString.Trim
            PState.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("ProviderState").ToString.Trim
            PContactName.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("ProviderContactName").ToString.Trim
            ' ProviderPostal may hold a country code and a postal code separated by a pipe; when a
            ' pipe is present, this three-element array is replaced by Split's result.
            Dim parse() As String = New String(2) {}
            If _BaseIrsFormVM.DtTax.Rows(0)("ProviderPostal").ToString.Contains("|") Then
                ' Only the first two pieces are used: "CA|A1B 2C3" selects CA in cboCountry and
                ' shows A1B 2C3, and anything after a second pipe is ignored.
                parse = Split(_BaseIrsFormVM.DtTax.Rows(0)("ProviderPostal").ToString(), "|")
                PPostal.Text = parse(1).Trim()
                cboCountry.SelectedValue = parse(0).Trim()
            Else
                ' Without a pipe the whole value is the postal code, and the country combo keeps
                ' the US default or its earlier selection.
                PPostal.Text = _BaseIrsFormVM.DtTax.Rows(0)("ProviderPostal").ToString.Trim
            End If
            PPhone.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("ProviderPhone").ToString.Trim
            ' TotalALE is shown as stored text, not parsed, so non-numeric content passes through
            ' unchanged.
            TotalALE.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("TotalFormForALE").ToString.Trim

            Dim drTax As DataTable
            drTax = _VM.RetrieveTaxData(FilerId)
            ' These boxes are only ever set to checked here, never cleared, so a false or null
            ' value keeps whatever state the box already had.
            If drTax.Rows(0)("IsAuthoritative").ToString = "True" Then
                IsAuthoritative.Checked = True
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            ' The Yes/No pair is driven by one column in two tests: "True" checks IsALEYes,
            ' "False" checks IsALENo, and a null value touches neither, so the pair can stay with
            ' no choice made.
            If drTax.Rows(0)("IsMemberALEgroup").ToString = "True" Then
                IsALEYes.Checked = True
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("IsMemberALEgroup").ToString = "False" Then
                IsALENo.Checked = True
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("IsQualifyingOffer").ToString = "True" Then
                IsQualifying.Checked = True
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("IsReserved").ToString = "True" Then
                IsReserved.Checked = True
            End If


            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("IsSection4980h").ToString = "True" Then
                Is4980h.Checked = True
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("Is98percent").ToString = "True" Then

                Is98percent.Checked = True

            End If

            ContactTitle.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("ContactTitle").ToString.Trim

            ' Each offer column is first tested for null or empty, so a missing value leaves both
            ' radio buttons of that pair as they were.
            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3AllMonthsEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                ' The all-months pair treats only "True" as Yes and any other non-empty value as
                ' No, while each single-month pair below treats only "False" as No and anything
                ' else as Yes; a stored "1" would therefore pick No here but Yes for a month.
                If drTax.Rows(0)("P3AllMonthsEssentialOffer").ToString = "True" Then
                    AllEssentialOfferYes.Checked = True
                Else
                    AllEssentialOfferNo.Checked = True
                End If
            End If


            drTax = _VM.RetrieveTaxData(FilerId)
            ' Like every month after it, January tests for "False" first, so Yes is the fallback
            ' for any non-empty value.
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3JanEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3JanEssentialOffer").ToString = "False" Then
                    JanEssentialOfferNo.Checked = True
                Else
                    JanEssentialOfferYes.Checked = True
                End If
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3FebEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3FebEssentialOffer").ToString = "False" Then
                    FebEssentialOfferNo.Checked = True
                Else
                    FebEssentialOfferYes.Checked = True
                End If
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3MarEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3MarEssentialOffer").ToString = "False" Then
                    MarEssentialOfferNo.Checked = True
                Else
                    MarEssentialOfferYes.Checked = True
                End If
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3AprilEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3AprilEssentialOffer").ToString = "False" Then
                    AprEssentialOfferNo.Checked = True
                Else
                    AprEssentialOfferYes.Checked = True
                End If
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3MayEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3MayEssentialOffer").ToString = "False" Then
                    MayEssentialOfferNo.Checked = True
                Else
                    MayEssentialOfferYes.Checked = True
                End If
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3JuneEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3JuneEssentialOffer").ToString = "False" Then
                    JuneEssentialOfferNo.Checked = True
                Else
                    JuneEssentialOfferYes.Checked = True
                End If
            End If


            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3JulyEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3JulyEssentialOffer").ToString = "False" Then
                    JulyEssentialOfferNo.Checked = True
                Else
                    JulyEssentialOfferYes.Checked = True
                End If
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3AugEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3AugEssentialOffer").ToString = "False" Then
                    AugEssentialOfferNo.Checked = True
                Else
                    AugEssentialOfferYes.Checked = True
                End If
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3SepEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3SepEssentialOffer").ToString = "False" Then
                    SepEssentialOfferNo.Checked = True
                Else
                    SepEssentialOfferYes.Checked = True
                End If
            End If

            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3OctEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3OctEssentialOffer").ToString = "False" Then
                    OctEssentialOfferNo.Checked = True
                Else
                    OctEssentialOfferYes.Checked = True
                End If
            End If


            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3NovEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3NovEssentialOffer").ToString = "False" Then
                    NovEssentialOfferNo.Checked = True
                Else
                    NovEssentialOfferYes.Checked = True
                End If
            End If


            drTax = _VM.RetrieveTaxData(FilerId)
            If Not String.IsNullOrEmpty(drTax.Rows(0)("P3DecEssentialOffer").ToString) Then
                drTax = _VM.RetrieveTaxData(FilerId)
                If drTax.Rows(0)("P3DecEssentialOffer").ToString = "False" Then
                    DecEssentialOfferNo.Checked = True
                Else
                    DecEssentialOfferYes.Checked = True
                End If
            End If

            ' The all-months counts are copied as trimmed text with no numeric check, so the grid
            ' shows exactly what is stored.
            AllSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3AllMonthsSection4980hCount").ToString.Trim
            AllALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3AllMonthsALEmemberCount").ToString.Trim

            ' Aggregated-group boxes, for all months and for each month, follow the check-only
            ' rule: "True" checks the box, anything else leaves it untouched.
            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3AllMonthsAggregatedGroup").ToString = "True" Then
                AllAggregatedGroup.Checked = True
            End If

            ' Each month repeats the same three steps in calendar order, two counts as text and
            ' then its aggregated-group box; the April, June and July columns spell the month out
            ' while the others use three letters, so a new column must follow the existing
            ' spelling.
            JanSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3JanSection4980hCount").ToString.Trim
            JanALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3JanALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3JanAggregatedGroup").ToString = "True" Then
                JanAggregatedGroup.Checked = True
            End If

            FebSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3FebSection4980hCount").ToString.Trim
            FebALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3FebALEmemberCount").ToString.Trim


            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3FebAggregatedGroup").ToString = "True" Then
                FebAggregatedGroup.Checked = True
            End If

            MarSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3MarSection4980hCount").ToString.Trim
            MarALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3MarALEmemberCount").ToString.Trim


            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3MarAggregatedGroup").ToString = "True" Then
                MarAggregatedGroup.Checked = True
            End If

            AprSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3AprilSection4980hCount").ToString.Trim
            AprALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3AprilALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3AprilAggregatedGroup").ToString = "True" Then
                AprAggregatedGroup.Checked = True
            End If

            MaySection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3MaySection4980hCount").ToString.Trim
            MayALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3MayALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3MayAggregatedGroup").ToString = "True" Then
                MayAggregatedGroup.Checked = True
            End If

            JuneSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3JuneSection4980hCount").ToString.Trim
            JuneALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3JuneALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3JuneAggregatedGroup").ToString = "True" Then
                JuneAggregatedGroup.Checked = True
            End If

            JulySection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3JulySection4980hCount").ToString.Trim
            JulyALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3JulyALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3JulyAggregatedGroup").ToString = "True" Then
                JulyAggregatedGroup.Checked = True
            End If

            AugSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3AugSection4980hCount").ToString.Trim
            AugALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3AugALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3AugAggregatedGroup").ToString = "True" Then
                AugAggregatedGroup.Checked = True
            End If

            ' The September and October controls are named Setp and Otc while their columns use
            ' Sep and Oct; the mapping is by explicit name on both sides, so renaming either one
            ' means changing these lines.
            SetpSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3SepSection4980hCount").ToString.Trim
            SetpALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3SepALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3SepAggregatedGroup").ToString = "True" Then
                SetpAggregatedGroup.Checked = True
            End If

            OtcSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3OctSection4980hCount").ToString.Trim
            OtcALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3OctALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3OctAggregatedGroup").ToString = "True" Then
                OtcAggregatedGroup.Checked = True
            End If

            NovSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3NovSection4980hCount").ToString.Trim
            NovALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3NovALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3NovAggregatedGroup").ToString = "True" Then
                NovAggregatedGroup.Checked = True
            End If

            DecSection4980hCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3DecSection4980hCount").ToString.Trim
            DecALEmemberCount.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P3DecALEmemberCount").ToString.Trim

            drTax = _VM.RetrieveTaxData(FilerId)
            If drTax.Rows(0)("P3DecAggregatedGroup").ToString = "True" Then
                DecAggregatedGroup.Checked = True
            End If


            ' The P4 name columns numbered 36 through 65 map one to one onto Name36 through
            ' Name65, thirty fields, each trimmed and empty when null.
            Name36.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L36Name").ToString.Trim
            Name37.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L37Name").ToString.Trim
            Name38.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L38Name").ToString.Trim
            Name39.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L39Name").ToString.Trim
            Name40.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L40Name").ToString.Trim
            Name41.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L41Name").ToString.Trim
            Name42.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L42Name").ToString.Trim
            Name43.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L43Name").ToString.Trim
            Name44.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L44Name").ToString.Trim
            Name45.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L45Name").ToString.Trim
            Name46.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L46Name").ToString.Trim
            Name47.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L47Name").ToString.Trim
            Name48.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L48Name").ToString.Trim
            Name49.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L49Name").ToString.Trim
            Name50.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L50Name").ToString.Trim
            Name51.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L51Name").ToString.Trim
            Name52.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L52Name").ToString.Trim
            Name53.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L53Name").ToString.Trim
            Name54.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L54Name").ToString.Trim
            Name55.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L55Name").ToString.Trim
            Name56.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L56Name").ToString.Trim
            Name57.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L57Name").ToString.Trim
            Name58.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L58Name").ToString.Trim
            Name59.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L59Name").ToString.Trim
            Name60.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L60Name").ToString.Trim
            Name61.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L61Name").ToString.Trim
            Name62.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L62Name").ToString.Trim
            Name63.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L63Name").ToString.Trim
            Name64.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L64Name").ToString.Trim
            Name65.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L65Name").ToString.Trim

            ' The EIN columns for the same thirty numbers fill EIN36 through EIN65; unlike the
            ' filer TaxId, these values are shown as stored, with no decryption step.
            EIN36.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L36EIN").ToString.Trim
            EIN37.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L37EIN").ToString.Trim
            EIN38.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L38EIN").ToString.Trim
            EIN39.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L39EIN").ToString.Trim
            EIN40.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L40EIN").ToString.Trim
            EIN41.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L41EIN").ToString.Trim
            EIN42.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L42EIN").ToString.Trim
            EIN43.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L43EIN").ToString.Trim
            EIN44.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L44EIN").ToString.Trim
            EIN45.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L45EIN").ToString.Trim
            EIN46.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L46EIN").ToString.Trim
            EIN47.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L47EIN").ToString.Trim
            EIN48.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L48EIN").ToString.Trim
            EIN49.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L49EIN").ToString.Trim
            EIN50.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L50EIN").ToString.Trim
            EIN51.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L51EIN").ToString.Trim
            EIN52.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L52EIN").ToString.Trim
            EIN53.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L53EIN").ToString.Trim
            EIN54.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L54EIN").ToString.Trim
            EIN55.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L55EIN").ToString.Trim
            EIN56.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L56EIN").ToString.Trim
            EIN57.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L57EIN").ToString.Trim
            EIN58.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L58EIN").ToString.Trim
            EIN59.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L59EIN").ToString.Trim
            EIN60.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L60EIN").ToString.Trim
            EIN61.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L61EIN").ToString.Trim
            EIN62.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L62EIN").ToString.Trim
            EIN63.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L63EIN").ToString.Trim
            EIN64.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L64EIN").ToString.Trim
            EIN65.Text = _VM.RetrieveTaxData(FilerId).Rows(0)("P4L65EIN").ToString.Trim
        End If
    End Sub

#End Region


End Class
