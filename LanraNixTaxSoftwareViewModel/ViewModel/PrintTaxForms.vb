Imports System.IO
Imports Microsoft.Win32

Namespace ViewModel

    ''' <summary>
    ''' The texts of the printing window, the form alignment saved per form (FormAlignment rows holding
    ''' "form;line;column;second form"), the printer chosen in Printer Setup and the printing of instructions.
    ''' </summary>
    Public Class PrintTaxForms

        ''' <summary>
        ''' Supplies fixed captions for the printing window, keeps the chosen printer name in the
        ''' current user's registry under this key, keeps one alignment row per form in
        ''' FormAlignment, and sends instruction files to a printer. Alignment rows are found by the
        ''' form code before the first semicolon. DisplayAlignment therefore both reads a saved
        ''' value and tells UpdateAlignment whether to insert or overwrite. Only the Unix branch of
        ''' PrintInstructions reads the name stored by SavePrinterName.
        ''' </summary>
        Private Const PrinterKey As String = "Software\LanraNix\TaxSoftware\Printer"

        Public ReadOnly Property SelectPayer As String = "Select Payer"
        Public ReadOnly Property SelectTaxForm As String = "Select Tax Form"
        Public ReadOnly Property SelectSortOption As String = "Select Sort Option"
        ''' <summary>
        ''' The ACA edition's printing window says "Employees" (TaxPrint.LabelPrintAca).
        ''' </summary>
        Public ReadOnly Property SelectAllRecipients As String = If(_BaseVM.SoftwareVersion = Enums.ApplicationPermissionEnum.ACA, "Select All Employees", "Select All Recipients")
        ''' <summary>
        ''' Auto-property initializers run once when the instance is built, so these two captions
        ''' reflect SoftwareVersion at that moment and do not follow later changes.
        ''' </summary>
        Public ReadOnly Property DeselectAllRecipients As String = If(_BaseVM.SoftwareVersion = Enums.ApplicationPermissionEnum.ACA, "Deselect All Employees", "Deselect All Recipients")
        Public ReadOnly Property SelectAllPrintedRecipients As String = " printed recipient(s) selected"
        Public ReadOnly Property SelectAllPayeesToPrint As String = " payee(s) selected to print"
        Public ReadOnly Property SelectPayeesToPrint As String = " payee(s) selected to print"
        Public ReadOnly Property SearchRecipient As String = "Search for Recipient"
        Public ReadOnly Property DefaultThresholdValue As String = "0"
        Public ReadOnly Property ValueOfTransIdForTotals As String = "999"
        Public ReadOnly Property ValueOfTransIdForVoid As String = "998"
        Public ReadOnly Property TaxCopyViewerTitle As String = "Tax Form Viewer - Copy "
        Public ReadOnly Property ACAViewerTitle As String = "ACA Form Viewer - "
        Public ReadOnly Property TestPrintTitle As String = "How-to Test Print Alignment"
        Public ReadOnly Property CopyA As String = "Copy A"
        Public ReadOnly Property CopyB As String = "Copy B"
        Public ReadOnly Property CopyC As String = "Copy C"
        Public ReadOnly Property Copy1 As String = "Copy 1"
        Public ReadOnly Property Copy2 As String = "Copy 2"
        Public ReadOnly Property CopyIRS As String = "IRS Copy"
        Public ReadOnly Property CopyEmployee As String = "Employee Copy"
        Public ReadOnly Property CopyEmployer As String = "Employer Copy"
        Public ReadOnly Property DefaultLine As String = "0.00 Line"
        Public ReadOnly Property DefaultColumn As String = "0.00 Column"
        Public ReadOnly Property SecondFormTitle As String = "2nd Form Align"
        Public ReadOnly Property ThirdFormTitle As String = "2nd/3rd Form Align"
        Public ReadOnly Property TitleW3 As String = "W-3 Info"
        Public ReadOnly Property Title1096 As String = "1096 Info"
        Public ReadOnly Property EfileMethod As String = "E-File"
        Public ReadOnly Property PaperMethod As String = "Paper"

        ''' <summary>The printer chosen in Printer Setup; empty when none was chosen.</summary>
        Public Shared Function GetPrinterName() As String
            Using key = Registry.CurrentUser.OpenSubKey(PrinterKey)
                ' A missing key leaves key as Nothing, so the null-conditional call and the If
                ' fallback give "" instead of throwing, and Using skips disposal of Nothing.
                Return If(key?.GetValue("Name"), "").ToString()
            End Using
        End Function

        Public Shared Sub SavePrinterName(name As String)
            ' CreateSubKey opens the key for writing, creating it on the first save.
            Using key = Registry.CurrentUser.CreateSubKey(PrinterKey)
                key.SetValue("Name", name)
            End Using
        End Sub

        Public Function FormAlignmentList() As DataTable
            Return _BaseVM.GetTable("SELECT Id, AlignmentMeasure FROM FormAlignment")
        End Function

        ''' <summary>"form;line;column;second form" saved for the form, or empty.</summary>
        Public Function DisplayAlignment(code As String) As String
            ' The semicolon after the code keeps prefixes apart: code "W2" matches "W2;0.50;..."
            ' but not "W2C;0.50;...". Only the first matching row is returned.
            Dim dt = _BaseVM.GetTable("SELECT AlignmentMeasure FROM FormAlignment WHERE AlignmentMeasure LIKE CONCAT(@c, ';%')", "@c", code)
            Return If(dt.Rows.Count = 0, String.Empty, dt.Rows(0)(0).ToString())
        End Function

        Public Sub UpdateAlignment(formId As String, line As String, column As String, secondForm As String)
            ' Example: ("W2", "0.50", "-0.25", "0.00") gives "W2;0.50;-0.25;0.00", the layout
            ' DisplayAlignment matches on.
            Dim measure = String.Join(";", formId, line, column, secondForm)
            If DisplayAlignment(formId) = String.Empty Then
                ' The new Id is one past the current maximum: an empty table gives COALESCE(NULL,
                ' 0) + 1 = 1, and a highest Id of 4 gives 5.
                Exec("INSERT INTO FormAlignment (Id, AlignmentMeasure) SELECT COALESCE(MAX(Id), 0) + 1, @m FROM FormAlignment", "@m", measure)
            Else
                ' Every row whose measure starts with the code and a semicolon is overwritten.
                Exec("UPDATE FormAlignment SET AlignmentMeasure = @m WHERE AlignmentMeasure LIKE CONCAT(@c, ';%')", "@m", measure, "@c", formId)
            End If
        End Sub

        ''' <summary>Prints the instruction file of a form (in Instructions next to the program) on the chosen printer.</summary>
        Public Sub PrintInstructions(fileName As String)
            Dim file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Instructions", fileName)
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Dim printer = GetPrinterName()
                ' Example: printer "Office" builds lp -d "Office" "<base>/Instructions/file". With
                ' no saved printer the -d option is left out and lp uses its default destination.
                ' The call blocks until lp exits.
                Process.Start("lp", If(printer = "", "", "-d """ & printer & """ ") & """" & file & """").WaitForExit()
            Else
                ' The shell "print" verb hands the file to the application registered for its
                ' type. The saved printer name is not passed here, and the call returns without
                ' waiting.
                Process.Start(New ProcessStartInfo(file) With {.Verb = "print", .UseShellExecute = True})
            End If
        End Sub

    End Class

End Namespace
