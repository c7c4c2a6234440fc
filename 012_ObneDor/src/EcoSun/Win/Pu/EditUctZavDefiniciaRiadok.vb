' Provides the editor for one report definition row. The constructor that takes edit parameters
' builds the controls and then calls InitProperties. InitProperties makes sure the row has a
' parent definition and, for some report kinds, presets and locks the classification and report
' fields. It then binds each control to a row property and sets up the nested grid of detail
' records. A checkbox toggles whether that detail grid can be used.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
''' <summary>
''' Editacia detailov v ramci objektu EditUctZavDefinicia
''' </summary>
Public Class EditUctZavDefiniciaRiadok
    ''' <summary>
    ''' Property objektu 
    ''' </summary>
    Public ReadOnly Property VykazRiadok() As tUctZavDefiniciaRiadok
        Get
            ' DirectCast throws if the edited object is not a tUctZavDefiniciaRiadok, so this
            ' editor only works on such rows.
            Return DirectCast(EditObject, tUctZavDefiniciaRiadok)
        End Get
    End Property

#Region "Konstruktory"
    ''' <summary>
    ''' Konstruktor pre dizajnerske ucely
    ''' </summary>
    Public Sub New()
        ' Designer-only path: InitProperties is not called, so no bindings or presets are applied.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        'konstruktor volany z DA 
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, because it configures controls created there.
        InitProperties()
    End Sub
#End Region

    ''' <summary>
    ''' Inicializacia properties ovladacich prvkov
    ''' </summary>
    Private Sub InitProperties()

        ' A row without a definition takes the parent object, so the Select on DruhVykazu below
        ' does not hit Nothing.
        If VykazRiadok.Definicia Is Nothing Then VykazRiadok.Definicia = ParentObject

        ' The manual-entry group is hidden by default, and only the financial change kind shows
        ' it.
        layManualne.ContentVisible = False

        ' Setnutie prednastavenych hodnot podla druhu výkazu
        Select Case VykazRiadok.Definicia.DruhVykazu
            Case eDruhVykazu.NajomZmluvaNormal
                'Ziadne zmeny, vedlajsi vykaz neobsahuje zmenu preddefinovanych hodnot
            Case eDruhVykazu.NajomZmluvaFinZmena ' Financny vykaz zmeny
                ' The presets overwrite any stored values each time the editor opens.
                VykazRiadok.Zaradenie = eUctZavZaradenie.NajomZavazkaStav
                VykazRiadok.Vykaz = eUctZavVykaz.ZmenyFinancnehoUctuNajomZavazok

                ' The combos are locked so the user cannot change the forced values.
                BImageComboBoxZaradenie.Enabled = False
                BImageComboBoxEditVykaz.Enabled = False
                layManualne.ContentVisible = True

            ' Presets and locks the combos like the financial change case, but keeps the manual
            ' group hidden.
            Case eDruhVykazu.NajomZmluvaZavS
                VykazRiadok.Zaradenie = eUctZavZaradenie.NajomZavazkaCinSposIna
                VykazRiadok.Vykaz = eUctZavVykaz.N

                BImageComboBoxZaradenie.Enabled = False
                BImageComboBoxEditVykaz.Enabled = False
        End Select

        BindXpoTextEdit(BCalcEditCisloRiadku, NameOf(tUctZavDefiniciaRiadok.CisloRiadku))
        BCalcEditCisloRiadku.NastavZaokruhlenie(eZaokruhlenie.Ziadne, "")
        BindXpoTextEdit(BCalcEditPorCis, NameOf(tUctZavDefiniciaRiadok.PorCislo))
        BCalcEditPorCis.NastavZaokruhlenie(eZaokruhlenie.Ziadne, "")

        BindXpoTextEdit(BTextEditPopis, NameOf(tUctZavDefiniciaRiadok.Popis))
        BindXpoTextEdit(BTextEditOznRiadku, NameOf(tUctZavDefiniciaRiadok.Oznacenie))
        BindXpoTextEdit(BTextEditXmlPath, NameOf(tUctZavDefiniciaRiadok.XmlPath))

        ' Binding runs after the presets, so these combos show the forced values.
        BindImageComboBoxEditEnum(BImageComboBoxZaradenie, GetType(eUctZavZaradenie), NameOf(tUctZavDefiniciaRiadok.Zaradenie), False)
        BindImageComboBoxEditEnum(BImageComboBoxEditVykaz, GetType(eUctZavVykaz), NameOf(tUctZavDefiniciaRiadok.Vykaz), False)

        BindXpoCheckEdit(BCheckEditManualne, NameOf(tUctZavDefiniciaRiadok.ZadatManualne))

        InitPanels()
    End Sub
    ''' <summary>
    ''' Inicializacia panelov
    ''' </summary>
    Public Overrides Sub InitPanels()
        ' The row's Detaily collection is shown as a child grid, with EditUctZavDefiniciaDetail as
        ' its item editor.
        UPanelGridDetaily.InitAsChildEdit(EditObject, NameOf(tUctZavDefiniciaRiadok.Detaily), GetType(EditUctZavDefiniciaDetail), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub BCheckEditLenText_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditLenText.CheckedChanged
        ' When checked, the detail grid is disabled, and it is enabled again when unchecked.
        UPanelGridDetaily.Enabled = Not BCheckEditLenText.Checked
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
