' Designer-side half of a partial form built on a shared XtraForm base, declaring its grid view,
' layout item and the working state the form keeps: date ranges, organization and case lists with
' selected subsets, counters, two units of work and a typed collection. Dispose frees the designer
' component container first and then always defers to the base class.
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Win.bRepositoryItemComboBox
Imports ObneDor.EcoSun.Data.Fenrevel

Imports System.Windows
Imports DevExpress.LookAndFeel
Imports ObneDor.EcoSun.Data.tKartaStavPripad.tGenerovanieZapozicky
Imports ObneDor.Fw.Win.bLayoutControlGroup


Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormVypocetZapozicek
    Inherits ObneDor.Fw.Win.bXtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BSearchLookUpEditKarta1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciNeskladovaKarta As Fw.Win.bLayoutControlItem

    Private ADE As AplikaciaDataEcosun
    Private akoVyberat As eAkoGenerovatZapozicky
    Private AWE As AplikaciaWinEcoSun
    Private MinOdDatumu As Date
    Private MaxDoDatumu As Date
    Private OdDatumu As Date
    Private DoDatumu As Date
    Private DatumVylukyOD As DateTime
    Private DatumVylukyDO As DateTime
    Private ldatum As Date
    Private lInfoList As Fw.Win.InfoList
    Private OrganizacieZoznam As List(Of tOrganizacia)
    Private OrganizacieZoznamVyber As List(Of tOrganizacia)
    Private PocetFA As Integer
    Private PocetZakaz As Integer
    Private NeskladovaKarta As tKartaNeskladova
    ''' <summary>
    ''' At class level Dim declares a private field, so this is as private as the fields around it.
    ''' </summary>
    Dim typDatPanelu As Type
    Private Uow As UnitOfWorkEcoSun
    Private EditParamUow As UnitOfWorkEcoSun
    Private upanel As Fw.Win.uPanelGrid
    Private UzBolLoad As Boolean
    Private ZakazkyZoznam As List(Of tPripad)
    Private ZakazkyZoznamVyber As List(Of tPripad)
    Private Zoznam As XPCollectionSun(Of tKartaStavPripad.tGenerovanieZapozicky)

    ''' <summary>
    ''' Unlike the other lists, this Guid-keyed dictionary is created at declaration, so it is never
    ''' Nothing before first use.
    ''' </summary>
    Private zoznamZakaziek As New Dictionary(Of Guid, tPripad)
    Public EditCollection As XPCollectionSun
    Public EditObject As XPObjectObneDor
    Private CenovaHladina As eCenoveHladiny
    Private PovolitDuplicitneGenerovanie As Boolean
    ''' <summary>
    ''' Handlers attached to this event must match the PriebehEventHandler delegate signature.
    ''' </summary>
    Public Event Priebeh As PriebehEventHandler

    Public DokladFenrevelShop As tDokladFenrevelShop

    ''' <summary>
    ''' do tejto premennej treba pred otvorenim formulara điať vybraný sklad
    ''' </summary>
    Public VybranySklad As tSklad

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the null check when disposing is False, so finalizer-driven calls never
        ' touch managed components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class

End Namespace
