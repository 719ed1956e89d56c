' Shows one Crystal Reports document in the CRviewer control, either a list or summary report or a
' tax-form copy layout, built from two tables supplied by CrystalViewerVM. On load, the form
' copies CrystalViewerVM.Dt and Dt2 into a private DataSet and calls DisplayViewer. DisplayViewer
' reads the public fields the caller sets before showing the form, picks a ReportDocument class,
' decrypts identifier columns of the copied tables in place, sets margins for preprinted output
' and binds one table. The btReport button swaps the master report between payer and payee lists
' over the same two tables. ReleaseReport closes the previous document whenever the viewer's
' source is replaced or the form closes.
Imports LanraNix.TaxSoftware.ViewModel
Imports System.Windows
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.Reports
Public Class CrystalViewer
    Private _vm As CrystalViewerVM

    ''' <summary>
    ''' Holds copies of CrystalViewerVM.Dt at index 0 and Dt2 at index 1. Every report binds one of
    ''' these two tables by position, and decryption overwrites their cells directly.
    ''' </summary>
    Private _dataset1 As DataSet

    ''' <summary>
    ''' Form code. The spelling depends on the path: the empty-Copy branch matches hyphenated codes
    ''' such as "1099-MISC" or "W-2", while the copy branch matches lower-case codes without hyphens
    ''' such as "1099misc" or "w2".
    ''' </summary>
    Public Form As String
    ''' <summary>
    ''' With Copy empty this names the report to show ("Master Database Report", "Summary Report",
    ''' "Error" and so on). Otherwise "Preprinted" selects the *_pre layouts and any other value
    ''' selects the laser layouts. It also decides which decryption passes run and whether margins
    ''' are applied.
    ''' </summary>
    Public Report As String
    ''' <summary>
    ''' An empty string routes to the report-name branch. Any other value is a copy label matched
    ''' exactly, such as "A", "B2", "1", "3UP - Horizontal" or "Employee Copy".
    ''' </summary>
    Public Copy As String
    ''' <summary>
    ''' Read only for form "w2" on the preprinted margin path. "Other" sets page top and left
    ''' margins, "2up" sets section heights and the left margin, and any other value sets neither.
    ''' </summary>
    Public Format As String
    ''' <summary>
    ''' Used only by 1095b and 1095c and compared with the literal string "False". Any other value,
    ''' including an empty string, selects a continuation layout.
    ''' </summary>
    Public Continuation As String
    ''' <summary>
    ''' Used only by 1095b and 1095c. "Portrait" picks the portrait layouts and any other value
    ''' picks landscape.
    ''' </summary>
    Public PrintLayout As String
    ''' <summary>
    ''' Used only by 1094c, which expects exactly "Page 1", "Page 2" or "Page 3".
    ''' </summary>
    Public Page As String
    ''' <summary>
    ''' Read only for form "1096". The value 2 selects rpt1096pre and any other value selects
    ''' rpt1096preByMethod.
    ''' </summary>
    Public IsMethod As Int32
    ''' <summary>
    ''' Read only for form "w3". True selects the by-state layout.
    ''' </summary>
    Public StateFiling As Boolean
    ''' <summary>
    ''' The four margin values are used only when Report is "Preprinted". Depending on the form, top
    ''' and bottom become page margins or the heights of the first group header and footer sections.
    ''' Left and right always go to page margins.
    ''' </summary>
    Public TopMargin As Integer
    Public BottomMargin As Integer
    Public LeftMargin As Integer
    Public RightMargin As Integer
    ''' <summary>
    ''' Runs when the form loads, so every public field must be set before the form is shown. Any
    ''' exception raised here or in DisplayViewer, such as no report matching the inputs, appears in
    ''' a message box and the viewer stays empty.
    ''' </summary>
    Private Sub CrystalViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim vm As New CrystalViewerVM()

            _dataset1 = New DataSet()

            ' Copy() gives this form its own tables, so the in-place decryption in DisplayViewer
            ' never rewrites the shared tables on CrystalViewerVM. The add order fixes Dt as table
            ' 0 and Dt2 as table 1, and later code depends on those positions.
            Dim dt = CrystalViewerVM.Dt.Copy()
            Dim dt2 = CrystalViewerVM.Dt2.Copy()
            _dataset1.Tables.Add(dt)
            _dataset1.Tables.Add(dt2)
            ' The fields are passed ByRef. DisplayViewer never assigns its parameters, so the
            ' fields keep their values.
            DisplayViewer(Report, Form, Copy, Continuation, PrintLayout, Page)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works in stages. First it picks a report class, by report name when copy is empty or by
    ''' form, report kind and copy otherwise. Next it decrypts identifier columns, then sets margins
    ''' for preprinted output, and finally binds table 0, or table 1 for the two second-page 1095
    ''' summaries. Each test is a separate If, so a later match replaces an earlier one. When
    ''' nothing matches, customreport stays Nothing and its first use raises an exception, which the
    ''' Load handler reports.
    ''' </summary>
    Private Sub DisplayViewer(ByRef report As String, Optional ByRef form As String = "", Optional ByRef copy As String = "", Optional ByRef continuation As String = "", Optional ByRef printLayout As String = "", Optional ByRef page As String = "")
        ' Stays Nothing until one of the checks below assigns a report. Every later step
        ' dereferences it.
        Dim customreport As ReportDocument
        Dim vm As New CrystalViewerVM()

        ' An empty copy means a list, summary, totals, error or e-file report rather than a
        ' printed form copy.
        If copy = "" Then
            Select Case report
                ' Only the master report shows btReport. Its click handler swaps this view between
                ' the payer list over table 0 and the payee list over table 1.
                Case "Master Database Report"
                    btReport.Visible = True
                    customreport = New payerlist
                    Text = "View Master Reports"
                Case "Payer/Recipient Report"
                    btReport.Visible = False
                    ' The payer/recipient and company/employee reports share the payerinfo class;
                    ' only the window title differs.
                    customreport = New payerinfo
                    Text = "View Payer/Recipient Reports"
                Case "Company/Employee Report"
                    btReport.Visible = False
                    customreport = New payerinfo
                    Text = "View Company/Employee Reports"
                ' Uses hyphenated form codes. "1095-B2" and "1095-C2" pick reports that are later
                ' bound to table 1 instead of table 0, after that table's identifiers are
                ' decrypted. An unlisted code leaves customreport unset.
                Case "Summary Report"
                    btReport.Visible = False
                    Text = "View Summary Reports"
                    If form = "1098" Then customreport = New info1098
                    If form = "1098-E" Then customreport = New info1098e
                    If form = "1098-T" Then customreport = New info1098t
                    If form = "1095-B" Then customreport = New info95b
                    If form = "1095-B2" Then customreport = New info95b2
                    If form = "1095-C" Then customreport = New info95c
                    If form = "1095-C2" Then customreport = New info95c2
                    If form = "1099-A" Then customreport = New info99a
                    If form = "1099-B" Then customreport = New info99b
                    If form = "1099-C" Then customreport = New info99c
                    If form = "1099-CAP" Then customreport = New info99cap
                    If form = "1099-DIV" Then customreport = New info99div
                    If form = "1099-G" Then customreport = New info99g
                    If form = "1099-INT" Then customreport = New info99int
                    If form = "1099-LTC" Then customreport = New info99ltc
                    If form = "1099-MISC" Then customreport = New info99misc
                    If form = "1099-OID" Then customreport = New info99oid
                    If form = "1099-PATR" Then customreport = New info99patr
                    If form = "1099-Q" Then customreport = New info99q
                    If form = "1099-R" Then customreport = New info99r
                    If form = "1099-S" Then customreport = New info99s
                    If form = "1099-SA" Then customreport = New info99sa
                    If form = "3921" Then customreport = New info3921
                    If form = "3922" Then customreport = New info3922
                    If form = "5498" Then customreport = New info5498
                    If form = "5498-ESA" Then customreport = New info5498esa
                    If form = "5498-SA" Then customreport = New info5498sa
                    If form = "W-2G" Then customreport = New infow2g
                    If form = "W-2" Then customreport = New infow2
                ' Accepts the same codes as the summary branch except the 1095 entries, so a 1095
                ' code leaves customreport unset here. "W-2" maps to infow3.
                Case "Totals Report"
                    btReport.Visible = False
                    Text = "View totals Reports"
                    If form = "1098" Then customreport = New info1098totals
                    If form = "1098-E" Then customreport = New info1098etotals
                    If form = "1098-T" Then customreport = New info1098ttotals
                    If form = "1099-A" Then customreport = New info99atotals
                    If form = "1099-B" Then customreport = New info99btotals
                    If form = "1099-C" Then customreport = New info99ctotals
                    If form = "1099-CAP" Then customreport = New info99captotals
                    If form = "1099-DIV" Then customreport = New info99divtotals
                    If form = "1099-G" Then customreport = New info99gtotals
                    If form = "1099-INT" Then customreport = New info99inttotals
                    If form = "1099-LTC" Then customreport = New info99ltctotals
                    If form = "1099-MISC" Then customreport = New info99misctotals
                    If form = "1099-OID" Then customreport = New info99oidtotals
                    If form = "1099-PATR" Then customreport = New info99patrtotals
                    If form = "1099-Q" Then customreport = New info99qtotals
                    If form = "1099-R" Then customreport = New info99rtotals
                    If form = "1099-S" Then customreport = New info99stotals
                    If form = "1099-SA" Then customreport = New info99satotals
                    If form = "3921" Then customreport = New info3921totals
                    If form = "3922" Then customreport = New info3922totals
                    If form = "5498" Then customreport = New info5498totals
                    If form = "5498-ESA" Then customreport = New info5498esatotals
                    If form = "5498-SA" Then customreport = New info5498satotals
                    If form = "W-2G" Then customreport = New infow2gtotals
                    If form = "W-2" Then customreport = New infow3
                ' "Error" and "Efile" do not set btReport.Visible, and both are excluded from the
                ' table-0 decryption pass below.
                Case "Error"
                    Text = "Import Error List"
                    customreport = New errorinfo
                Case "Efile"
                    Text = "Import Efile List"
                    customreport = New efilelist
            End Select
        Else
            ' The copy branch starts here. For "Preprinted" each copy letter has a *_pre class.
            ' Any other report value, such as "LaserGenerated", takes the Else path, where copy A
            ' still uses the preprinted A layout and copies B and C use laser layouts.
            If form = "1098" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt98apre
                    End If
                    If copy = "B" Then
                        customreport = New rpt98bpre
                    End If
                    If copy = "C" Then
                        customreport = New rpt98cpre
                    End If
                Else
                    If copy = "A" Then
                        customreport = New rpt98apre
                    End If
                    If copy = "B" Then
                        customreport = New rpt98blaser
                    End If
                    If copy = "C" Then
                        customreport = New rpt98claser
                    End If
                End If
            End If
            ' This form is matched as "1098e" without a hyphen, unlike the summary branch's
            ' "1098-E". The selection shape matches the 1098 block.
            If form = "1098e" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt98e_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt98e_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt98e_c_pre
                    End If
                Else
                    If copy = "A" Then
                        customreport = New rpt98e_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt98e_b_lazer
                    End If
                    If copy = "C" Then
                        customreport = New rpt98e_c_lazer
                    End If
                End If
            End If
            If form = "1098t" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt98tapre
                    End If
                    If copy = "B" Then
                        customreport = New rpt98tbpre
                    End If
                    If copy = "C" Then
                        customreport = New rpt98tcpre
                    End If
                Else
                    If copy = "A" Then
                        customreport = New rpt98tapre
                    End If
                    If copy = "B" Then
                        customreport = New rpt98tblaser
                    End If
                    If copy = "C" Then
                        customreport = New rpt98tclaser
                    End If
                End If
            End If
            ' From here through 1099s, and for 3922 and the 5498 family, the laser path defines
            ' only copies B and C. Laser copy "A" therefore leaves customreport unset for those
            ' forms.
            If form = "1099a" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99a_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99a_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99a_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99a_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99a_c_laser
                    End If
                End If
            End If
            If form = "1099b" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99b_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99b_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99b_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99b_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99b_c_laser
                    End If
                End If
            End If
            If form = "1099c" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99c_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99c_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99c_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99c_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99c_c_laser
                    End If
                End If
            End If
            If form = "1099cap" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99cap_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99cap_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99cap_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99cap_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99cap_c_laser
                    End If
                End If
            End If
            If form = "1099div" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99div_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99div_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99div_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99div_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99div_c_laser
                    End If
                End If
            End If
            If form = "1099g" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99g_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99g_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99g_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99g_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99g_c_laser
                    End If
                End If
            End If
            If form = "1099int" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99int_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99int_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99int_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99int_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99int_c_laser
                    End If
                End If
            End If
            ' Adds a copy "D" layout in both the preprinted and laser paths.
            If form = "1099ltc" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99ltc_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99ltc_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99ltc_b_pre
                    End If
                    If copy = "D" Then
                        customreport = New rpt99ltc_d_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99ltc_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99ltc_c_laser
                    End If
                    If copy = "D" Then
                        customreport = New rpt99ltc_d_laser
                    End If
                End If
            End If
            ' Preprinted copies "1" and "2" reuse the C and B preprinted layouts. The laser path
            ' has its own class for each of B, B2, C, 1 and 2, and has none for A.
            If form = "1099misc" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99misc_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99misc_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99misc_c_pre
                    End If
                    If copy = "1" Then
                        customreport = New rpt99misc_c_pre
                    End If
                    If copy = "2" Then
                        customreport = New rpt99misc_b_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99misc_b_lazer
                    End If
                    If copy = "B2" Then
                        customreport = New rpt99misc_b2_lazer
                    End If
                    If copy = "C" Then
                        customreport = New rpt99misc_c_lazer
                    End If
                    If copy = "1" Then
                        customreport = New rpt99misc_1_lazer
                    End If
                    If copy = "2" Then
                        customreport = New rpt99misc_2_lazer
                    End If
                End If
            End If
            If form = "1099oid" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99oid_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99oid_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99oid_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99oid_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99oid_c_laser
                    End If
                End If
            End If
            If form = "1099patr" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99patr_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99patr_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99patr_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99patr_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99patr_c_laser
                    End If
                End If
            End If
            If form = "1099q" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99q_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99q_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99q_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99q_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99q_c_laser
                    End If
                End If
            End If
            If form = "1099r" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99r_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99r_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99r_c_pre
                    End If
                    If copy = "D" Then
                        customreport = New rpt99r_d_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99r_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99r_c_laser
                    End If
                    If copy = "D" Then
                        customreport = New rpt99r_d_laser
                    End If
                End If
            End If
            If form = "1099s" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99s_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99s_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99s_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99s_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt99s_c_laser
                    End If
                End If
            End If
            ' Same shape as the other 1099 forms: three preprinted copies and laser layouts for B
            ' and C only.
            If form = "1099sa" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt99sa_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt99sa_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt99sa_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt99msa_b_lazer
                    End If
                    If copy = "C" Then
                        customreport = New rpt99msa_c_lazer
                    End If
                End If
            End If
            ' Like 1099ltc, 3921 adds copy "D" in both paths.
            If form = "3921" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt3921_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt3921_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt3921_c_pre
                    End If
                    If copy = "D" Then
                        customreport = New rpt3921_d_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt3921_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt3921_c_laser
                    End If
                    If copy = "D" Then
                        customreport = New rpt3921_d_laser
                    End If
                End If
            End If
            If form = "3922" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt3922_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt3922_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt3922_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt3922_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt3922_c_laser
                    End If
                End If
            End If
            If form = "5498" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt5498_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt5498_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt5498_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt5498_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt5498_c_laser
                    End If
                End If
            End If
            If form = "5498esa" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt5498esa_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt5498esa_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt5498esa_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt5498esa_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt5498esa_c_laser
                    End If
                End If
            End If
            If form = "5498sa" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rpt5498sa_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rpt5498sa_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rpt5498sa_c_pre
                    End If
                Else
                    If copy = "B" Then
                        customreport = New rpt5498sa_b_laser
                    End If
                    If copy = "C" Then
                        customreport = New rpt5498sa_c_laser
                    End If
                End If
            End If
            ' Preprinted copies C and "2" share the B layout, and copies D and "1" share the D
            ' layout. Laser copies 1, 2, B, C and D each have their own class, and laser copy A
            ' has none.
            If form = "w2g" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rptw2g_a_pre
                    End If
                    If copy = "B" Then
                        customreport = New rptw2g_b_pre
                    End If
                    If copy = "C" Then
                        customreport = New rptw2g_b_pre
                    End If
                    If copy = "D" Then
                        customreport = New rptw2g_d_pre
                    End If
                    If copy = "1" Then
                        customreport = New rptw2g_d_pre
                    End If
                    If copy = "2" Then
                        customreport = New rptw2g_b_pre
                    End If
                Else
                    If copy = "1" Then
                        customreport = New rptw2g_1_lazer
                    End If
                    If copy = "2" Then
                        customreport = New rptw2g_2_lazer
                    End If
                    If copy = "B" Then
                        customreport = New rptw2g_b_lazer
                    End If
                    If copy = "C" Then
                        customreport = New rptw2g_c_lazer
                    End If
                    If copy = "D" Then
                        customreport = New rptw2g_d_lazer
                    End If
                End If
            End If
            ' Selected by IsMethod alone. Neither report nor copy is consulted for this form.
            If form = "1096" Then
                If IsMethod = 2 Then
                    customreport = New rpt1096pre
                Else
                    customreport = New rpt1096preByMethod
                End If
            End If
            ' Besides letters and digits, copy can be a multi-up label, matched exactly as written
            ' here. Preprinted C and "2" reuse rptw2bpre and "1" reuses rptw2dpre. Laser copy A
            ' falls back to the preprinted A layout.
            If form = "w2" Then
                If report = "Preprinted" Then
                    If copy = "A" Then
                        customreport = New rptw2apre
                    End If
                    If copy = "B" Then
                        customreport = New rptw2bpre
                    End If
                    If copy = "C" Then
                        customreport = New rptw2bpre
                    End If
                    If copy = "D" Then
                        customreport = New rptw2dpre
                    End If
                    If copy = "1" Then
                        customreport = New rptw2dpre
                    End If
                    If copy = "2" Then
                        customreport = New rptw2bpre
                    End If
                    If copy = "3UP - Horizontal" Then
                        customreport = New rptw23horpre
                    End If
                    If copy = "4UP - Vertial" Then
                        customreport = New rptw24vertpre
                    End If
                    If copy = "4UP - Horizontal" Then
                        customreport = New rptw24horpre
                    End If
                Else
                    If copy = "A" Then
                        customreport = New rptw2apre
                    End If
                    If copy = "B" Then
                        customreport = New rptw2blaser
                    End If
                    If copy = "C" Then
                        customreport = New rptw2claser
                    End If
                    If copy = "D" Then
                        customreport = New rptw2dlaser
                    End If
                    If copy = "1" Then
                        customreport = New rptw21laser
                    End If
                    If copy = "2" Then
                        customreport = New rptw22laser
                    End If
                    If copy = "3UP - Horizontal" Then
                        customreport = New rptw23horlaser
                    End If
                    If copy = "4UP - Vertial" Then
                        customreport = New rptw24vertlaser
                    End If
                    If copy = "4UP - Horizontal" Then
                        customreport = New rptw24horlaser
                    End If
                End If
            End If
            ' Selected by StateFiling alone. Report and copy are ignored.
            If form = "w3" Then
                If Not StateFiling Then
                    customreport = New rptw3pre
                Else
                    customreport = New rptw3preByState
                End If
            End If
            ' Has a single layout whatever the report kind or copy.
            If form = "w3c" Then
                customreport = New rptw3corr_pre
            End If
            ' Each listed copy value (A, B, C, D, 1, 2) maps to the same rptw2corr_a_pre class,
            ' and report kind is not checked. Any other copy leaves customreport unset.
            If form = "w2c" Then
                If copy = "A" Then
                    customreport = New rptw2corr_a_pre
                End If
                If copy = "B" Then
                    customreport = New rptw2corr_a_pre
                End If
                If copy = "C" Then
                    customreport = New rptw2corr_a_pre
                End If
                If copy = "D" Then
                    customreport = New rptw2corr_a_pre
                End If
                If copy = "1" Then
                    customreport = New rptw2corr_a_pre
                End If
                If copy = "2" Then
                    customreport = New rptw2corr_a_pre
                End If
            End If
            ' The layout depends on report kind, Continuation and PrintLayout. Portrait layouts
            ' are chosen only for the copy labels "Employee Copy" or "Company Copy"; landscape
            ' ignores copy. In the preprinted path, any continuation gets the portrait
            ' continuation layout whatever PrintLayout holds. For example, "Preprinted", "True",
            ' "Landscape" gives rpt95b_portrait_cont_pre.
            If form = "1095b" Then
                If report = "Preprinted" Then
                    If continuation = "False" Then
                        If printLayout = "Portrait" Then
                            If copy = "Employee Copy" OrElse copy = "Company Copy" Then
                                customreport = New rpt95b_portrait_pre
                            End If
                        Else
                            customreport = New rpt95b_landscape_pre
                        End If
                    Else
                        customreport = New rpt95b_portrait_cont_pre
                    End If
                Else
                    If continuation = "False" Then
                        If printLayout = "Portrait" Then
                            If copy = "Employee Copy" OrElse copy = "Company Copy" Then
                                customreport = New rpt95b_portrait_lazer
                            End If
                        Else
                            customreport = New rpt95b_landscape_lazer

                        End If
                    Else
                        If printLayout = "Portrait" Then
                            If copy = "Employee Copy" OrElse copy = "Company Copy" Then
                                customreport = New rpt95b_portrait_cont_lazer
                            End If
                        Else
                            customreport = New rpt95b_landscape_cont_lazer
                        End If
                    End If
                End If
            End If
            ' Follows the same decision tree as 1095b with the 95c classes.
            If form = "1095c" Then
                If report = "Preprinted" Then
                    If continuation = "False" Then
                        If printLayout = "Portrait" Then
                            If copy = "Employee Copy" OrElse copy = "Company Copy" Then
                                customreport = New rpt95c_portrait_pre
                            End If
                        Else
                            customreport = New rpt95c_landscape_pre
                        End If
                    Else
                        customreport = New rpt95c_portrait_cont_pre
                    End If
                Else
                    If continuation = "False" Then
                        If printLayout = "Portrait" Then
                            If copy = "Employee Copy" OrElse copy = "Company Copy" Then
                                customreport = New rpt95c_portrait_lazer
                            End If
                        Else
                            customreport = New rpt95c_landscape_lazer
                        End If
                    Else
                        If printLayout = "Portrait" Then
                            If copy = "Employee Copy" OrElse copy = "Company Copy" Then
                                customreport = New rpt95c_portrait_cont_lazer
                            End If
                        Else
                            customreport = New rpt95c_landscape_cont_lazer
                        End If
                    End If
                End If
            End If
            If form = "1094b" Then
                customreport = New rpt94b_pre
            End If
            ' Selected by Page only. Any Page value other than the three listed leaves
            ' customreport unset.
            If form = "1094c" Then
                If page = "Page 1" Then
                    customreport = New rpt94c_landscape_p1_pre
                End If
                If page = "Page 2" Then
                    customreport = New rpt94c_landscape_p2_pre
                End If
                If page = "Page 3" Then
                    customreport = New rpt94c_landscape_p3_pre
                End If
            End If
        End If
        ' Decrypts table 0's R_SSN, FEDERALID and TaxId cells in place for every report name
        ' except "Error", "LaserGenerated", "Preprinted" and "Efile". That covers the master,
        ' payer, summary and totals reports. Each row checks for each column, so a table lacking a
        ' column skips it. Each decrypted value replaces the stored cell.
        If report <> "Error" And report <> "LaserGenerated" And report <> "Preprinted" And report <> "Efile" Then
            For i = 0 To _dataset1.Tables(0).Rows.Count - 1
                If _dataset1.Tables(0).Columns.Contains("R_SSN") Then
                    _dataset1.Tables(0).Rows(i)("R_SSN") = DataEncryption.Decrypt(_dataset1.Tables(0).Rows(i)("R_SSN").ToString())
                End If
                If _dataset1.Tables(0).Columns.Contains("FEDERALID") Then
                    _dataset1.Tables(0).Rows(i)("FEDERALID") = DataEncryption.Decrypt(_dataset1.Tables(0).Rows(i)("FEDERALID").ToString())
                End If
                If _dataset1.Tables(0).Columns.Contains("TaxId") Then
                    ' A TaxId cell holding exactly the string "***" is left as it is and never
                    ' passed to Decrypt. Any other value, including DBNull, goes through ToString
                    ' to Decrypt.
                    If Not _dataset1.Tables(0).Rows(i)("TaxId").Equals("***") Then
                        _dataset1.Tables(0).Rows(i)("TaxId") = DataEncryption.Decrypt(_dataset1.Tables(0).Rows(i)("TaxId").ToString())
                    End If
                End If
            Next
        End If
        ' Table 1 is decrypted here only for the master report, because btReport_Click later binds
        ' it as the payee list. The 1095 second-page summaries decrypt table 1 separately below.
        If report = "Master Database Report" Then
            For i = 0 To _dataset1.Tables(1).Rows.Count - 1
                If _dataset1.Tables(1).Columns.Contains("R_SSN") Then
                    _dataset1.Tables(1).Rows(i)("R_SSN") = DataEncryption.Decrypt(_dataset1.Tables(1).Rows(i)("R_SSN").ToString())
                End If
            Next
        End If
        ' Margins apply only to preprinted output. The margins are read into a local value,
        ' edited, and take effect only through the ApplyPageMargins call at the end of this block.
        If report = "Preprinted" Then
            Dim margin As CrystalDecisions.Shared.PageMargins = customreport.PrintOptions.PageMargins
            ' For W-2 with Format "Other", the page top and left margins take the user values and
            ' the section-height path below is skipped.
            If form = "w2" AndAlso Format = "Other" Then
                margin.topMargin = TopMargin
                margin.leftMargin = LeftMargin

            End If
            ' These forms use page top and left margins instead of section heights.
            If form = "w2c" OrElse form = "w3c" OrElse form = "w3" OrElse form = "1096" Then
                margin.topMargin = TopMargin
                margin.leftMargin = LeftMargin

            End If
            ' For every form except w2c, w3c and 1096, and for w2 only when Format is "2up",
            ' TopMargin and BottomMargin set the heights of GroupHeaderSection1 and
            ' GroupFooterSection1. The chosen report must define both sections, or the Sections
            ' lookup raises an exception. For example, w3 passes both this test and the previous
            ' one, so it gets a page top margin and section heights. W-2 with Format "Other" gets
            ' only page margins.
            If form <> "w2c" AndAlso form <> "w3c" AndAlso form <> "1096" Then
                If (form = "w2" AndAlso Format = "2up") OrElse (form <> "w2") Then
                    Dim Section1 As CrystalDecisions.CrystalReports.Engine.Section = customreport.ReportDefinition.Sections("GroupHeaderSection1")
                    Dim Section2 As CrystalDecisions.CrystalReports.Engine.Section = customreport.ReportDefinition.Sections("GroupFooterSection1")
                    Section1.Height = TopMargin
                    Section2.Height = BottomMargin
                    margin.leftMargin = LeftMargin
                End If
            End If
            ' The right margin is set for every preprinted form, whichever branches ran above.
            margin.rightMargin = RightMargin
            customreport.PrintOptions.ApplyPageMargins(margin)
        End If
        ' The two second-page 1095 summaries bind table 1, so its FEDERALID and R_SSN are
        ' decrypted first. Table 0 was already decrypted by the earlier pass but is not shown for
        ' these forms. Every other report binds table 0.
        If form = "1095-B2" Or form = "1095-C2" Then
            For i = 0 To _dataset1.Tables(1).Rows.Count - 1
                If _dataset1.Tables(1).Columns.Contains("FEDERALID") Then
                    _dataset1.Tables(1).Rows(i)("FEDERALID") = DataEncryption.Decrypt(_dataset1.Tables(1).Rows(i)("FEDERALID").ToString())
                End If
                If _dataset1.Tables(1).Columns.Contains("R_SSN") Then
                    _dataset1.Tables(1).Rows(i)("R_SSN") = DataEncryption.Decrypt(_dataset1.Tables(1).Rows(i)("R_SSN").ToString())
                End If
            Next
            ' The data source is set before the report is assigned to the viewer, and Refresh then
            ' renders it.
            customreport.SetDataSource(_dataset1.Tables(1))
            CRviewer.ReportSource() = customreport
            CRviewer.Refresh()
        Else
            ' All other reports render table 0 with whatever decryption ran above.
            customreport.SetDataSource(_dataset1.Tables(0))
            CRviewer.ReportSource() = customreport
            CRviewer.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the master report by reading the button caption. "View Payee List" shows payeelist
    ''' over table 1 and switches the caption to the payer text. Any other caption shows payerlist
    ''' over table 0 and switches it to the payee text. Both tables were already decrypted by
    ''' DisplayViewer for the master report, so no decryption happens here.
    ''' </summary>
    Private Sub btReport_Click(sender As Object, e As EventArgs) Handles btReport.Click
        Dim payeeListStr As String = "View Payee List"
        Dim payerListStr As String = "View Payer List"
        ' Closes and disposes the document currently shown before a new one is created, so
        ' repeated clicks do not leave earlier reports open.
        ReleaseReport()

        If btReport.Text = payeeListStr Then
            Dim payeeReport As payeelist = New payeelist()
            payeeReport.SetDataSource(_dataset1.Tables(1))
            CRviewer.ReportSource() = payeeReport
            CRviewer.Refresh()
            btReport.Text = payerListStr
        Else
            Dim payerreport As payerlist = New payerlist()
            payerreport.SetDataSource(_dataset1.Tables(0))
            CRviewer.ReportSource() = payerreport
            CRviewer.Refresh()
            btReport.Text = payeeListStr
        End If
    End Sub

    ''' <summary>
    ''' Releases the shown report first, then empties the dataset. The loop always takes the table
    ''' at index 0 and runs until the collection holds no tables.
    ''' </summary>
    Private Sub CrystalViewer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ReleaseReport()
        While _dataset1.Tables.Count > 0
            Dim mydt As System.Data.DataTable = _dataset1.Tables(0)
            ' Clear drops only the rows of this form's copied tables. The shared tables on
            ' CrystalViewerVM were never added here, because Load added copies.
            mydt.Clear()
            If _dataset1.Tables.CanRemove(mydt) Then _dataset1.Tables.Remove(mydt)
        End While
    End Sub

    ''' <summary>
    ''' Reads the viewer's current source, detaches it, then closes and disposes it, so the viewer
    ''' is not left pointing at a disposed document. TryCast yields Nothing when no source is set or
    ''' the source is not a ReportDocument, and then nothing is closed.
    ''' </summary>
    Private Sub ReleaseReport()
        Dim oldReport As ReportDocument = TryCast(CRviewer.ReportSource, ReportDocument)
        CRviewer.ReportSource = Nothing
        If oldReport IsNot Nothing Then
            oldReport.Close()
            oldReport.Dispose()
        End If
    End Sub
End Class
