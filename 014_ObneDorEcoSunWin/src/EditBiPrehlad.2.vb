' Sets up the editor form for one tBiPrehlad record. The parameterised constructor creates the BI
' helper, takes the main view of GridControlNahlad, adds the BI bar items, and then calls
' InitProperties followed by InitParametre. InitProperties binds the editors to the record's
' properties and then branches on the record type. A Zdruzeny record shows its child Prehlady
' grid. Any other type builds the column helper through InitStlpceHelper and then runs InitRocna,
' InitNahlad and InitFilter in that order.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports System

Partial Public Class EditBiPrehlad
    Inherits _frmEditDetail

    Private WithEvents GridViewNahlad As GridView
    Private WithEvents colStlpce As XPCollectionSun(Of tStlpec)

    ''' <summary>
    ''' Reads the flag straight from the edited record, so it always matches the value bound to
    ''' BCheckEditEditSQL.
    ''' </summary>
    Public ReadOnly Property EditSQL As Boolean
        Get
            Return EditObjectBiPrehlad.EditSQL
        End Get
    End Property
    ''' <summary>
    ''' Casts the base EditObject to tBiPrehlad; the other members reach the record through this
    ''' property.
    ''' </summary>
    Public ReadOnly Property EditObjectBiPrehlad As tBiPrehlad
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Unlike the parameterised constructor, this one skips helper creation, bar setup and property
    ''' binding.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        JeRocna = False
        DoInitNahlad = True
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        JeRocna = False
        DoInitNahlad = True
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitLicencie()
        BarEditItemPohlad.Visibility = BarItemVisibility.Never

        ' The BI helper is created from the record before InitProperties binds anything.
        oBiHelperWin = New BiHelperWin(EditObjectBiPrehlad, AplikaciaWin, False)
        GridViewNahlad = GridControlNahlad.MainView

        PridajPolozkyNaHlavnyBar(BarBIPrehlady, 5)

        ' The save-to-SDF button is shown only in debug mode; otherwise it keeps its designer
        ' visibility.
        If Systemove.IsDebugMode Then
            BarButtonItemUlozitDoSDF.Visibility = BarItemVisibility.Always
        End If

        InitProperties()

        InitParametre()

    End Sub

    Private Sub InitProperties()
        If EditMod = EditMod.Insert Then

            ' Only an inserted record whose helper object is a VybranyBiPrehlad gets prefilled;
            ' any other insert keeps its defaults.
            If TypeOf EDP.PomocnyObjekt Is VybranyBiPrehlad Then
                tBiPrehlad.NastavNovyPrehlad(CType(EDP.PomocnyObjekt, VybranyBiPrehlad), EditObjectBiPrehlad, False)
            End If
        End If
        BindXpoTextEdit(BCalcEditCislo, "Cislo")
        BindXpoTextEdit(BTextEditNazov, "Popis")

        BindXpoTextEdit(BTextEditExcelSubor, "ExcelSubor")

        BindXpoTextEdit(BButtonEditCSVsubor, "CsvSubor")
        ' Both FTP lookups list Nazov and Server from a tPripojenieFTP view and store the chosen
        ' connection in CsvPripojenieFTP or XmlPripojenieFTP.
        BindXpoLookupView(BLookUpEditXnoCSV, "Nazov", GetView(Of tPripojenieFTP)(Nothing, Nothing), BindProperty("CsvPripojenieFTP"), New String() {"Nazov", "Server"}, 0)

        BindXpoTextEdit(BButtonEditXMLsubor, "XmlSubor")
        BindXpoLookupView(BLookUpEditXnoXML, "Nazov", GetView(Of tPripojenieFTP)(Nothing, Nothing), BindProperty("XmlPripojenieFTP"), New String() {"Nazov", "Server"}, 0)

        BindXpoCheckEdit(BCheckEditEditSQL, "EditSQL")
        BindXpoCheckEdit(BCheckEditView, "SQLview")

        BindXpoCheckEdit(BCheckEditSavePassword, "ExcelUkladatHeslo")
        ' The access list offers the valid users, displays LoginMeno and stores their Oid values
        ' in UzivateliaPristup.
        BindCheckedComboBox(BCheckedComboBoxPristup, DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "LoginMeno", "Oid", "UzivateliaPristup")
        If EditObjectBiPrehlad.Typ = eBiPrehladTyp.Zdruzeny Then
            UPanelGridZdruzene.InitAsChildEdit(EditObject, "Prehlady", Nothing, AplikaciaWin, True, Nothing, True)
        Else
            InitStlpceHelper()

            InitRocna()
            InitNahlad()
            InitFilter()
        End If

    End Sub

    Private Function FuncRestoreXml(ByVal arg As String) As Boolean
        Return False
    End Function

    Private Function FuncSaveXml(ByVal arg As String) As Boolean
        Return False
    End Function

    Private Sub InitStlpceHelper()

        lSunVirtualPanel = New SunVirtualPanel
        lSunVirtualPanel.Aplikaciadata = AplikaciaData
        ' The panel is described by the record's table type, column postfix and Oid as text, and
        ' is then handed to the StlpceHelper.
        lSunVirtualPanel.DataTypeCollection = EditObjectBiPrehlad.DajTypTabulky
        lSunVirtualPanel.StlpcePostFix = EditObjectBiPrehlad.Postfix
        lSunVirtualPanel.Oid = EditObject.Oid.ToString

        oStlpceHelper = New StlpceHelper(AplikaciaWin, lSunVirtualPanel, Me.EditUnitOfWork, EditObjectBiPrehlad.ZoznamStlpcov)
        oStlpceHelper.Bi = True
        oStlpceHelper.NedavajDotNetPolia = True
        ' A new record always takes the helper's column list, while an existing record takes it
        ' only when its own list is Nothing.
        If EditMod = EditMod.Insert Then
            EditObjectBiPrehlad.ZoznamStlpcov = Me.oStlpceHelper.ZoznamStlpcov
        Else
            If EditObjectBiPrehlad.ZoznamStlpcov Is Nothing Then
                EditObjectBiPrehlad.ZoznamStlpcov = Me.oStlpceHelper.ZoznamStlpcov
            End If

        End If

        ' BI and PomoStlpceHelper are set before InitAsChildEdit, so the child grid has them when
        ' it is initialised.
        UPanelGridStlpce1.BI = True
        UPanelGridStlpce1.PomoStlpceHelper = Me.oStlpceHelper

        UPanelGridStlpce1.InitAsChildEdit(EditObjectBiPrehlad, "Stlpce", Nothing, AplikaciaWin, True, Nothing, True)

        colStlpce = CType(UPanelGridStlpce1.DataSource, XPCollectionSun(Of tStlpec))
        ' The Stlpec column is sorted ascending only when the grid contains it, which avoids a
        ' null reference otherwise.
        If UPanelGridStlpce1.GridView.Columns("Stlpec") IsNot Nothing Then
            UPanelGridStlpce1.GridView.Columns("Stlpec").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        End If
    End Sub

End Class
