Partial Public Class IrsForm1094CUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Enables the lines the Load handler disables (line 22 B stays reserved) and clears every
    ''' entry of the tax part; the filer boxes are kept.
    ''' </summary>
    Private Sub ResetTaxData()
        ' Walks every control under TabControl1, however deeply nested, so boxes inside tab pages
        ' and panels are reached too.
        ResetTaxControls(TabControl1)
        ' This must follow the walk, which has just enabled every control, Reserved included.
        Reserved.Enabled = False
    End Sub

    ''' <summary>
    ''' Depth-first: each control is enabled, then cleared if it is a CheckBox or TextBox, then its
    ''' own children are visited. Labels and panels are only enabled, and other control types such
    ''' as combo boxes keep their values.
    ''' </summary>
    Private Sub ResetTaxControls(ByVal parent As Control)
        For Each c As Control In parent.Controls
            c.Enabled = True
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = False
            If TypeOf c Is TextBox Then c.Text = String.Empty
            ResetTaxControls(c)
        Next
    End Sub

    ''' <summary>
    ''' Check boxes go into _VM.Values as Booleans and text boxes as their raw text. CopyDataToList
    ''' is called only after every single value is in place.
    ''' </summary>
    Private Sub CopyViewToVm()
        _VM.Values("IsCorrected") = IsCorrected.Checked
        _VM.Values("ProviderName") = PName.Text
        _VM.Values("ProviderEin") = PEIN.Text
        _VM.Values("ProviderStreet") = PStreet.Text
        _VM.Values("ProviderCity") = PCity.Text
        _VM.Values("ProviderState") = PState.Text
        ' An empty postal box stores empty and drops the country too. Otherwise the country
        ' combo's selected value and the code are joined with a pipe, so a value C with postal
        ' 12345 stores "C|12345".
        _VM.Values("ProviderPostal") = If(PPostal.Text = String.Empty, String.Empty, cboCountry.SelectedValue & "|" & PPostal.Text)
        _VM.Values("ProviderContactName") = PContactName.Text
        _VM.Values("ProviderPhone") = PPhone.Text
        _VM.Values("TotalFormForALE") = TotalALE.Text
        _VM.Values("IsAuthoritative") = IsAuthoritative.Checked
        ' This stores one of three states: Yes gives "True", No gives "False", and neither checked
        ' gives empty, so an unanswered question stays distinct from No.
        _VM.Values("IsMemberALEgroup") = If(IsALEYes.Checked, "True", If(IsALENo.Checked, "False", String.Empty))
        _VM.Values("IsQualifyingOffer") = IsQualifying.Checked
        _VM.Values("IsReserved") = IsReserved.Checked
        _VM.Values("IsSection4980h") = Is4980h.Checked
        _VM.Values("Is98percent") = Is98percent.Checked
        _VM.Values("ContactTitle") = ContactTitle.Text
        _VM.Values("P3AllMonthsEssentialOffer") = If(AllEssentialOfferYes.Checked, "True", If(AllEssentialOfferNo.Checked, "False", String.Empty))
        _VM.Values("P3AllMonthsALEmemberCount") = AllALEmemberCount.Text
        _VM.Values("P3AllMonthsSection4980hCount") = AllSection4980hCount.Text
        _VM.Values("P3AllMonthsAggregatedGroup") = AllAggregatedGroup.Checked
        CopyDataToList()
    End Sub

    ''' <summary>
    ''' Forwards to EIN64_KeyPress, so these boxes share its filter, its two-digit hyphen insertion
    ''' and its early exit while changeCode is 8.
    ''' </summary>
    Private Sub EIN_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PEIN.KeyPress, EIN36.KeyPress, EIN37.KeyPress, EIN38.KeyPress, EIN39.KeyPress, EIN40.KeyPress, EIN41.KeyPress, EIN42.KeyPress, EIN43.KeyPress, EIN44.KeyPress, EIN45.KeyPress, EIN46.KeyPress, EIN47.KeyPress, EIN48.KeyPress, EIN49.KeyPress, EIN50.KeyPress, EIN51.KeyPress, EIN52.KeyPress, EIN53.KeyPress, EIN54.KeyPress, EIN55.KeyPress, EIN56.KeyPress, EIN57.KeyPress, EIN58.KeyPress, EIN59.KeyPress, EIN60.KeyPress, EIN61.KeyPress, EIN62.KeyPress, EIN63.KeyPress
        EIN64_KeyPress(sender, e)
    End Sub

    Private Sub PPostal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PPostal.KeyPress
        ' The hyphen is let through for ZIP+4. The length limit is set by
        ' cboCountry_SelectedValueChanged.
        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> vbBack AndAlso e.KeyChar <> Chr(45) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Ten typed digits become "(123) 456-7890", the form Save accepts.
    ''' </summary>
    Private Sub PPhone_TextChanged(sender As Object, e As EventArgs) Handles PPhone.TextChanged
        ' The assignment below raises this event again, but the formatted text is 14 characters
        ' long, so the test fails and there is no loop.
        If PPhone.Text.Length = 10 AndAlso PPhone.Text.All(AddressOf Char.IsDigit) Then
            PPhone.Text = String.Format("({0}) {1}-{2}", PPhone.Text.Substring(0, 3), PPhone.Text.Substring(3, 3), PPhone.Text.Substring(6))
            PPhone.SelectionStart = PPhone.Text.Length
        End If
        bChange = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on uncheck as well as check. Both events also fire for changes made
    ''' from code, not only for changes made by the user.
    ''' </summary>
    Private Sub Entry_Changed(sender As Object, e As EventArgs) Handles AllEssentialOfferYes.CheckedChanged, IsAuthoritative.CheckedChanged, EIN38.TextChanged, Name59.TextChanged
        bChange = True
    End Sub

    Private Sub Label118_Click(sender As Object, e As EventArgs) Handles Label118.Click

    End Sub

    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles Panel13.Paint, Panel14.Paint

    End Sub

End Class
