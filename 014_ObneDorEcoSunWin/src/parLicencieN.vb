' Declares the controls and form-level state of the parLicencieN form, which derives from
' _parEcoSun: bar dock controls, a button, layout items, a check edit, a unit of work, a tLicencie
' collection and several Boolean and String fields.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.Utils
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class parLicencieN
    Inherits _parEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and Friend exposes them
    ''' across the assembly.
    ''' </summary>
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BSimpleButtonAkDalsie As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkGrPremium As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Dim fields in a class are Private, and these Booleans stay False until assigned.
    ''' </summary>
    Dim Loaded As Boolean
    Dim ZleIco As Boolean
    Private lNastvenaOrganizacia As Data.tOrganizacia
    Dim uow As Data.UnitOfWorkEcoSun
    Private _xpcLicencie As Fw.Data.XPCollectionSun(Of Data.tLicencie)
    Dim aplikaciadata As Data.AplikaciaDataEcosun
    Dim lText_XML As WinLicencie
    Dim NieJeVlFirma As Boolean
    Dim akaChyba As String
    Dim mamOdlozene As Boolean
    Dim uzNastartoval As Boolean

End Class
