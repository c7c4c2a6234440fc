Option Explicit On
Option Strict On
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Class EditUzivatelSkupina

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované  Windows Form Designerom.
        InitializeComponent()

        ' Pridať prípadné inicializácie po volaní InitializeComponent().
        InitProperties()

    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditLoginMeno, "LoginMeno")
        Me.BindXpoTextEdit(BTextEditSkupinaID, "Id")
        Me.BindXpoTextEdit(BTextEditSkupinaCislo, "CisloSkupiny")
        Me.BindXpoCheckEdit(BCheckEditSpolocneNastavenia, "SpolocneNastavenia")
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditTypSkupiny, GetType(eTypUzivatel), "TypUzivatel", False)
        ' Listed types are removed from the selector, so a group can only take one of the
        ' remaining types.
        Me.BImageComboBoxEditTypSkupiny.OdstranItem(New [Enum]() {eTypUzivatel.zamestnanec,
                                                             eTypUzivatel.pouzivatelMobilnejAplikacie,
                                                             eTypUzivatel.pouzivatelKlientskejZoneIS,
                                                             eTypUzivatel.pouzivatelAplikacieWebAgenda,
                                                             eTypUzivatel.pouzivatelRestovejSluzbyIS,
                                                             eTypUzivatel.NastavteUzivatelskeSkupinyPrePristupKSkupinamWebuAgendaIS,
                                                             eTypUzivatel.NastavteUzivatelskeSkupinyPrePristupKSkupinamWebuClientZone,
                                                             eTypUzivatel.NastavteUzivatelskeSkupinyPrePristupKSkupinamWebuServiceClient,
                                                             eTypUzivatel.NastavteUzivatelskeSkupinyPrePristupKSkupinamMobilAplikacie,
                                                             eTypUzivatel.zamestnanec})
        Me.UpanelGridOpravnenia1.JeSkupina = True
        Me.UpanelGridOpravnenia1.InitAsChildEdit(Me.EditObject, "Opravnenia", Nothing, AplikaciaWin, True, Nothing, True)
        Me.UpanelGridOpravneniaAgenda1.JeSkupina = True
        Me.UpanelGridOpravneniaAgenda1.InitAsChildEdit(Me.EditObject, "OpravneniaAgenda", Nothing, AplikaciaWin, True, Nothing, True)
        ' The group itself is filtered out of the parent list, so a group cannot be its own
        ' parent; the Oid is read once here, at construction.
        Me.BindXpoLookup(Me.BLookUpEditXnoSkupina, "LoginMeno", New XPCollectionSun(Me.EditUnitOfWork, GetType(tUzivatelSkupina), CriteriaOperator.Parse("Oid<>?", Me.EditObject.Oid)), "NadSkupina!", New String() {"LoginMeno"})

    End Sub

    Private Sub EditUzivatelSkupina_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Rozhranie pre zadefinovania opravnení pre agendu
        If Me.EditMod = EditMod.Novy Then
            'ak je nový, tak inicializujem opravnenia agendy
            Opravnenie.InicializujOpravneniaSolo(CType(EditObject, tUzivatelSkupina), EditUnitOfWork)
        End If
        'Pri editácii skupiny nie je možné meniť oid 
        Me.BTextEditSkupinaID.Enabled = False

        If Me.EditMod = EditMod.Novy Then
            'Pri vytváraní novej skupiny
            'začiatok Id nebývá obsadené, preto tu kvôli istote skontrolujem a preberiem

            If Not String.IsNullOrEmpty(CType(Me.EditObject, tUzivatelSkupina).Id) Then
                ' A new group that already carries an Id has it cleared and its name reset; with
                ' no Id, the name is left as it is.
                CType(Me.EditObject, tUzivatelSkupina).Id = Nothing
                CType(Me.EditObject, tUzivatelSkupina).LoginMeno = "Nova skupina"
            End If
            'koniec Id nebývá obsadené,
        Else
            'pri editácii skupiny už nie je možné meniť typ
            Me.BImageComboBoxEditTypSkupiny.Enabled = False

            ' Only the group with Id "950" gets a locked name box; Id is compared as a string.
            If CType(Me.EditObject, tUzivatelSkupina).Id = "950" Then
                Me.BTextEditLoginMeno.Enabled = False
            End If
        End If
        ' The SkupinovyPristup column is removed from the rights grid on this form.
        GridUzivatel.odtsranStlpec(Me.UpanelGridOpravnenia1.GridView, "SkupinovyPristup")

        'Kontrola, či má prístup do spravy uživatelov
        If AplikaciaData.AktualnyUzivatel.Pristup("SpravaPouzivatelov") = 0 Then
            ' Without the SpravaPouzivatelov right the form still opens, but editing is blocked
            ' and a warning is shown.
            Me.ZakazOpravuNovy(Me.EditObject.NovyZaznam, False)
            Info.Vystraha(My.Resources.Resources.Nemôžete_spravovať_skupiny_uží)
        End If

        ' The type selector and its spacer share a row and are shown or hidden together, only when
        ' the MELVAVEL module is on.
        If AplikaciaData.SpolocneAppData.Moduly.MELVAVEL Then
            LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            EmptySpaceItemTypSkupiny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            EmptySpaceItemTypSkupiny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Access rights are reloaded after every save, so group changes take effect in the running
    ''' session.
    ''' </summary>
    Private Sub EditUzivatel_AfterSave() Handles Me.AfterSave
        'userovi načítam nanovo práva ktoré má k dispozícií
        Me.AplikaciaData.SpolocneAppData.DajPristupovePrava()
    End Sub

End Class
