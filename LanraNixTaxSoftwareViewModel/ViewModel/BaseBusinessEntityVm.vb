' Holds the BusinessEntity fields that a payer or recipient view model edits, loads them from a
' data row, and turns them back into column values for saving. Subclasses supply GetData, Delete,
' Validate and Save. Update runs Validate before Save, and CancelEdit reloads the entity through
' GetData. LoadEntity decrypts the tax id on the way in and EntityValues encrypts the formatted id
' on the way out, so TaxId holds the decrypted text in memory. The host view model given to the
' constructor is kept for subclasses.
Namespace ViewModel
    ''' <summary>
    ''' What a payer (FilerVm) and a recipient (RecipientVM) share: their BusinessEntity row.
    ''' </summary>
    Public MustInherit Class BaseBusinessEntityVm
        Inherits _BaseVM
        ''' <summary>
        ''' Set once by the constructor and never replaced, so subclasses reach the same host for
        ''' the object's lifetime.
        ''' </summary>
        Protected ReadOnly CurrMdiHostVm As MdiHostVM

        ''' <summary>
        ''' Id of the Filer or Recipient row; 0 until saved.
        ''' </summary>
        Public Property Id As Integer
        ''' <summary>
        ''' Id of the shared BusinessEntity row, which differs from Id; LoadEntity takes it from the
        ''' row's "Id" column.
        ''' </summary>
        Public Property BusinessEntityId As Integer
        Public Property TaxId As String
        Public Property IsTaxIdSsn As Boolean
        Public Property OfficeLocationCode As String
        Public Property EntityName1 As String = String.Empty
        Public Property EntityName2 As String
        Public Property Email As String
        ''' <summary>
        ''' Address and phone are created up front so EntityValues can read their members on an
        ''' entity that was never loaded. LoadEntity replaces both objects instead of filling the
        ''' existing ones.
        ''' </summary>
        Public Property EntityAddress As AddressInfo = New AddressInfo()
        Public Property Phone As PhoneNumberVM = New PhoneNumberVM()
        ''' <summary>
        ''' "return" makes Update check the entity without saving it again.
        ''' </summary>
        Public Property checkSave As String
        Public Property reload As Integer
        Public Property IsDirty As Boolean

        Public Property TaxIdFormatted As String
            Get
                ' A Nothing or empty tax id is returned as it is and never reaches the formatter;
                ' otherwise the result depends on IsTaxIdSsn.
                Return If(String.IsNullOrEmpty(TaxId), TaxId, StringUtil.GetFormattedTaxId(TaxId, IsTaxIdSsn))
            End Get
            Set(value As String)
                ' The setter stores the text unparsed, and the getter formats it again on every
                ' read.
                TaxId = value
            End Set
        End Property

        Protected Sub New(mdiHostVm As MdiHostVM)
            CurrMdiHostVm = mdiHostVm
        End Sub

        Public MustOverride Sub GetData(id As Integer)
        Public MustOverride Sub Delete()
        Protected MustOverride Function Validate() As Dictionary(Of String, String)
        Protected MustOverride Sub Save()

        ''' <summary>
        ''' Checks the entity and, when it passes, saves it. Empty result = saved.
        ''' </summary>
        Public Function Update() As Dictionary(Of String, String)
            Dim lstError = Validate()
            ' Validate always runs, even when checkSave is "return"; Save runs only when Validate
            ' reports no errors.
            If lstError.Count = 0 AndAlso checkSave <> "return" Then Save()
            Return lstError
        End Function

        Public Sub CancelEdit()
            ' An unsaved entity (Id 0) has no row to reload, so its edits stay in place.
            If Id > 0 Then GetData(Id)
        End Sub

        ''' <summary>
        ''' Fills the shared members from a row holding BusinessEntity's columns.
        ''' </summary>
        Protected Sub LoadEntity(row As DataRow)
            BusinessEntityId = CInt(row("Id"))
            ' The column holds the encrypted id; decrypting it here lets TaxIdFormatted format the
            ' plain value.
            TaxId = DataEncryption.Decrypt(row("TaxId").ToString())
            ' A DBNull flag counts as False, and AndAlso keeps CBool from ever seeing DBNull.
            IsTaxIdSsn = Not IsDBNull(row("IsTaxIdSSN")) AndAlso CBool(row("IsTaxIdSSN"))
            OfficeLocationCode = row("CompOfficeCode").ToString()
            EntityName1 = row("EntityName1").ToString()
            EntityName2 = row("EntityName2").ToString()
            Email = row("EMail").ToString()
            ' New objects replace the old ones, so any other reference to the earlier address or
            ' phone keeps the earlier values.
            EntityAddress = New AddressInfo With {
                .AddressLine1 = row("AddressStreetLine1").ToString(),
                .AddressLine2 = row("AddressStreetLine2").ToString(),
                .City = row("AddressCity").ToString(),
                .StateOrProvince = row("AddressStateOrProvince").ToString(),
                .PostalCode = row("AddressPostalCode").ToString(),
                .CountryCode = row("AddressCountryCode").ToString()}
            Phone = New PhoneNumberVM With {.Number = row("Phone").ToString()}
        End Sub

        ''' <summary>
        ''' BusinessEntity columns to save; the tax id is stored encrypted, as typed ("123-45-6789").
        ''' </summary>
        Protected Overridable Function EntityValues() As Dictionary(Of String, Object)
            ' Overridable so subclasses can add their own columns; no id column is included, only
            ' the entity's own data.
            Return New Dictionary(Of String, Object) From {
                {"TaxId", DataEncryption.Encrypt(TaxIdFormatted)}, {"IsTaxIdSSN", IsTaxIdSsn},
                {"CompOfficeCode", OfficeLocationCode}, {"EntityName1", EntityName1}, {"EntityName2", EntityName2},
                {"EMail", Email}, {"AddressStreetLine1", EntityAddress.AddressLine1},
                {"AddressStreetLine2", EntityAddress.AddressLine2}, {"AddressCity", EntityAddress.City},
                {"AddressStateOrProvince", EntityAddress.StateOrProvince}, {"AddressPostalCode", EntityAddress.PostalCode},
                {"AddressCountryCode", EntityAddress.CountryCode}, {"Phone", Phone.Number}}
        End Function
    End Class
End Namespace
