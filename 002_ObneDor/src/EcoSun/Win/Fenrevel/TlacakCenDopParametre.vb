' Provides a print-settings page that binds its editors to a shared document-print parameter
' object, taken from the application's settings, and saves that object's changes when the page is
' left. The constructor runs the base setup and the designer setup, marks the parameters as
' page-specific, and then calls Inicializacia. Inicializacia binds the editors only when the tree
' item's ParentIndex equals 271. Because the bindings use OnPropertyChanged, each edit is written
' into ParaTlaDoklo at once. LostPage commits that object's session. The check-box handlers keep
' two pairs of options mutually exclusive.
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
Public Class TlacakCenDopParametre : Inherits ObneDor.EcoSun.Win.TlacakBase
    Implements ObneDor.EcoSun.Win.iTlacDokladu
    ''' <summary>
    ''' Assigned only in Inicializacia's 271 branch; otherwise it stays Nothing, which is why
    ''' LostPage tests it before use.
    ''' </summary>
    Dim ParaTlaDoklo As ObneDor.EcoSun.Data.tParTlacDokladCenDop  'Pomocná premenná na params
    Public Sub New()
        ' Volanie metódy InitializeComponent je vyžadované pre Návrhára komponentiek
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before Inicializacia, because the bindings there attach to
    ''' controls that the designer code creates.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As ObneDor.EcoSun.Win.AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Volanie metódy InitializeComponent je vyžadované pre Návrhára komponentiek
        InitializeComponent()
        Me.TypParametrov = ObneDor.EcoSun.Win.eGroupNastavenieTlace.Vlastne
        Inicializacia()
    End Sub

    ''' <summary>
    ''' Returns True without checking anything, so this page never reports a validation failure.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Reads straight from the bound parameter object, so it reflects the spin editor's current
    ''' value without any save step.
    ''' </summary>
    Public ReadOnly Property PocetKopii As Short Implements ObneDor.EcoSun.Win.iTlacDokladu.PocetKopii
        Get
            Return ParaTlaDoklo.PocetKopiiTlacenychDokladov
        End Get
    End Property

    Public ReadOnly Property ZjednotitKopie As Boolean Implements ObneDor.EcoSun.Win.iTlacDokladu.ZjednotitKopie
        Get
            Return ParaTlaDoklo.ZjednotitKopie
        End Get
    End Property


    Private Sub Inicializacia()
        ' This unit of work is kept only when the 271 branch is skipped; otherwise it is replaced
        ' by the parameter object's own session.
        Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        If oTlacakTree.ParentIndex = 271 Then
            ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladCD
            ' Using ParaTlaDoklo's session ensures that LostPage commits the same session that
            ' tracks the bound object's changes.
            Uow = CType(ParaTlaDoklo.Session, ObneDor.EcoSun.Data.UnitOfWorkEcoSun)
            'Tab HLAVNE NASTAVENIA

            Me.BSpinEditPocKopii.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            ' Binds each image combo to the named property of ParaTlaDoklo, using the given enum
            ' type for its values.
            Me.SetParams(Me.BImageComboBoxSposobTlacPoVyst, ParaTlaDoklo, "CoTlacDokladPoVystaveni", GetType(ObneDor.Fw.Base.eTypCoTlacak)) 'v podstate UoW
            Me.SetParams(Me.BImageComboBoxCoTlacPriKlavese, ParaTlaDoklo, "CoTlacDokladPoKlavese", GetType(ObneDor.Fw.Base.eTypCoTlacak)) 'v podstate UoW
            Me.SetParams(Me.BImageComboBoxCoTlacPriAltKlavese, ParaTlaDoklo, "CoTlacDokladPoAltKlavese", GetType(ObneDor.Fw.Base.eTypCoTlacak)) 'v podstate UoW
            Me.BCheckEditTlacitNazov2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitNazov2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.BCheckEditTlacitNazov3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitNazov3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.BCheckEditTlacEan.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitEANPolozka", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.BCheckEditTlacKatCislo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitKatalogCislo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditTlacCisloTov.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacCisloTovaru", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditNeVrchTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "VrchnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditNeSpodTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "SpodnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditnetlacPoznPolozky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "PoznamkaPolozky", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditTlacCenuPoloziek.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitCenyPoloziek", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditTalcObrazKarty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitObrazokKarty", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            'Tab PREFIX A KONCOVKA OBRAZKOV MAILVY
            Me.BCheckEditZjednotitKopie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "ZjednotitKopie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

            ' Builds the postfix collection on the same Uow as ParaTlaDoklo, so the object chosen
            ' in the lookup belongs to the session that gets committed.
            Dim lPostfixCollection = New ObneDor.Fw.Data.XPServerCollectionSourceSun(Uow, GetType(ObneDor.Fw.Data.tPostfixObrazky))
            ObneDor.Fw.Win.SpolFun.BindXpoGridLookup(Me.BGridLookUpEditPostfix, "Text", lPostfixCollection, "PostfixObrazku!", New String() {"Text", "Popis"}, Me.ParaTlaDoklo, 0, "")
            ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(Me.BTextEditKoncovka, "KoncovkaObrazkuSuboru", Me.ParaTlaDoklo, ParaTlaDoklo, False)
            ' CheckEditTriedVzostupne
            Me.CheckEditTriedVzostupne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TriedenieVzostupne", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            Me.SetParams(Me.BImageComboBoxEditTriedPoloziek, ParaTlaDoklo, "TriedeniePoloziek", GetType(ObneDor.EcoSun.Data.eTriedeniePolozieDokladu)) 'v podstate UoW
        End If
    End Sub
    ''' <summary>
    ''' Runs after the base group display and then hides the content of LayoutControlItem16.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        Me.LayoutControlItem16.ContentVisible = False
    End Sub
    Public Overrides Sub LostPage()

        ' The first check skips the commit when the page was not initialized for index 271;
        ' MaZmeny limits the commit to cases where something changed.
        If Me.ParaTlaDoklo IsNot Nothing Then
            If Me.ParaTlaDoklo.MaZmeny Then
                Uow.CommitChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When goods number is ticked, catalog number is cleared on both the control and the object.
    ''' Clearing it raises BCheckEditTlacKatCislo_CheckedChanged, but that handler acts only on a
    ''' checked state, so the two handlers do not loop. Unticking leaves catalog number as it is.
    ''' </summary>
    Private Sub CheckEditTlacCisloTov_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditTlacCisloTov.CheckedChanged
        If CheckEditTlacCisloTov.Checked Then
            Me.BCheckEditTlacKatCislo.Checked = False
            Me.ParaTlaDoklo.TlacitKatalogCislo = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above: ticking catalog number clears goods number in the UI and in
    ''' ParaTlaDoklo.
    ''' </summary>
    Private Sub BCheckEditTlacKatCislo_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacKatCislo.CheckedChanged
        If Me.BCheckEditTlacKatCislo.Checked Then
            CheckEditTlacCisloTov.Checked = False
            Me.ParaTlaDoklo.TlacCisloTovaru = False
        End If
    End Sub


    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged
        ' CDec turns a Nothing value into 0. For example, 2 copies show BLayoutControlItem3, while
        ' 1 or 0 hide it.
        If CDec(Me.BSpinEditPocKopii.EditValue) > 1 Then
            Me.BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Name 2 and name 3 are mutually exclusive. Ticking one unticks the other and writes both
    ''' flags directly, so the object stays consistent even before the binding pushes the change.
    ''' </summary>
    Private Sub BCheckEditTlacitNazov2_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacitNazov2.CheckedChanged
        If Me.BCheckEditTlacitNazov2.Checked Then
            BCheckEditTlacitNazov3.Checked = False
            ParaTlaDoklo.TlacitNazov2 = True
            ParaTlaDoklo.TlacitNazov3 = False
        End If

    End Sub

    ''' <summary>
    ''' Same rule in the other direction: ticking name 3 sets TlacitNazov3 and clears TlacitNazov2.
    ''' </summary>
    Private Sub BCheckEditTlacitNazov3_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacitNazov3.CheckedChanged
        If BCheckEditTlacitNazov3.Checked Then
            BCheckEditTlacitNazov2.Checked = False
            ParaTlaDoklo.TlacitNazov3 = True
            ParaTlaDoklo.TlacitNazov2 = False
        End If
    End Sub
End Class
End Namespace
