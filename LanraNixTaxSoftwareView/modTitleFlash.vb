''' <summary>
''' The title-flash counter the form controls reset when they load.
''' </summary>
Module modTitleFlash
    Public mintCount As Integer
End Module
