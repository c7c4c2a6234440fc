' Lets the user edit one document type's print settings. The constructor calls Inicializacia,
' which only acts when the tree item's ParentIndex is 122, 1221, 1222, 1223 or 1224: it takes the
' parameter object from the application settings, adopts that object's session as the unit of
' work, and binds each editor to one of the object's properties. Edits are written into that
' object as they happen, and LostPage later commits the session if the object reports changes.
' PocetKopii and ZjednotitKopie read the same object for callers of iTlacDokladu.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakCenPonZlavyParametre : Implements iTlacDokladu


    ''' <summary>
    ''' Stays Nothing when ParentIndex matches none of the listed values. LostPage checks for that,
    ''' but PocetKopii and ZjednotitKopie read it directly, so they need a matching index.
    ''' </summary>
    Private ParaTlaDoklo As tParTlacDokladCenPon
    ''' <summary>
    ''' Only builds the controls; Inicializacia is not run, so ParaTlaDoklo stays Nothing.
    ''' </summary>
    Public Sub New()
        ' Pôvodné volanie pre Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Pridá všetky komponenty inicializácie pod InitializeComponent volanie
        InitializeComponent()
        Me.TypParametrov = eGroupNastavenieTlace.Vlastne
        Inicializacia()
    End Sub


    ''' <summary>
    ''' Accepts every state; no setting is checked here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
    Private Sub Inicializacia()


        ' This fresh unit of work is kept only when ParentIndex does not match; otherwise the next
        ' branch replaces it.
        Me.Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)
        If Me.oTlacakTree.ParentIndex = 122 OrElse Me.oTlacakTree.ParentIndex = 1221 OrElse Me.oTlacakTree.ParentIndex = 1222 OrElse Me.oTlacakTree.ParentIndex = 1223 OrElse Me.oTlacakTree.ParentIndex = 1224 Then
            ParaTlaDoklo = CType(Me.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladZlavyCP
            ' Using the parameter object's own session means LostPage's CommitChanges saves the
            ' same session that the bound edits modify.
            Uow = CType(ParaTlaDoklo.Session, UnitOfWorkEcoSun)

            ' With formatting enabled and OnPropertyChanged, each edit is written to the parameter
            ' object at once, not when the editor loses focus or validates.
            Me.BSpinEditPocKopii.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True, DataSourceUpdateMode.OnPropertyChanged))
            '
            'BImageComboBoxSposobTlacPoVyst
            MyBase.SetParams(BImageComboBoxSposobTlacPoVyst, ParaTlaDoklo, "CoTlacDokladPoVystaveni", GetType(eTypCoTlacak))
            '
            'BImageComboBoxCoTlacPriKlavese
            MyBase.SetParams(BImageComboBoxCoTlacPriKlavese, ParaTlaDoklo, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
            '
            'BImageComboBoxCoTlacPriAltKlavese
            MyBase.SetParams(BImageComboBoxCoTlacPriAltKlavese, ParaTlaDoklo, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))

            Me.BCheckEditTlacitNazov2.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitNazov2", True, DataSourceUpdateMode.OnPropertyChanged))
            Me.BCheckEditTlacitNazov3.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitNazov3", True, DataSourceUpdateMode.OnPropertyChanged))


            Me.CheckEditTlacCisloTov.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacCisloTovaru", True, DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditNeVrchTextDokl.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "VrchnaPoznamkaDokladu", True, DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditNeSpodTextDokl.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "SpodnaPoznamkaDokladu", True, DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditnetlacPoznPolozky.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "PoznamkaPolozky", True, DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditTlacCenuPoloziek.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitCenyPoloziek", True, DataSourceUpdateMode.OnPropertyChanged))
            Me.CheckEditTalcObrazKarty.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TlacitObrazokKarty", True, DataSourceUpdateMode.OnPropertyChanged))
            Me.BCheckEditNetlacKomponenty.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "NetlacitKomponenty", True, DataSourceUpdateMode.OnPropertyChanged))

            ' The lookup's list is a server-mode collection of tPostfixObrazky read through the
            ' same session. The dropdown shows the Text and Popis columns, and the chosen Text is
            ' bound to PostfixObrazku.
            Dim CollSourceGrid As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tPostfixObrazky))
            'PostfixObrazku
            SpolFun.BindXpoGridLookup(BGridLookUpEditPostfix, "Text", CollSourceGrid, "PostfixObrazku!", New String() {"Text", "Popis"}, Me.ParaTlaDoklo, 0, "")
            '
            'KoncovkaObrazkuSuboru
            SpolFun.BindXpoTextEdit(BTextEditKoncovka, "KoncovkaObrazkuSuboru", Me.ParaTlaDoklo, Me.ParaTlaDoklo, False)

            Me.CheckEditTriedVzostupne.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "TriedenieVzostupne", True, DataSourceUpdateMode.OnPropertyChanged))
            'BImageComboBoxEditTriedPoloziek
            MyBase.SetParams(BImageComboBoxEditTriedPoloziek, ParaTlaDoklo, "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))

            Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "PriTlaciDoPdfSpojitSPdfPrilohami", True, DataSourceUpdateMode.OnPropertyChanged))
            Me.BCheckEdit1ZjednotitKopie.DataBindings.Add(New Binding("EditValue", ParaTlaDoklo, "ZjednotitKopie", True, DataSourceUpdateMode.OnPropertyChanged))


        End If
    End Sub


    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' Runs after the base has shown the group, so this item's content stays hidden whatever
        ' the base did.
        Me.LayoutControlItem16.ContentVisible = False
    End Sub

    Public Overrides Sub LostPage()
        If ParaTlaDoklo IsNot Nothing Then
            ' Saves only when the object reports changes; otherwise nothing is committed and the
            ' session keeps any pending state.
            If ParaTlaDoklo.MaZmeny Then Me.Uow.CommitChanges()
        End If
    End Sub

    Public ReadOnly Property PocetKopii As Int16 Implements iTlacDokladu.PocetKopii
        Get
            ' Returns the bound Int16 unchanged, so it reflects the spin editor's latest value.
            Return Me.ParaTlaDoklo.PocetKopiiTlacenychDokladov
        End Get
    End Property
    Public ReadOnly Property ZjednotitKopie As Boolean Implements iTlacDokladu.ZjednotitKopie
        Get
            Return Me.ParaTlaDoklo.ZjednotitKopie
        End Get
    End Property

    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged
        ' For example, a value of 2 shows the item, while 1 or 0 hides it. An empty value converts
        ' to 0 and also hides it.
        If CDec(Me.BSpinEditPocKopii.EditValue) > 1 Then

            Me.BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else

            Me.BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
End Class
End Namespace
