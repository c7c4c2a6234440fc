' Declares part of an edit-detail form derived from _frmEditDetail: the controls it lays out on
' tab pages and layout groups, and a few private data fields. Nothing in this declaration assigns
' or reads these members. Their values and event wiring come from the rest of the partial class.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditZmluva
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Container for the form's non-visual components; it is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to the control, and assigning a new
    ''' control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents BXtraTabPageDodatky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTextyDodatkov As Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlGroupDalsie As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditZastupenyOd As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcZodpovednyOD As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemZodpovednyOdb As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditZastupenyDod As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BXtraTabPagePredmety As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageKontakty As Fw.Win.bXtraTabPage
    Friend WithEvents BCheckEditPodpisanyDodatok As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemPodpisanyDodatok As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePocitadla As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePolozkyNavrhu As Fw.Win.bXtraTabPage
    Friend WithEvents BCheckedComboBoxEditXpc11 As Fw.Win.bCheckedComboBoxEditXpc
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAkoVsPouzitCisloZmluvy As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPredlzitO As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNavysit As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNavysit As Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Private data sources start as Nothing, so they must be assigned before they are read.
    ''' </summary>
    Private lXPViewOsobyOrg As XpViewSun
    Private colOsobyOrg As XPCollectionSun(Of lOsobaPomocneData)

    ''' <summary>
    ''' A new form instance starts with this flag False until code sets it.
    ''' </summary>
    Private _fakturyNacitanePreNovuZmluvu As Boolean
    ''' <summary>
    ''' Also Nothing until assigned, like the other XpViewSun field below.
    ''' </summary>
    Private _AdresyAll As XpViewSun
    Private _VlastneBankUcty As XpViewSun
End Class
