Imports System.Data.SqlClient

Namespace ViewModel
    ''' <summary>
    ''' The 1094-C transmittal, one per filer. The monthly rows (January first) and the Part IV
    ''' members (lines 36 to 65) come as lists and are kept in Values by column.
    ''' </summary>
    Public Class IrsForm1094CVM
        Inherits IrsFilerFormVM

        ''' <summary>
        ''' Month stems in column names, January first: index i of each monthly list goes with
        ''' Months(i), so i = 3 writes P3AprilEssentialOffer.
        ''' </summary>
        Private Shared ReadOnly Months As String() = {"Jan", "Feb", "Mar", "April", "May", "June", "July", "Aug", "Sep", "Oct", "Nov", "Dec"}

        ''' <summary>
        ''' Twelve entries each, January first; CopyListsToValues reads indexes 0 to 11, so a
        ''' shorter list throws there.
        ''' </summary>
        Public Property CheckEssentialList As List(Of Boolean)
        Public Property CheckEssentialListNo As List(Of Boolean)
        Public Property CheckGroupList As List(Of Boolean)
        Public Property TotalALEList As List(Of String)
        Public Property Section4980HList As List(Of String)
        Public Property ALENameList As List(Of String)
        Public Property ALEEINList As List(Of String)

        Public ReadOnly Property F1095CInstuction As String = "1095c.pdf"

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1094C))
        End Sub

        ''' <summary>
        ''' Same count as the 1094-B one, but returned as a one-row table with column CountTotal.
        ''' CInt throws unless filerId is an integer.
        ''' </summary>
        Public Function Get1095CTotalNumber(ByVal filerId As String) As DataTable
            Return DBUtils.ExecuteDataset(ConnectionString, CommandType.Text,
                "SELECT COUNT(*) AS CountTotal FROM IrsFormData1095C irs INNER JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = @FilerId AND irs.IsVoid = 0 AND irs.IsFinished = 'True'",
                New SqlParameter("@FilerId", CInt(filerId))).Tables(0)
        End Function

        ''' <summary>
        ''' Column (a) holds Yes as True, No as False and neither as NULL.
        ''' </summary>
        Public Sub CopyListsToValues()
            For i As Integer = 0 To 11
                Dim m As String = "P3" & Months(i)
                ' When both boxes are checked, Yes wins and the column gets "True".
                Values(m & "EssentialOffer") = If(CheckEssentialList(i), "True", If(CheckEssentialListNo(i), "False", String.Empty))
                Values(m & "AggregatedGroup") = CheckGroupList(i)
                Values(m & "ALEmemberCount") = TotalALEList(i)
                Values(m & "Section4980hCount") = Section4980HList(i)
            Next
            For i As Integer = 0 To 29
                ' i = 0 writes P4L36Name and P4L36EIN; i = 29 writes P4L65Name and P4L65EIN.
                Values("P4L" & (36 + i) & "Name") = ALENameList(i)
                Values("P4L" & (36 + i) & "EIN") = ALEEINList(i)
            Next
        End Sub

        Public Overrides Function UpdateTaxData() As Dictionary(Of String, String)
            ' The lists must reach Values before the base save, because that save reads Values.
            CopyListsToValues()
            Return MyBase.UpdateTaxData()
        End Function

    End Class
End Namespace
