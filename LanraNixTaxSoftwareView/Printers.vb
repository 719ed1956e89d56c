Imports System.Drawing.Printing
Imports LanraNix.TaxSoftware.ViewModel

''' <summary>Printer Setup: chooses the printer tax forms are printed on (PrintTaxForms.GetPrinterName).</summary>
Public Class Printers

    Private Sub Printers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each name As String In PrinterSettings.InstalledPrinters
            lstPrinters.Items.Add(name)
        Next
        ' If the saved name is not among the installed printers, setting SelectedItem leaves
        ' nothing selected, and OK then asks the user to pick one.
        lstPrinters.SelectedItem = PrintTaxForms.GetPrinterName()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If lstPrinters.SelectedItem Is Nothing Then
            MsgBox("Please select a printer.", MsgBoxStyle.Information, "Printer Setup")
            Exit Sub
        End If
        ' Only a picked printer reaches SavePrinterName, and Cancel closes without saving, so the
        ' stored choice changes only here.
        PrintTaxForms.SavePrinterName(lstPrinters.SelectedItem.ToString())
        Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

End Class
