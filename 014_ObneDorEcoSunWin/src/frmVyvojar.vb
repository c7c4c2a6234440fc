' Declares the controls of the frmVyvojar form as WithEvents fields, so that methods with Handles
' clauses can bind to their events. It also declares a transfer object, Eftepecko, whose events
' are handled the same way.
#Region "  Imports  "

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Imports ObneDor.Xapi
Imports ObneDor.Fw.Win.dscImportExportBase
Imports DevExpress.Utils.DirectXPaint
Imports System.Data.SqlClient
Imports System.IO
Imports ObneDor.EcoSun.Data.Esw

Imports ObneDor.EcoSun.Data.Fenrevel

Imports OpenQA.Selenium
Imports DevExpress.XtraRichEdit

Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.DB


Imports DevExpress.XtraReports.UI

Imports System.Data.Common
Imports System.ComponentModel
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraEditors.Controls

#End Region

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmVyvojar
    Inherits bXtraFormEcoSun
    Implements iFiscalEcoSunForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. When a new control
    ''' is assigned to one of these fields, WithEvents moves its Handles-bound handlers to the new
    ''' instance automatically.
    ''' </summary>
    Friend WithEvents BSimpleButtonParagonyMedzera As Fw.Win.bSimpleButton
    Friend WithEvents btnOdstranRok As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOpravaBlockovJaldebex As Fw.Win.bSimpleButton
    Friend WithEvents BCheckedComboBoxEditSubory1 As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BSimpleButtonCheckedComboSuboryDajEditValue As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonXmlSkolyKOV As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonKonverziaRepx As Fw.Win.bSimpleButton

    ''' <summary>
    ''' This field starts as Nothing. Its Handles-bound handlers attach only once an instance is
    ''' assigned, and being Private, it is visible only inside this class.
    ''' </summary>
    Private WithEvents Eftepecko As Fw.Data.PrenosFTP
End Class
