' Provides a print-settings page for a document type, binding the form's editors to a
' print-parameter object kept in the application settings. The parameterized constructor sets the
' parameter group type and then calls Inicializacia. Inicializacia binds the editors to the
' parameter object only when the parent index is 121 or 1210–1214, and only then does it take that
' object's session as the unit of work. LostPage commits that session when the object reports
' changes. PocetKopii and ZjednotitKopie read straight from the same object for iTlacDokladu
' callers.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakCenPonParametre
    Inherits ObneDor.EcoSun.Win.TlacakBase
    Implements iTlacDokladu
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Runs only the designer setup and never calls Inicializacia, so ParaTlaDoklo stays Nothing
    ''' and LostPage returns at once.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Set before Inicializacia so the group type is already in place while the bindings are
        ' being built.
        TypParametrov = eGroupNastavenieTlace.Vlastne
        Inicializacia()
    End Sub

#End Region
    ''' <summary>
    ''' Every editor binds to this object. It is assigned only in Inicializacia's FENREVEL branch
    ''' and stays Nothing for any other parent index.
    ''' </summary>
    Private ParaTlaDoklo As tParTlacDokladCenPon
    ''' <summary>
    ''' Returns True in every case, so this page never rejects its state.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Reads the bound property directly, so it already reflects the spin editor's latest value.
    ''' The bindings write back on each property change.
    ''' </summary>
    Public ReadOnly Property PocetKopii() As Short Implements iTlacDokladu.PocetKopii
        Get
            Return ParaTlaDoklo.PocetKopiiTlacenychDokladov
        End Get
    End Property

    Public ReadOnly Property ZjednotitKopie() As Boolean Implements iTlacDokladu.ZjednotitKopie
        Get
            Return ParaTlaDoklo.ZjednotitKopie
        End Get
    End Property

    Private Sub Inicializacia()
        ' Starts from a fresh unit of work. The FENREVEL branch below replaces it, while other
        ' parent indexes keep it for the settings read further down.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        Dim xSPFormularCinnost As XPServerCollectionSourceSun
        ' For example, ParentIndex 121 or 1212 gives True, while 122 or 1215 gives False.
        Dim xIsFENREVEL As Boolean = ((Me.oTlacakTree.ParentIndex = 121) OrElse (Me.oTlacakTree.ParentIndex >= 1210 AndAlso Me.oTlacakTree.ParentIndex <= 1214))
        If xIsFENREVEL Then
            ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladCP

            ' The parameter object's own session becomes the unit of work, so the CommitChanges
            ' call in LostPage persists edits to it.
            Uow = ParaTlaDoklo.Session

            ' OnPropertyChanged pushes each edit into the parameter object immediately rather than
            ' waiting for validation.
            Me.BSpinEditPocKopii.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

            ' Three combo boxes bind to different properties but share eTypCoTlacak as their value
            ' type.
            SetParams(BImageComboBoxSposobTlacPoVyst, ParaTlaDoklo, "CoTlacDokladPoVystaveni", GetType(eTypCoTlacak))
            SetParams(BImageComboBoxCoTlacPriKlavese, ParaTlaDoklo, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
            SetParams(BImageComboBoxCoTlacPriAltKlavese, ParaTlaDoklo, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))

            Me.BCheckEditTlacitNazov2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitNazov2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.BCheckEditTlacitNazov3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitNazov3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.BCheckEditTlacitHmotnost.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitHmotnost", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

            Me.CheckEditTlacCisloTov.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacCisloTovaru", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

            Me.CheckEditNeVrchTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "VrchnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditNeSpodTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "SpodnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

            Me.CheckEditnetlacPoznPolozky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "PoznamkaPolozky", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditTlacCenuPoloziek.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitCenyPoloziek", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditTalcObrazKarty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitObrazokKarty", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.BCheckEditNetlacKomponenty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "NetlacitKomponenty", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

            ' The collection source reads tPostfixObrazky through the same session as the
            ' parameter object and feeds the postfix lookup below.
            xSPFormularCinnost = New XPServerCollectionSourceSun(Me.Uow, GetType(tPostfixObrazky))

            Me.BCheckEditRozpisatMJ.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "RozpisVedlajsejMJ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

            ' The lookup lists items from xSPFormularCinnost and shows their Text and Popis
            ' columns.
            SpolFun.BindXpoGridLookup(Me.BGridLookUpEditPostfix, "Text", xSPFormularCinnost, "PostfixObrazku!", New String() {"Text", "Popis"}, Me.ParaTlaDoklo, 0, "")
            SpolFun.BindXpoTextEdit(Me.BTextEditKoncovka, "KoncovkaObrazkuSuboru", Me.ParaTlaDoklo, Me.ParaTlaDoklo, False)

            Me.CheckEditTriedVzostupne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TriedenieVzostupne", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            SetParams(Me.BImageComboBoxEditTriedPoloziek, ParaTlaDoklo, "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))
            BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "PriTlaciDoPdfSpojitSPdfPrilohami", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

            BCheckEditZjednotitKopie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "ZjednotitKopie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

            BCheckEditKontakt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "TlacitKontakt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        End If

        ' For example, parent 121 with RapidPS set shows and binds the price option, while parent
        ' 1210 hides it whatever RapidPS is.
        Dim xRapidImportPouzityImport As Boolean = ((Me.oTlacakTree.ParentIndex = 121) AndAlso oAplikaciaWin.AplikaciaData.SpolocneAppData.RapidPS)
        If xRapidImportPouzityImport Then
            BLayoutControlItemPouzitCeny1a2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' Parent index 121 also satisfies xIsFENREVEL, so ParaTlaDoklo is already assigned when
            ' this binding is added.
            BCheckEditPouzitCeny1a2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ParaTlaDoklo, "PouzitCenu1a2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Else
            BLayoutControlItemPouzitCeny1a2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Reads the global setting through Uow, which for non-FENREVEL pages is the fresh unit of
        ' work created at the start.
        Dim xTlacitKontakty As Boolean = (Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PanelOsobyNaDokladoch AndAlso Me.oTlacakTree.ParentIndex = 121)
        If xTlacitKontakty Then
            BLayoutControlItemKontakt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemKontakt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' Runs after the base call, so this item's content is hidden once the group has been
        ' shown.
        LayoutControlItem16.ContentVisible = False
    End Sub

    Public Overrides Sub LostPage()
        ' Returns at once when the parameter object was never assigned, either through the
        ' parameterless constructor or through a parent index outside the FENREVEL range.
        If ParaTlaDoklo Is Nothing Then
            Exit Sub
        End If
        ' Commits only when the object reports pending changes. The commit covers the whole
        ' session that Uow refers to.
        If ParaTlaDoklo.MaZmeny Then
            Uow.CommitChanges()
        End If
    End Sub

    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged
        ' CDec turns Nothing into 0, so an empty editor hides the item. For example, a value of 2
        ' shows it, while 1 or 0 hides it.
        If CDec(BSpinEditPocKopii.EditValue) > 1 Then
            BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
End Class
End Namespace
