' Sets up the DataList form for one IRS form type and fills its company/payer picker from the view
' model. The main constructor creates the grids and the DataListVm. It relabels the window for the
' ACA title, shows the user control that matches the form type and sets which buttons appear. The
' second constructor runs all of that before it records a filer id. CopyVmToView then binds the
' combo box to _vm.Filers with a blank first entry, filtering the list for the ACA form types and
' for 5498-ESA. CheckFedId gives a null-safe reading of a filer's SSN flag.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports LanraNix.Utilities

Partial Friend Class DataList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets these buttons be wired to handlers through Handles clauses, and the handlers
    ''' are rebound when a field is reassigned.
    ''' </summary>
    Public WithEvents btnResizeDisplaySections As System.Windows.Forms.Button
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdCompPrint As System.Windows.Forms.Button
    Public WithEvents cmdNew As System.Windows.Forms.Button

    Private ReadOnly _listOfSpecialIrsForms As New List(Of IrsFormType) From {IrsFormType.Form1098T _
        , IrsFormType.Form1099G _
        , IrsFormType.Form1099Q _
        , IrsFormType.Form5498SA _
        , IrsFormType.Form5498ESA _
        , IrsFormType.Form1095C _
        , IrsFormType.Form1094B _
        , IrsFormType.Form1094C _
        , IrsFormType.Form1096 _
        , IrsFormType.FormW3 _
        , IrsFormType.FormW3C _
    }

    ''' <summary>
    ''' This is a plain wrapper over the backing field. The constructor sets it first because the
    ''' title check below reads it.
    ''' </summary>
    Private Property CurrentMdiHostVm As MdiHostVM
        Get
            Return _currentMdiHostVm
        End Get
        Set
            _currentMdiHostVm = Value
        End Set
    End Property

    Public Property SelectedFiler As FilerVm
    ''' <summary>
    ''' The constructor sets this, and CopyVmToView switches on it to decide how filers are
    ''' filtered.
    ''' </summary>
    Public Property SelectedIrsForm As IrsFormType

    ''' <summary>
    ''' InitializeComponent must run before any control is touched. The host VM is stored before the
    ''' caption and label changes because the ACA title test reads it.
    ''' </summary>
    Public Sub New(ByVal mdiHostVm As MdiHostVM, ByVal formType As IrsFormType)
        CurrentMdiHostVm = mdiHostVm

        InitializeComponent()
        ' With auto-generation off, the grids show only the columns defined in the designer, not
        ' one column for every public property of the bound rows.
        dgvRecipFormsNotReadyForFiling.AutoGenerateColumns = False
        dgvRecipFormsReadyForFiling.AutoGenerateColumns = False

        ' The view model gets the same host and form type. CopyVmToView later reads its Filers
        ' collection.
        _vm = New DataListVm(mdiHostVm, formType)

        SelectedIrsForm = formType

        ' The comparison is exact and case-sensitive, so any other title keeps the designer's
        ' payer/recipient wording.
        If (CurrentMdiHostVm.TaxSoftware = "2017 ACA Software by LanraNix") Then
            Label1.Text = "Employees (forms ready to file)"
            lblEmployees.Text = "Employees (forms not ready to file)"
            gbxRecipients.Text = "Employees"
            Text = "Company and Employee Selection"
        End If

        ' Each case gives the host VM to the user control for that form, makes it visible and
        ' renames the one shared tab. Cases with the E-File notice replace the caption, including
        ' the ACA caption set just above. A form type with no case leaves every control and the
        ' tab text as the designer left them.
        Select Case formType
            Case IrsFormType.Form1099MISC
                ucIrsForm1099misc.CurrentMdiHostVM = mdiHostVm
                tabIrsForm1099misc.Text = "1099-MISC"
                ucIrsForm1099misc.Visible = True
            Case IrsFormType.FormW2
                ucIrsFormw2.CurrentMdiHostVm = mdiHostVm
                ucIrsFormw2.Visible = True
                ' W-2 and every other type reuse the tab named tabIrsForm1099misc, so only its
                ' text changes between types.
                tabIrsForm1099misc.Text = "W-2"
            Case IrsFormType.FormW2C
                IrsFormW2CUC1.CurrentMdiHostVM = mdiHostVm
                IrsFormW2CUC1.Visible = True
                tabIrsForm1099misc.Text = "W-2C"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.FormW2G
                IrsFormW2gUC1.CurrentMdiHostVM = mdiHostVm
                IrsFormW2gUC1.Visible = True
                tabIrsForm1099misc.Text = "W-2G"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1098
                IrsForm1098UC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1098UC1.Visible = True
                tabIrsForm1099misc.Text = "1098"
            Case IrsFormType.Form3921
                IrsForm3921UC1.CurrentMdiHostVM = mdiHostVm
                IrsForm3921UC1.Visible = True
                tabIrsForm1099misc.Text = "3921"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form3922
                IrsForm3922UC1.CurrentMdiHostVM = mdiHostVm
                IrsForm3922UC1.Visible = True
                tabIrsForm1099misc.Text = "3922"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1098T
                IrsForm1098TUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1098TUC1.Visible = True
                tabIrsForm1099misc.Text = "1098-T"
            Case IrsFormType.Form1099INT
                IrsForm1099intUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099intUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-INT"
            Case IrsFormType.Form1099OID
                IrsForm1099oidUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099oidUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-OID"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1099C
                IrsForm1099CUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099CUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-C"
            Case IrsFormType.Form1099CAP
                IrsForm1099CAPUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099CAPUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-CAP"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1099A
                IrsForm1099AUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099AUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-A"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1099Q
                IrsForm1099QUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099QUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-Q"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1099PATR
                IrsForm1099PATRUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099PATRUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-PATR"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1099B
                IrsForm1099BUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099BUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-B"
            Case IrsFormType.Form1095B
                IrsForm1095BUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1095BUC1.Visible = True
                tabIrsForm1099misc.Text = "1095-B"

                ' For 1095-B, the E-File notice appears only when the software title contains the
                ' literal tested here. Otherwise the caption stays as set earlier.
                If _BaseVM.SoftwareTitle.Contains("LaserLink") Then
                    Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
                End If
                ' The If block after the Select sets cmdNew again for 1095-B, and that later
                ' setting is the one that holds.
                cmdNew.Visible = False
            Case IrsFormType.Form1094B
                IrsForm1094Bvb1.CurrentMdiHostVm = mdiHostVm
                IrsForm1094Bvb1.Visible = True
                tabIrsForm1099misc.Text = "1094-B"
            Case IrsFormType.Form1099DIV
                IrsForm1099divUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099divUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-DIV"
            Case IrsFormType.Form1099S
                IrsForm1099SUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099SUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-S"
            Case IrsFormType.Form1099SA
                IrsForm1099SaUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099SaUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-SA"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1099R
                IrsForm1099RUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099RUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-R"
            Case IrsFormType.Form1099G
                IrsForm1099GUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099GUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-G"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1099LTC
                IrsForm1099LtcUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1099LtcUC1.Visible = True
                tabIrsForm1099misc.Text = "1099-LTC"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form5498ESA
                IrsForm5498ESAUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm5498ESAUC1.Visible = True
                tabIrsForm1099misc.Text = "5498-ESA"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form5498SA
                IrsForm5498SaUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm5498SaUC1.Visible = True
                tabIrsForm1099misc.Text = "5498-SA"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form5498
                IrsForm5498UC1.CurrentMdiHostVM = mdiHostVm
                IrsForm5498UC1.Visible = True
                tabIrsForm1099misc.Text = "5498"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.Form1098E
                IrsForm1098EUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1098EUC1.Visible = True
                tabIrsForm1099misc.Text = "1098-E"
                Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
            Case IrsFormType.FormW3
                ucIrsFormw3.CurrentMdiHostVm = mdiHostVm
                ucIrsFormw3.Visible = True
                tabIrsForm1099misc.Text = "W-3"
                ' Only W-3 and 1096 make the filing method label and e-file check box visible.
                ' Every other type leaves them as designed.
                lbFilingMethod.Visible = True 'show filing method controls
                cbGetEfile.Visible = True
            Case IrsFormType.FormW3C
                IrsFormW3cUC1.CurrentMdiHostVm = mdiHostVm
                IrsFormW3cUC1.Visible = True
                tabIrsForm1099misc.Text = "W-3C"
            Case IrsFormType.Form1094C
                IrsForm1094CUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1094CUC1.Visible = True
                tabIrsForm1099misc.Text = "1094-C"
            Case IrsFormType.Form1096
                IrsForm1096UC1.CurrentMdiHostVm = mdiHostVm
                IrsForm1096UC1.Visible = True
                tabIrsForm1099misc.Text = "1096"
                lbFilingMethod.Visible = True 'show filing method controls
                cbGetEfile.Visible = True
            Case IrsFormType.Form1095C
                IrsForm1095CUC1.CurrentMdiHostVM = mdiHostVm
                IrsForm1095CUC1.Visible = True
                tabIrsForm1099misc.Text = "1095-C"
                If _BaseVM.SoftwareTitle.Contains("LaserLink") Then
                    Text = "Payer and Recipient Selection   ---   This software does not support E-File for this form type"
                End If
        End Select
        ' There are three button groups. W-3, 1096, W-3C, 1094-C and 1094-B hide New and Delete
        ' and disable search. 1095-B and 1095-C keep Delete and search but hide New. All other
        ' types get all three. This block runs after the Select, so it overrides any visibility
        ' set inside a case. Or evaluates every comparison, which is harmless here because each is
        ' a plain enum test.
        If formType = IrsFormType.FormW3 Or formType = IrsFormType.Form1096 Or formType = IrsFormType.FormW3C Or formType = IrsFormType.Form1094C Or formType = IrsFormType.Form1094B Then
            cmdDelete.Visible = False
            cmdNew.Visible = False
            txtSearch.Enabled = False
        ElseIf formType = IrsFormType.Form1095B Or formType = IrsFormType.Form1095C Then
            cmdDelete.Visible = True
            cmdNew.Visible = False
            txtSearch.Enabled = True
        Else
            cmdDelete.Visible = True
            cmdNew.Visible = True
            txtSearch.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Chaining to the main constructor finishes all control and view model setup before the filer
    ''' id is assigned.
    ''' </summary>
    Public Sub New(ByVal mdiHostVm As MdiHostVM, ByVal formType As IrsFormType, ByVal filerId As Integer)
        Me.New(mdiHostVm, formType)
        CurrentFilerId = filerId
    End Sub

    ''' <summary>
    ''' Clears the search box and rebuilds the combo source. A new, empty FilerVm always goes at
    ''' index 0 so the box starts on a blank choice. For example, filers A, B and C under 1099-MISC
    ''' bind as [blank, A, B, C]. Call this after _vm.Filers is populated, because the list is
    ''' copied at call time and is not kept in sync.
    ''' </summary>
    Public Sub CopyVmToView()
        txtSearch.Text = String.Empty

        Dim FilerList As New BindingList(Of FilerVm)
        FilerList.Add(New FilerVm())

        For Each i As FilerVm In _vm.Filers
            FilerList.Add(i)
        Next

        ' For 1095-C, 1095-B, 1094-C and 1094-B the list is discarded and rebuilt. A filer is kept
        ' only if the GetACASelfCountryName procedure returns at least one row for its country
        ' code, so each filer costs one database round trip. The four branches are identical.
        Select Case SelectedIrsForm
            Case IrsFormType.Form1095C
                FilerList = New BindingList(Of FilerVm)
                FilerList.Add(New FilerVm())
                For Each i As FilerVm In _vm.Filers
                    ' Dim spArray(1) makes two slots, indexes 0 and 1. Only slot 1 receives the
                    ' country code parameter, and slot 0 stays Nothing.
                    Dim spArray(1) As SqlParameter
                    spArray(1) = New SqlParameter("@CountryCode", i.CountryCode.CountryCode.ToString)
                    Dim ds As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString(), CommandType.StoredProcedure, "GetACASelfCountryName", spArray)
                    ' A filer is kept when the first result table has rows. A filer whose lookup
                    ' returns an empty table is dropped from the list.
                    If ds.Tables(0) IsNot Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then
                        FilerList.Add(i)
                    End If
                Next
            Case IrsFormType.Form1095B
                FilerList = New BindingList(Of FilerVm)
                FilerList.Add(New FilerVm())
                For Each i As FilerVm In _vm.Filers
                    Dim spArray(1) As SqlParameter
                    spArray(1) = New SqlParameter("@CountryCode", i.CountryCode.CountryCode.ToString)
                    Dim ds As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString(), CommandType.StoredProcedure, "GetACASelfCountryName", spArray)
                    If ds.Tables(0) IsNot Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then
                        FilerList.Add(i)
                    End If
                Next
            Case IrsFormType.Form1094C
                FilerList = New BindingList(Of FilerVm)
                FilerList.Add(New FilerVm())
                For Each i As FilerVm In _vm.Filers
                    Dim spArray(1) As SqlParameter
                    spArray(1) = New SqlParameter("@CountryCode", i.CountryCode.CountryCode.ToString)
                    Dim ds As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString(), CommandType.StoredProcedure, "GetACASelfCountryName", spArray)
                    If ds.Tables(0) IsNot Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then
                        FilerList.Add(i)
                    End If
                Next
            Case IrsFormType.Form1094B
                FilerList = New BindingList(Of FilerVm)
                FilerList.Add(New FilerVm())
                For Each i As FilerVm In _vm.Filers
                    Dim spArray(1) As SqlParameter
                    spArray(1) = New SqlParameter("@CountryCode", i.CountryCode.CountryCode.ToString)
                    Dim ds As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString(), CommandType.StoredProcedure, "GetACASelfCountryName", spArray)
                    If ds.Tables(0) IsNot Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then
                        FilerList.Add(i)
                    End If
                Next
            ' For 5498-ESA, a filer is dropped when its TaxId contains the dashed 3-2-4 digit
            ' layout.
            Case IrsFormType.Form5498ESA
                FilerList = New BindingList(Of FilerVm)
                FilerList.Add(New FilerVm())
                For Each i As FilerVm In _vm.Filers
                    ' The pattern has no anchors, so a match anywhere in the string excludes the
                    ' filer. For example, "111-22-3333" is excluded, while "11-2223333" does not
                    ' match and is kept.
                    If Not Regex.IsMatch(i.TaxId, "\d{3}-\d{2}-\d{4}") Then
                        FilerList.Add(i)
                    End If
                Next
        End Select

        ' Binding the list makes its blank first entry the initial item. Types with no case in the
        ' Select above bind the unfiltered list built before it.
        cboCompany.DataSource = FilerList

        ' The prompt depends on the exact label text "Company:". Any other label text, including
        ' the ACA wording, gets the payer prompt.
        If lblCompany.Text = "Company:" Then
            txtCompList.Text = "Select Company"
        Else
            txtCompList.Text = "Select Payer"
        End If

        ' These names must match FilerVm properties. The blank entry shows and returns whatever a
        ' new FilerVm holds by default.
        cboCompany.DisplayMember = "LocationAndName"
        cboCompany.ValueMember = "Id"
        ' Clearing the text after the members are set leaves the box visibly empty until the user
        ' picks a filer.
        cboCompany.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Returns True only for a non-null filer whose IsTaxIdSsn flag is set. Nothing and non-SSN
    ''' filers both give False, so callers need no separate null check.
    ''' </summary>
    Private Function CheckFedId(ByVal filer As FilerVm) As Boolean
        If filer Is Nothing Then Return False
        If filer.IsTaxIdSsn Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
