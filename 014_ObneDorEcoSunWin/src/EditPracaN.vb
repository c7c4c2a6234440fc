' Declares the EditPracaN edit form on top of _frmEditDetail, with public date and task fields,
' private query and state fields, and a Dispose override that releases the designer's component
' container before the base form cleans up.
Imports System.Data.SqlClient
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTreeList
Imports ObneDor.Fw.Win.CustomControls
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.Fw.Base
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting.Native.Lines
Imports ObneDor.EcoSun.Data.UzavierkaHelper

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditPracaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private newControl As Fw.Win.bCalcEdit

    ''' <summary>
    ''' These are public fields, so code outside the form can set or read them directly, and both
    ''' dates hold Date's default value until assigned.
    ''' </summary>
    Public ZakazEditovatDatumy As Boolean
    Public lUloha As tUloha
    Public datZaciatok As Date
    Public datKoniec As Date

#Region "private variables"
    Dim pomOrgan As tOrganizacia
    Private AktualnyUzivatelFromUnit As tUzivatel
    Private kolekcieZaradenia As Fw.Data.XPCollectionSun
    ''' <summary>
    ''' This is typed as IQueryable rather than XPQuery, so it and xpqDruhPrace accept any LINQ
    ''' source.
    ''' </summary>
    Private xpqOrganizacia As IQueryable(Of tOrganizacia)
    Private xpqPrevadzka As XPQuery(Of tPrevadzka)
    Private xpqPripad As XPQuery(Of tPripad)
    Private xpqUloha As XPQuery(Of tUloha)
    Private xpqZariadenie As XPQuery(Of tZariadenie)
    Private xpqDruhPrace As IQueryable(Of tDruhPrace)
    ''' <summary>
    ''' This starts at TimeSpan.Zero, the flags below start False, and pustenyTimer starts at zero.
    ''' </summary>
    Private lsumaHodin As TimeSpan
    Private KtoVykonal As tOsoba
    Private KedyVykonal As Date
    Private uznabehol As Boolean

    Private uzNastartorval As Boolean

    Private pustenyTimer As Integer

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization, and only
        ' if the designer created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
