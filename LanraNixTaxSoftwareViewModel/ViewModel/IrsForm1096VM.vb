Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Namespace ViewModel
    ''' <summary>
    ''' The 1096 summary of one payer's finished, non-void returns of one form type: the count,
    ''' federal tax withheld and total reported per filing method, and the contact. For paper
    ''' filing the amounts typed and saved are shown in place of the computed ones.
    ''' </summary>
    Public Class IrsForm1096VM
        Inherits _BaseIrsFormVM

        Public Property ContactName As String
        Public Property ContactNum As String
        Public Property ContactEmail As String
        Public Property ContactFaxNum As String
        ''' <summary>
        ''' Box 5 and box 4 as typed text. UpdateTaxData passes them through Amount and saves 0 when
        ''' that gives Nothing.
        ''' </summary>
        Public Property TotalAmout As String
        Public Property Federal As String
        ''' <summary>
        ''' FormType, FilerId and FilingMethod are set by RetrieveTaxData and read by UpdateTaxData,
        ''' so retrieval must come first; with no FormType the save only returns an error.
        ''' </summary>
        Public Property FormType As String
        Public Property FilerId As Integer
        ''' <summary>
        ''' 0 is e-file, 1 is paper and any other value is all. The query compares this value with
        ''' IsEFile.
        ''' </summary>
        Public Property FilingMethod As Integer

        Public Sub New(ByVal recipient As RecipientVM)
            CurrRecipientVm = recipient
        End Sub

        Private Shared ReadOnly Property FilingName(ByVal method As Integer) As String
            Get
                ' For example 2 gives "All". This text is the FILING key of the saved 1096 row.
                Return If(method = 0, "E-File", If(method = 1, "Paper", "All"))
            End Get
        End Property

        ''' <summary>
        ''' Box 4 is the entity's first amount named Federal; box 5 the sum of its other amounts
        ''' that are not state or local.
        ''' </summary>
        Private Shared Function AmountColumns(ByVal formType As String, ByVal federal As Boolean) As String
            ' Picks the entity class whose name equals formType, ignoring case, from the assembly
            ' that holds IrsFormData1096. With no match the SQL term is just "0".
            Dim entity As Type = GetType(IrsFormData1096).Assembly.GetTypes().FirstOrDefault(Function(t) String.Equals(t.Name, formType, StringComparison.OrdinalIgnoreCase))
            If entity Is Nothing Then Return "0"
            ' Amount columns are the Decimal or Decimal? properties, in reflection order.
            Dim amounts = entity.GetProperties().Where(Function(p) Nullable.GetUnderlyingType(p.PropertyType) Is GetType(Decimal) OrElse p.PropertyType Is GetType(Decimal)).Select(Function(p) p.Name).ToList()
            ' The first amount containing "Federal" in any case goes to box 4. If there is none,
            ' box 4 becomes "0" and box 5 takes every amount that is not state or local.
            Dim federalColumn As String = amounts.FirstOrDefault(Function(n) n.IndexOf("Federal", StringComparison.OrdinalIgnoreCase) >= 0)
            Dim chosen = If(federal, {federalColumn}.Where(Function(n) n IsNot Nothing),
                            amounts.Where(Function(n) n <> federalColumn AndAlso n.IndexOf("State", StringComparison.OrdinalIgnoreCase) < 0 AndAlso n.IndexOf("Local", StringComparison.OrdinalIgnoreCase) < 0))
            If Not chosen.Any() Then Return "0"
            ' Columns AmtFederal and AmtRent give "COALESCE(irs.AmtFederal, 0)" for box 4 and
            ' "COALESCE(irs.AmtRent, 0)" for box 5. Several columns are joined with " + ", so a
            ' NULL counts as zero in the row's sum.
            Return String.Join(" + ", chosen.Select(Function(n) "COALESCE(irs." & n & ", 0)"))
        End Function

        Public Overloads Function RetrieveTaxData(ByVal formType As String, ByVal filerId As String, ByVal findAll As Integer) As DataTable
            ' formType is put into the SQL as a table name. Nothing is returned unless it is only
            ' letters, digits and underscores.
            If formType Is Nothing OrElse Not Regex.IsMatch(formType, "^[A-Za-z0-9_]+$") Then Return Nothing
            Me.FormType = formType
            Me.FilerId = CInt(filerId)
            Me.FilingMethod = findAll
            ' IsEFile <> @FindAll picks the method: 0 keeps rows with IsEFile 1 (e-file), 1 keeps
            ' IsEFile 0 (paper), and 2 keeps both. GROUP BY then yields one row for each method
            ' present.
            Dim sql As String = "SELECT irs.IsEFile, COUNT(*) AS TotalFormCount, COALESCE(SUM(" & AmountColumns(formType, True) & "), 0) AS FederalTaxWithheld, " &
                "COALESCE(SUM(" & AmountColumns(formType, False) & "), 0) AS TotalReportedAmount, 0 AS IsNonEeCompensationOn1099Misc " &
                "FROM " & formType & " irs INNER JOIN Recipient r ON r.Id = irs.RecipientId " &
                "WHERE r.FilerId = @FilerId AND irs.IsVoid = 0 AND irs.IsFinished = 'True' AND irs.IsEFile <> @FindAll GROUP BY irs.IsEFile"
            DtTax = DBUtils.ExecuteDataset(ConnectionString, CommandType.Text, sql, New SqlParameter("@FilerId", Me.FilerId), New SqlParameter("@FindAll", findAll)).Tables(0)
            ' Only for paper (findAll 1) with a result row: the amounts saved on the paper 1096
            ' replace the computed ones.
            If findAll = 1 AndAlso DtTax.Rows.Count = 1 Then
                Dim saved As DataTable = DBUtils.ExecuteDataset(ConnectionString, CommandType.Text,
                    "SELECT FederalTaxWithheld, TotalReportedAmount FROM IrsFormData1096 WHERE FilerId = @FilerId AND FormType = @FormType AND FILING = 'Paper'",
                    New SqlParameter("@FilerId", Me.FilerId), New SqlParameter("@FormType", formType)).Tables(0)
                If saved.Rows.Count > 0 Then
                    DtTax.Rows(0)("FederalTaxWithheld") = saved.Rows(0)("FederalTaxWithheld")
                    DtTax.Rows(0)("TotalReportedAmount") = saved.Rows(0)("TotalReportedAmount")
                End If
            End If
            Return DtTax
        End Function

        ''' <summary>
        ''' Keeps one 1096 row per payer, form type and filing method.
        ''' </summary>
        Public Overloads Overrides Function UpdateTaxData() As Dictionary(Of String, String)
            ' Uses the FormType left by the last RetrieveTaxData call.
            Return UpdateTaxData(FormType)
        End Function

        Public Overloads Function UpdateTaxData(ByVal formType As String) As Dictionary(Of String, String)
            Dim errors As New Dictionary(Of String, String)
            If String.IsNullOrEmpty(formType) Then
                errors.Add("FormType", "Please select a form type first.")
                Return errors
            End If
            Dim count As Integer = 0
            ' Sums TotalFormCount over the rows of the last retrieval, one per filing method; with
            ' no retrieval the count is 0.
            If DtTax IsNot Nothing Then count = DtTax.AsEnumerable().Sum(Function(r) CInt(r("TotalFormCount")))
            Try
                ' Finds the row for this payer, form type and filing name. SaveRow gets Id 0 when
                ' none exists, otherwise the first match's Id, so saving again writes to the same
                ' row.
                Dim existing As DataTable = GetTable("SELECT Id FROM IrsFormData1096 WHERE FilerId = @FilerId AND FormType = @FormType AND FILING = @FILING",
                                                     "@FilerId", FilerId, "@FormType", formType, "@FILING", FilingName(FilingMethod))
                SaveRow("IrsFormData1096", If(existing.Rows.Count = 0, 0, CInt(existing.Rows(0)(0))), New Dictionary(Of String, Object) From {
                    {"FilerId", FilerId}, {"FormType", formType}, {"FILING", FilingName(FilingMethod)}, {"TotalFormCount", count},
                    {"FederalTaxWithheld", If(Amount(Federal), 0D)}, {"TotalReportedAmount", If(Amount(TotalAmout), 0D)}, {"ContactName", ContactName}, {"ContactPhone", ContactNum},
                    {"ContactEmail", ContactEmail}, {"ContactFax", ContactFaxNum}, {"TaxYear", SoftwareTaxYear}})
            Catch ex As Exception
                ' A database failure comes back as a "[Database]" entry rather than an exception;
                ' an empty dictionary means the save went through.
                errors.Add("[Database]", ex.Message)
            End Try
            Return errors
        End Function

    End Class
End Namespace
