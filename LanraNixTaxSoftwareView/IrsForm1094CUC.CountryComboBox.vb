' Adds a public country combo box field to this partial user control.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports LanraNix.TaxSoftware.ViewModel
Imports System.ServiceModel
Imports LanraNix.Utilities.View.WinForms
Partial Public Class IrsForm1094CUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' WithEvents lets methods in this class handle its events through Handles clauses.
    ''' </summary>
    Public WithEvents cboCountry As System.Windows.Forms.ComboBox
End Class
