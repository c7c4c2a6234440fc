' Provides a settings page for document printing. The full constructor gets the shared
' print-parameter object from the application settings, binds the page's editors to its
' properties, and keeps that object's session as the page's unit of work. LostPage commits the
' session when the object reports changes. The item-number and catalogue-number check boxes are
' kept mutually exclusive both when the page is shown and whenever one is checked. The
' iTlacDokladu properties read copy count and copy merging from the same object.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports System.Diagnostics.CodeAnalysis
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms.VisualStyles

Namespace EcoSun.Win.Fenrevel
Public Class TlacakOVparametre : Inherits TlacakBaseFenrevel : Implements iTlacDokladu

    ''' <summary>
    ''' Settings object that every binding and both iTlacDokladu properties read. It stays Nothing
    ''' when the parameterless constructor is used, which LostPage checks for.
    ''' </summary>
    Dim ParaTlaDoklo As tParTlacDokladOVPFD

    ''' <summary>
    ''' Only runs InitializeComponent, so no bindings are made and ParaTlaDoklo stays Nothing.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()

        ' Pridať všetky inicializácie po volaní InitializeComponent().
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()

        TypParametrov = eGroupNastavenieTlace.OdberatelskeObjednavkyParamTlaPrt

        ' Pridať všetky inicializácie po volaní InitializeComponent().
        Inicializacia()
    End Sub

    Private Sub Inicializacia()

        ParaTlaDoklo = CType(CType(oAplikaciaWin, Fw.Win.AplikaciaWin).AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParaTlaDokladOV
        ' Uow is the settings object's own session, so committing it in LostPage saves exactly the
        ' edits made through these bindings.
        Uow = CType(CType(ParaTlaDoklo, XPObjectObneDor).Session, UnitOfWorkEcoSun)

        'pocet kopií

        BSpinEditPocKopii.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        'sposob tlace po vystaveni
        SetParams(BImageComboBoxSposobTlacPoVyst, ParaTlaDoklo, "CoTlacDokladPoVystaveni", GetType(eTypCoTlacak))
        SetParams(BImageComboBoxCoTlacPriKlavese, ParaTlaDoklo, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
        SetParams(BImageComboBoxCoTlacPriAltKlavese, ParaTlaDoklo, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))

        'tlacit text dokladu a polozky

        CheckEditTlacCisloTov.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacCisloTovaru", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        ' Each binding uses formatting and OnPropertyChanged, so the property on ParaTlaDoklo is
        ' written as soon as the editor value changes, not when focus leaves the control.
        CheckEditNeVrchTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "VrchnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditNeSpodTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "SpodnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditnetlacPoznPolozky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "PoznamkaPolozky", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        CheckEditTlacCenuPoloziek.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitCenyPoloziek", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacEANPoloziek.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitEANPolozka", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        CheckEditTalcObrazKarty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitObrazokKarty", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        'prehlad bg
        BCheckEditTlacitNazov2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitNazov2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitNazov3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitNazov3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacKatCislo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitKatalogCislo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacObaly.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitObaly", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacitHmotnost.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitHmotnost", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditRozpisVedlMJ.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "RozpisVedlajsejMJ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        'zjednotit kopie
        BCheckEditZjednotitKopie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "ZjednotitKopie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        'postfix a koncovka obrazku

        Dim xpcsPostfix As New XPServerCollectionSourceSun(CType(Uow, DevExpress.Xpo.Session), GetType(tPostfixObrazky))
        ' The lookup lists tPostfixObrazky rows from a server-mode collection on the same session
        ' as the settings object, showing Text and Popis columns.
        BindXpoGridLookup(BGridLookUpEditPostfix, "Text", xpcsPostfix, "PostfixObrazku!", {"Text", "Popis"}, ParaTlaDoklo)
        BindXpoTextEdit(BTextEditKoncovka, "KoncovkaObrazkuSuboru", ParaTlaDoklo, ParaTlaDoklo)

        'Triedenie
        CheckEditTriedVzostupne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TriedenieVzostupne", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        SetParams(BImageComboBoxEditTriedPoloziek, ParaTlaDoklo, "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))

        ' The alcohol-quantity radio group is set up by a base helper. Its later changes go back
        ' to the base through the EditValueChanged handler at the end of the class.
        Base_RadioGroupMnozstvoAlkoholu_Inicializacia(layMnozstvoAlkoholu, BRadioGroupMnozstvoAlkoholu, ParaTlaDoklo)
    End Sub
    ''' <summary>
    ''' If stored settings arrive with both number boxes checked, item number wins. The first test
    ''' clears catalogue number, so the second test finds it unchecked and leaves item number alone.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        LayoutControlItem9.ContentVisible = False

        If CheckEditTlacCisloTov.Checked = True Then
            BCheckEditTlacKatCislo.Checked = False
        End If

        If BCheckEditTlacKatCislo.Checked = True Then
            CheckEditTlacCisloTov.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Does nothing when no settings object was loaded. Otherwise it commits only when MaZmeny is
    ''' True and clears JeZiva either way.
    ''' </summary>
    Public Overrides Sub LostPage()

        If ParaTlaDoklo IsNot Nothing Then

            If ParaTlaDoklo.MaZmeny = True Then
                CType(Uow, UnitOfWorkSun).CommitChanges()
            End If

            JeZiva = False

        End If

    End Sub


    ''' <summary>
    ''' Acts only on checking, so both boxes may be unchecked together. Clearing the other box
    ''' raises its handler with Checked False, which does nothing, so the two handlers cannot
    ''' trigger each other in a loop.
    ''' </summary>
    Private Sub CheckEditTlacCisloTov_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditTlacCisloTov.CheckedChanged

        If CheckEditTlacCisloTov.Checked = True Then
            BCheckEditTlacKatCislo.Checked = False
        End If

    End Sub

    Private Sub BCheckEditTlacKatCislo_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacKatCislo.CheckedChanged

        If BCheckEditTlacKatCislo.Checked = True Then
            CheckEditTlacCisloTov.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Read straight from the bound settings object, so callers get the value currently shown on
    ''' the page, even before LostPage commits it.
    ''' </summary>
    Public ReadOnly Property PocetKopii() As Int16 Implements iTlacDokladu.PocetKopii
        Get
            Return CType(ParaTlaDoklo, tParTlacDoklad).PocetKopiiTlacenychDokladov
        End Get
    End Property

    Public ReadOnly Property ZjednotitKopie() As Boolean Implements iTlacDokladu.ZjednotitKopie
        Get
            Return CType(ParaTlaDoklo, tParTlacDoklad).ZjednotitKopie
        End Get
    End Property

    Private Sub BSpinEditPocKopii_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocKopii.EditValueChanged

        ' A count of 2 shows LayoutControlItem21, while 1 or 0 hides it. CDec turns a Nothing
        ' value into 0, so an empty spin edit also hides it.
        If CDec(BSpinEditPocKopii.EditValue) > 1 Then
            LayoutControlItem21.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItem21.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    Private Sub BRadioGroupMnozstvoAlkoholu_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupMnozstvoAlkoholu.EditValueChanged
        ' Passes this page's settings object so the shared base handler writes the selection into
        ' it.
        Base_RadioGroupMnozstvoAlkoholu_EditValueChanged(sender, e, ParaTlaDoklo)
    End Sub
End Class
End Namespace
