' Binds the editors on a settings page to one parameter object taken from the application's
' settings, then saves that object when the page is left. The constructor that takes parameters
' marks the page as using its own parameter group and calls Inicializacia. Inicializacia adopts
' the object's Session as Uow and binds each editor with OnPropertyChanged, so every edit lands in
' the object at once. LostPage commits that session only if the object reports changes. The two
' iTlacDokladu properties read their values straight from the same object.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class TlacakPDFVparametre
    Inherits TlacakBase
    Implements iTlacDokladu


    ''' <summary>
    ''' Set only by Inicializacia. If the page was built with the parameterless constructor, this
    ''' stays Nothing.
    ''' </summary>
    Private ParaTlaDoklo As tParTlacDokladPDFV


    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        InitializeComponent()
        TypParametrov = eGroupNastavenieTlace.Vlastne

        Inicializacia()
    End Sub

    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub Inicializacia()
        ' This cast requires AplikaciaData to be an AplikaciaDataEcosun, or it throws
        ' InvalidCastException.
        ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParaTlaDokladPDFV
        ' Uow is the object's own session, so the CommitChanges in LostPage saves the edits made
        ' through these bindings.
        Uow = ParaTlaDoklo.Session
        ' OnPropertyChanged writes each edit to the object at once rather than on validation, so
        ' the object already holds the edit when LostPage checks MaZmeny.
        Me.BSpinEditPocKopii.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True, DataSourceUpdateMode.OnPropertyChanged)

        'CoTlacDokladPoVystaveni
        Dim serverData As XPServerCollectionSourceSun
        ' All three trigger combos use the same enum type, eTypCoTlacak.
        SetParams(BImageComboBoxSposobTlacPoVyst,
                  ParaTlaDoklo,
                  "CoTlacDokladPoVystaveni", GetType(eTypCoTlacak))

        'CoTlacDokladPoKlavese
        SetParams(BImageComboBoxCoTlacPriKlavese,
                  ParaTlaDoklo,
                  "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
        SetParams(BImageComboBoxCoTlacPriAltKlavese,
                  ParaTlaDoklo,
                  "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))

        'Cisla tovarov
        Me.CheckEditTlacCisloTov.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "TlacCisloTovaru", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.CheckEditNeVrchTextDokl.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "VrchnaPoznamkaDokladu", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.CheckEditNeSpodTextDokl.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "SpodnaPoznamkaDokladu", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.CheckEditnetlacPoznPolozky.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "PoznamkaPolozky", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.CheckEditTlacEANPoloziek.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "TlacitEANPolozka", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.CheckEditTalcObrazKarty.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "TlacitObrazokKarty", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.BCheckEditZjednotitKopie.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "ZjednotitKopie", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.BCheckEditNetlacKomponenty.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "NetlacitKomponenty", True, DataSourceUpdateMode.OnPropertyChanged)

        'Postfix určený pre generovanie obrázkov
        serverData = New XPServerCollectionSourceSun(Uow, GetType(tPostfixObrazky))
        SpolFun.BindXpoGridLookup(Me.BGridLookUpEditPostfix, "Text", serverData, "PostfixObrazku!",
                                       New String() {"Text", "Popis"}, ParaTlaDoklo, 0, "")

        'Koncovka obrazka pdf suboru
        SpolFun.BindXpoTextEdit(Me.BTextEditKoncovka, "KoncovkaObrazkuSuboru", ParaTlaDoklo, ParaTlaDoklo, False)

        Me.CheckEditTriedVzostupne.DataBindings.Add("EditValue", Me.ParaTlaDoklo, "TriedenieVzostupne", True, DataSourceUpdateMode.OnPropertyChanged)
        SetParams(BImageComboBoxEditTriedPoloziek,
                        ParaTlaDoklo,
                        "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))

    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        ' This runs after the base method, so it overrides whatever visibility the base set for
        ' this item.
        Me.LayoutControlItem16.ContentVisible = False
    End Sub

    Public Overrides Sub LostPage()

        ' This guard skips the commit when Inicializacia never ran. In that case JeZiva is also
        ' left unchanged.
        If Not ParaTlaDoklo Is Nothing Then
            ' The session is committed only when MaZmeny is true. Leaving the page without edits
            ' writes nothing.
            If ParaTlaDoklo.MaZmeny Then Uow.CommitChanges()
            JeZiva = False
        End If
    End Sub

    Public ReadOnly Property PocetKopii As Short Implements iTlacDokladu.PocetKopii
        Get
            Return ParaTlaDoklo.PocetKopiiTlacenychDokladov
        End Get
    End Property

    Public ReadOnly Property ZjednotitKopie As Boolean Implements iTlacDokladu.ZjednotitKopie
        Get
            Return ParaTlaDoklo.ZjednotitKopie
        End Get
    End Property

    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged
        ' For example, a value of 2 shows BLayoutControlItem2, while 1, 0 or Nothing (which CDec
        ' turns into 0) hides it.
        If CDec(Me.BSpinEditPocKopii.EditValue) > 1 Then
            Me.BLayoutControlItem2.Visibility = LayoutVisibility.Always
        Else
            Me.BLayoutControlItem2.Visibility = LayoutVisibility.Never
        End If
    End Sub

End Class
End Namespace
