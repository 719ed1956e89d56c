Imports System.ComponentModel

Namespace Enums

    ''' <summary>
    ''' Several names share each of 32, 33 and 34, so they compare equal (Business = LaserLink is
    ''' True), and converting a value back to a name may give any alias. The Description is the same
    ''' for every name with a given value.
    ''' </summary>
    Public Enum ApplicationPermissionEnum
        None = 0
        <Description("LaserLink")> LaserLink = 32
        <Description("LaserLink")> LSL = 32
        <Description("LaserLink")> TaxProPrepare = 32
        <Description("LaserLink")> Business = 32
        <Description("TFP")> TFP = 33
        <Description("TFP")> TaxFormsPrepare = 33
        <Description("TFP")> Standard = 33
        <Description("ACA")> ACA = 34
        <Description("ACA")> ACA_TaxPro_Edition = 34
        <Description("ACA")> AcaPreparer = 34
        <Description("ACA")> LSACA = 34
        <Description("ACA")> MultiForm = 34
        <Description("ACA")> StandardVersion = 34
        <Description("ACA")> Basic = 34
        <Description("ACA")> W2Express = 34
        <Description("ACA")> SoftwareA = 34
    End Enum

End Namespace
