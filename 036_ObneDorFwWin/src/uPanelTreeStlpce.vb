' Declares state for a tree panel that derives from uPanelTree: editor repository items, text
' fields, flags, and references to a grid view and a pivot grid. It also holds a shared table of
' date-part expression templates. The only behavior shown is Dispose, which releases the designer
' components container before handing off to the base class. No field is initialized here, so
' references start as Nothing and Boolean flags as False until other code assigns them.
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Skins
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Linq

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid.Views.Grid

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uPanelTreeStlpce
    Inherits uPanelTree

    ''' <summary>
    ''' Held for designer-created components; Dispose releases it only when it has been assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public panel As IPanelStlpce
    Public oStlpceHelper As StlpceHelper

    ' dalsie zdroje
    Dim ShowPGTimer As Timer
    'buttons  
    Private STR_Sumár As String
    Private STR_Web As String
    Private STR_WinOdkaz As String
    Private STR_TypPoľa As String
    Private STR_AnalýzaDát As String
    Private STR_AnalýzaSumár As String
    Private STR_Výraz As String
    Private STR_FormátZobrazenia As String
    Private STR_VlastnýNázov As String
    Private STR_OriginálnyNázov As String
    Private STR_Viditeľné As String
    Private STR_Nazov As String

    ''' <summary>
    ''' Distinct from the private UzMaNacitane below despite the near-identical name, so setting one
    ''' leaves the other unchanged.
    ''' </summary>
    Public UzMamNacitane As Boolean
    Private ZoznamStlpcov As tZoznamStlpcov
    Public TypNacitavanehoObjektu As System.Type
    Public oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Dim at class level makes these fields Private, as with the ones under the Public Properties
    ''' region.
    ''' </summary>
    Dim non_change As Boolean
    Dim jeCtrl As Boolean
    Public IsLinqDatasource As Boolean

    Public oGridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Public oPivotGrid1 As DevExpress.XtraPivotGrid.PivotGridControl
    Private TreeNone1 As DevExpress.XtraEditors.Repository.RepositoryItemBaseProgressBar
    Private TreeListComboFormatInteger As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private TreeListComboFormatDate As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private TreeListComboFormatTimeSpan As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private TreeListComboFormatString As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private TreeListComboTyps As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private TreeListComboGridWeb As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private TreeListComboGridSumary As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private TreeListComboEnumSumaryPivot As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private TreeListComboPivotTable As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private TreeExpresion As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Private TreeTextbox As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private TreeListCheckBox1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private TreeListCheckBox2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private KategorizujNodyStromu As Boolean
    Private TreeCheckedComboBoxEditHS As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Public BoloNiecoZmenene As Boolean
    Private UzMaNacitane As Boolean
    Private nazovTabulky As String
    Private oAplikaciaWin As AplikaciaWin
    Private MaVXkovyStlpce As VXOznacAttribute.TypOznacovaniaVX

#Region "Public Properties"

    Dim IsLoading As Boolean
    Dim myXPClassInfo As XPClassInfo

#End Region

    Private provider As OptionsFindProvider
    Private maFindpanel As Boolean
    Private RecordTreePo As RecordTree
    Private koniec As Boolean
    Private StromOtvorenyPreHladanie As Boolean

#Region "Unbound fields"  'časť 3 spracovanie naviazaných nenaviazaných polí

    ''' <summary>
    ''' Shared, so one mutable list serves every instance and any change to it affects all panels.
    ''' Item1 is a String.Format template with {0} for a field expression; for example, formatting
    ''' "GetYear({0})" with "[X]" gives "GetYear([X])". Item2 is the display label. The Custom
    ''' entries call a criteria function by name, which must be registered for the expression to
    ''' evaluate. Entries run from year down to day.
    ''' </summary>
    Public Shared DimenzieDatumu As New List(Of Tuple(Of String, String)) From {Tuple.Create("GetYear({0})", "Rok"),
                                                                            Tuple.Create("Custom('GetQuarter',{0})", "Kvartál"),
                                                                            Tuple.Create("GetMonth({0})", "Mesiac"),
                                                                            Tuple.Create("Custom('GetWeek',{0})", "Týždeň"),
                                                                            Tuple.Create("GetDay({0})", "Deň")}

#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the container when disposing is False or the container is Nothing; the
        ' base Dispose still runs in every case so the inherited panel cleans up.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
