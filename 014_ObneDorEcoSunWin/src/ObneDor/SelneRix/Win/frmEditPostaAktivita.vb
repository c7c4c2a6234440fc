' Provides the edit form for one activity record attached to a post item. The EDP constructor
' binds each control to the edited object's fields, and the Load event then fills the controls.
' Loading resolves the parent post and its organization from the record itself or, when the record
' has no post yet, from the parent object, which it also assigns. Insert mode pre-fills the
' creator, responsible user, state and date; Edit mode locks the user lookups. Two link labels
' open the parent post or organization in their own edit windows.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.SelneRix.Win
Public Class frmEditPostaAktivita
    Inherits _frmEditDetail

    Dim ParentKontakt As tOrganizacia
    Dim ParentPosta As tPosta
    Dim NovaAktivita As tPostaAktivita

    ''' <summary>
    ''' Leaves the controls unbound because InitProperties is not called.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Sub New(EDP As EditDetailParametre)
        ' The base constructor runs first, so EditCollection, EditUnitOfWork and EditMod are read
        ' later in InitProperties.
        MyBase.New(EDP)

        ' This call is required by the designer.

        InitializeComponent()
        'vstupene argumenty su v parametri EDP.EditObject a v EDP.ParentObject
        'definovanie parametrov pre bindovanie s db poladaom
        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoDateEdit(BDateEditTerminDokonceniaDo, NameOf(tPostaAktivita.TerminDokonceniaDo))
        BindXpoDateEdit(BDateEditDatum, NameOf(tPostaAktivita.Datum))
        BMemoEditKomentar.DataBindings.Add(New Binding("Text", EditCollection, NameOf(tPostaAktivita.Komentar), True))

        ' The responsible lookup lists only the users returned by XpViewPlatniUzivatelia, while
        ' the creator lookup lists every tUzivatel in the edit unit of work.
        BindXpoLookupView(BLookUpZodpovedny, NameOf(tUzivatel.LoginMeno), XpViewPlatniUzivatelia(Nothing), NameOf(tPostaAktivita.Zodpovedny) & "!", {NameOf(tUzivatel.LoginMeno)}, 0)
        BindXpoLookup(BLookUpVytvoril, NameOf(tUzivatel.LoginMeno), New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), NameOf(tPostaAktivita.Vytvoril) & "!", {NameOf(tUzivatel.LoginMeno)})
        BindXpoLookup(BLookUpNovyStav, NameOf(tStavPosty.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tStavPosty)), NameOf(tPostaAktivita.Stav) & "!", {NameOf(tStavPosty.Nazov)})
        ' The mask and display format include hours and minutes, so the date keeps the time set by
        ' Now on insert.
        BDateEditDatum.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        BDateEditDatum.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"

        SetGridPanels()
    End Sub

    Private Sub frmEdit_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'naplnenie obsahu controlov z EditCollection
        LoadInitControls()
    End Sub

    ''' inicializovanie ovládacích prvkov podľa typu operácie, parametrov pracovníka
    Public Sub LoadInitControls()
        Dim novaObjekt = DirectCast(EditObject, tPostaAktivita)
        ' A record that already has a post keeps it, and the parent object is then used for
        ' nothing here.
        If novaObjekt.Posta IsNot Nothing Then
            ParentKontakt = novaObjekt.Posta.Organizacia
        Else
            ParentKontakt = DirectCast(ParentObject, tPosta).Organizacia
            DirectCast(EditObject, tPostaAktivita).Posta = DirectCast(ParentObject, tPosta)
        End If

        If novaObjekt.Posta IsNot Nothing Then
            ParentPosta = novaObjekt.Posta
        Else
            ParentPosta = DirectCast(ParentObject, tPosta)
            DirectCast(EditObject, tPostaAktivita).Posta = DirectCast(ParentObject, tPosta)
        End If

        If ParentKontakt IsNot Nothing Then
            BLinkLabelOrg.Text = ParentKontakt.Nazov
        Else
            BLinkLabelOrg.Text = String.Empty
            BLinkLabelOrg.Enabled = False
        End If

        ' The fallback on Nothing disables the link, so its click handler cannot open an empty
        ' parent.
        If ParentPosta IsNot Nothing Then
            BLinkLabelPosta.Text = ParentPosta.Predmet
        Else
            BLinkLabelPosta.Text = String.Empty
            BLinkLabelPosta.Enabled = False
        End If

        ' New records inherit the responsible user and state from the parent post, and the current
        ' user is the creator.
        If EditMod = EditMod.Insert Then
            BLookUpVytvoril.EditValue = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
            BLookUpZodpovedny.EditValue = ParentPosta.Zodpovedny

            BLookUpNovyStav.EditValue = ParentPosta.Stav
            BDateEditDatum.EditValue = Now
        ElseIf EditMod = EditMod.Edit Then
            BLookUpVytvoril.Properties.ReadOnly = True
        End If

        ' Focuses the comment box so typing can start at once.
        BMemoEditKomentar.Select()
    End Sub

    Friend Sub SetGridPanels()
        ' Runs from the constructor, after the base constructor has run.
        If EditMod = EditMod.Edit Then
            BLookUpZodpovedny.Properties.ReadOnly = True
            BLookUpVytvoril.Properties.ReadOnly = True
        End If
    End Sub

    Private Sub BLinkLabelPosta_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelPosta.LinkClicked
        ' Opens the parent post in Edit mode in a separate window.
        AplikaciaWin.MainForm.SpustEditOknoEditObj(ParentPosta, GetType(EditPosta), AplikaciaWin, oPomocnyObjekt, EditMod.Edit, Nothing)
    End Sub

    Private Sub BLinkLabelOrg_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelOrg.LinkClicked
        AplikaciaWin.MainForm.SpustEditOknoEditObj(ParentKontakt, GetType(EditOrganizacia), AplikaciaWin, oPomocnyObjekt, EditMod.Edit, Nothing)
    End Sub
End Class
End Namespace
