Imports System.Configuration
Imports System.IO
Imports System.Data.SqlClient
Imports LanraNix.TaxSoftware.Enums

Namespace ViewModel

    ''' <summary>
    ''' Edition, title and help names shared by every view model. The Setting row fills them
    ''' (LoadSettings); SoftwareId 32/33/34 is the edition (LaserLink, TFP, ACA).
    ''' </summary>
    Public Class _BaseVM

        Public Shared Property SoftwareTitle As String = String.Empty
        Public Shared Property SoftwareTaxYear As String = "2017"
        Public Shared Property SoftwareVersion As ApplicationPermissionEnum
        Public Shared Property BExit As Boolean

        Public ReadOnly Property SoftwareName As String
            Get
                Return SoftwareTitle
            End Get
        End Property

        Public ReadOnly Property Helpfile As String = Path.Combine("Help", "UserGuide.chm")
        Public ReadOnly Property HelpFileACA As String = Path.Combine("Help", "UserGuideACA.chm")
        Public ReadOnly Property PayerHelpTopic As String = "Payer.htm"
        Public ReadOnly Property RecipientHelpTopic As String = "Recipient.htm"
        Public ReadOnly Property PrintHelpTopic As String = "Print.htm"
        Public ReadOnly Property EfileHelpTopic As String = "Efile.htm"
        Public ReadOnly Property ExcelImportHelpTopic As String = "ExcelImport.htm"

        Public Shared ReadOnly Property ConnectionString As String
            Get
                Return ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ConnectionString
            End Get
        End Property

        ''' <summary>
        ''' Runs SQL text; values go in as parameters (pairs of name and value).
        ''' </summary>
        Public Shared Function GetTable(ByVal sql As String, ParamArray nameValues() As Object) As DataTable
            Return DBUtils.ExecuteDataset(ConnectionString, CommandType.Text, sql, ToParameters(nameValues)).Tables(0)
        End Function

        Friend Shared Function ToParameters(ByVal nameValues() As Object) As SqlParameter()
            Dim params As New List(Of SqlParameter)
            For i = 0 To nameValues.Length - 2 Step 2
                params.Add(New SqlParameter(CStr(nameValues(i)), If(nameValues(i + 1), DBNull.Value)))
            Next
            Return params.ToArray()
        End Function

        ''' <summary>
        ''' The vendor's server (update, registration, purchase): https://&lt;Preparer.PartnerSite&gt;/.
        ''' </summary>
        Public Shared Function VendorSite() As String
            Return "https://" & GetTable("SELECT PartnerSite FROM Preparer ORDER BY Id LIMIT 1").Rows(0)(0).ToString() & "/"
        End Function

        ''' <summary>
        ''' Reads the Setting row into SoftwareTitle and SoftwareVersion; returns the edition id, "" without a row.
        ''' </summary>
        Public Shared Function LoadSettings() As String
            Dim dt = GetTable("SELECT SoftwareId, SoftwareTitle FROM Setting ORDER BY Id LIMIT 1")
            If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)("SoftwareId")) Then Return String.Empty
            SoftwareTitle = dt.Rows(0)("SoftwareTitle").ToString()
            SoftwareVersion = CType(CInt(dt.Rows(0)("SoftwareId")), ApplicationPermissionEnum)
            Return CInt(dt.Rows(0)("SoftwareId")).ToString()
        End Function

    End Class

End Namespace
