' Sets up a form for editing one person (tOsoba) held in EditUnitOfWork. It binds each editor to a
' property of that person and shows or hides optional fields according to global module settings,
' application type, licences and the current user's access rights. The Load handler first adjusts
' the layout, then fills an empty organization and establishment from whichever helper object is
' present and locks the matching pickers. InitProperties fills the same references from
' ParentObject and binds the lookups. Changing the organization refilters the establishment
' lookup, rebuilds the window title and, once the form is loaded, queues a refresh of the OOPP
' data.
Imports System.Drawing.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraTreeList

Imports ObneDor.EcoSun.FENREVEL.Aplikacia
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Partial Public Class EditOsobaN
  Inherits _frmEditDetail

#Region "Properties"

  Private Sub InitProperties()


    ' The parent only fills a reference that is still empty, so a value the person already has is
    ' kept.
    If (ParentObject Is Nothing = False) Then
      'Organizacia
      If (TypeOf Me.ParentObject Is tOrganizacia) Then
        If (Me.EditObjectOsoba.Organizacia Is Nothing) Then
          ' The parent is loaded again through EditUnitOfWork, so the reference that gets assigned
          ' belongs to the session the person is edited in.
          Me.EditObjectOsoba.Organizacia = EditUnitOfWork.GetObjectByOid(Of tOrganizacia)(ParentObject)
        End If
      End If
      'prevadzka
      If (TypeOf Me.ParentObject Is tPrevadzka) Then
        If (Me.EditObjectOsoba.Prevadzka Is Nothing) Then
          Me.EditObjectOsoba.Prevadzka = EditUnitOfWork.GetObjectByOid(Of tPrevadzka)(ParentObject)
        End If
      End If


      ' Whether the organization came from the parent or was already stored, the person's
      ' organization can no longer be changed here.
      If ((Me.EditObjectOsoba.Organizacia Is Nothing) = False) Then
        Me.BGridLookUpEditOrganizacia.Enabled = False
      End If
      If (Me.EditObjectOsoba.Prevadzka Is Nothing = False And TypeOf Me.ParentObject Is tPrevadzka) Then

      End If
    End If
    BindXpoGridLookup(BGridLookUpEditOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 0)
    BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
    ' The establishment list is filtered by the organization the person has at binding time.
    ' NastavLookupyPodlaOrganizacie updates the filter when the organization changes. The "!"
    ' suffix binds to the referenced object rather than to its key.
    BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka), CriteriaOperator.Parse("Organizacia=?", CType(Me.EditObject, tOsoba).Organizacia), False), tOsoba.Fields.Prevadzka.PropertyName & "!", {tPrevadzka.Fields.IdPrevadzky.PropertyName, tPrevadzka.Fields.Nazov.PropertyName}, 0)

    ' Both address panels share the person's Adresy collection and are told apart only by the
    ' address type name passed in.
    Me.UPanelAdresaTrvala.InitProperties(Me, Me.EditObjectOsoba.Adresy, "PostovaAdresa")
    Me.UPanelAdresaPrechodna.InitProperties(Me, Me.EditObjectOsoba.Adresy, "PrechodnaAdresa")

    Me.UPanelCisla1.InitProperties(Me)

    BindXpoLookupView(Me.BLookUpEditXpcLoginUzivatel, "LoginMeno", DataSpolFun.XpViewPlatniUzivatelia(Me.EditUnitOfWork, Nothing), "LoginUzivatel!", {"LoginMeno"}, 0)

    BindXpoTextEdit(Me.BTextEditMeno, "Meno")
    BindXpoTextEdit(Me.BTextEditPriezvisko, "Priezvisko")
    BindXpoTextEdit(Me.BTextEditPriezzSlo, "RodnePriezvisko")
    BindXpoTextEdit(Me.BTextEditMenozSlo, "MenoZaSlobodna")
    BindXpoTextEdit(Me.BTextEditRodneCislo, "RodneCislo")
    BindXpoTextEdit(Me.BTextEditCOP, "COP")
    BindXpoTextEdit(Me.BTextEditFunkcia, "Funkcia")

    BindXpoDateEdit(Me.BDateEditDatumNarodenia, "DatumNarodenia")
    BindXpoDateEdit(Me.BDateEditPlatnostIK, "PlatnostIK")


    Dim [Global] As tNastaveniaEcoSunGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
    ' This field is bound only when ProModulySkolenia is set; LoadInitControls uses the same flag
    ' to show or hide its layout item.
    If ([Global].ProModulySkolenia = True) Then
      BindXpoTextEdit(Me.BTextEditMailyPreNotifikacieTerminomOsvedceni, "MailyPreOsvedcenia")
    End If
    BindXpoTextEdit(Me.BTextEditTag1, "Tag1")


    BindXpoLookupView(Me.BLookUpOslovenie, "Oslovenie", Me.GetView(Of tOslovenie)(Nothing, Nothing), "Oslovenie!", {"Oslovenie"}, 0)
    BindXpoLookupView(Me.BLookUpTitul, "Titul", Me.GetView(Of tTitul)(Nothing, Nothing), "Titul!", {"Titul"}, 0)
    BindXpoLookupView(Me.BLookUpEditXpcStatObcianstvo, "Stat", Me.GetView(Of tStat)(Nothing, Nothing), "StatObcianstvo!", {tStat.Fields.Stat.PropertyName}, 0)
    BindXpoLookupView(Me.BLookUpTitulZa, "TitulZa", Me.GetView(Of tTitulZa)(Nothing, Nothing), "TitulZa!", {"TitulZa"}, 0)

    'zaradenie
    BindXpoLookupView(Me.BLookUpFunkcia, "Funkcia", Me.GetView(Of tZaradenieOsoby)(Nothing, Nothing), "Zaradenie!", {"Funkcia"}, 0)

    BindXpoLookupView(Me.BLookUpStav, "Stav", Me.GetView(Of tStavOsoby)(Nothing, Nothing), "Stav!", {"Stav"}, 0)
    BindXpoLookupView(Me.BLookUpDolezitost, "Dolezitost", Me.GetView(Of tDolezitostOsoby)(Nothing, Nothing), "Dolezitost!", {"Dolezitost"}, 0)
    BindXpoLookupView(Me.BLookUpZdroj, "Zdroj", Me.GetView(Of tZdrojOsoby)(Nothing, Nothing), "ZdrojKontaktu!", {"Zdroj"}, 0)

    BindXpoLookupView(Me.BLookUpKategoria1, "Nazov", Me.GetView(Of tKategoriaOsoby1)(Nothing, Nothing), "Kategoria1!", {"Nazov"}, 0)
    BindXpoLookupView(Me.BLookUpKategoria2, "Nazov", Me.GetView(Of tKategoriaOsoby2)(Nothing, Nothing), "Kategoria2!", {"Nazov"}, 0)
    BindXpoLookupView(Me.BLookUpKategoria3, "Nazov", Me.GetView(Of tKategoriaOsoby3)(Nothing, Nothing), "Kategoria3!", {"Nazov"}, 0)
    'zodpovedny
    BindXpoLookupView(Me.BLookUpZodpovedny, "LoginMeno", DataSpolFun.XpViewPlatniUzivatelia(Me.EditUnitOfWork, Nothing), "Priradeny!", {"LoginMeno"}, 0)

    'profesia
    BindXpoLookupView(Me.BLookUpEditXpcProfesia, "Nazov", Me.GetView(Of tProfesia)(Nothing, Nothing), "Profesia!", {"Nazov"}, 0)

    'narokova skupina
    BindXpoLookup(Me.BLookUpEditXnoSkupinaOOPP, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tOoppNarokSkupina)), "NarokovaSkupina!", {"Nazov"})
    If (Me.ParentPanel Is Nothing = False) Then
      If (TypeOf Me.ParentPanel Is uPanelGridSkolenaOsoba) Then
        CType(Me.EditObject, tOsoba).OsobaJeSkolena = True
      End If
    End If

    ' Uses the same three module flags that LoadInitControls uses for the layout item's
    ' visibility, so the check box is bound only when it can be seen.
    If (CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzModulySkolenia Or CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UtzModulySkolenia Or CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ProModulySkolenia = True) Then
      Me.BindXpoCheckEdit(Me.BCheckEditOsobaJeSkolena, "OsobaJeSkolena")
    End If
    ' The revision technician flag is bound only for the EIOvm and OASM application types,
    ' matching the visibility rule in LoadInitControls.
    If (Me.AplikaciaData.SpolocneAppBase.Typ = eAplikaciaTyp.EIOvm Or CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppBase.Typ = eAplikaciaTyp.OASM) Then
      Me.BindXpoCheckEdit(Me.BCheckEditReviznyTechnik, "ReviznyTechnik")    '4-Revizny technik
    End If

    ' The HS lookup shows both Cislo and Nazov, but Cislo is the value displayed in the editor.
    BindXpoLookupView(Me.BLookUpEditHS, "Cislo", GetView(Of tHS)(Nothing, Nothing), "HS!", {"Cislo", "Nazov"}, 0)

    MyBase.BindXpoDateEdit(Me.BDateEditDatumNastupu, "DatumNastupu")
    MyBase.BindXpoDateEdit(Me.BDateEditDatumVystup, "DatumVystupu")

    BindXpoTextEdit(Me.BCalcEditOSC, "OSC")

    MyBase.BindXpoTextEdit(Me.BCalcEditUvazok, "Uvazok")

    ' SetGridPanels only sets the window title from the person's full name.
    Me.SetGridPanels()
    NastavTreeBarItems(MLString.ml_string(2539, "Strom osoby"))


    ' When the current user may not see personal data of a tPamKmen person, identity, dates,
    ' titles, citizenship, organization and both address panels are locked, but other fields stay
    ' editable.
    If (JePamNemaPristup(Me.EditObjectOsoba)) Then
      Me.BTextEditMeno.ReadOnly = True
      Me.BTextEditCeleMeno.ReadOnly = True
      Me.BTextEditPriezvisko.ReadOnly = True
      Me.BTextEditMenozSlo.ReadOnly = True
      Me.BTextEditPriezzSlo.ReadOnly = True
      Me.BTextEditRodneCislo.ReadOnly = True
      Me.BDateEditDatumNarodenia.ReadOnly = True
      Me.BTextEditCOP.ReadOnly = True
      Me.BDateEditDatumNastupu.ReadOnly = True
      Me.BDateEditDatumVystup.ReadOnly = True
      Me.BLookUpTitul.ReadOnly = True
      Me.BLookUpTitulZa.ReadOnly = True
      Me.BLookUpEditXpcStatObcianstvo.ReadOnly = True
      Me.BLookUpEditHS.ReadOnly = True
      Me.BCalcEditOSC.ReadOnly = True
      Me.BGridLookUpEditOrganizacia.ReadOnly = True
      Me.UPanelAdresaPrechodna.Enabled = False
      Me.UPanelAdresaTrvala.Enabled = False
    End If
    ' For tPamKmen persons the start and end dates are read-only even when the user has access.
    If (TypeOf Me.EditObjectOsoba Is tPamKmen) Then
      Me.BDateEditDatumNastupu.ReadOnly = True
      Me.BDateEditDatumVystup.ReadOnly = True
    End If

  End Sub

  ''' <summary>
  ''' Returns True only when the person is a tPamKmen and the user of the person's own session has
  ''' access iiNie to PristupAgendaPAM; for every other type it returns False. The casts assume the
  ''' object's session is a UnitOfWorkSun.
  ''' </summary>
  Friend Shared Function JePamNemaPristup(osoba As tOsoba) As Boolean
    Dim ret As Boolean = False
    If (TypeOf osoba Is tPamKmen) Then
      If (CType(DirectCast(osoba, XpoEcoSun).Uow, UnitOfWorkSun).AplikaciaData.AktualnyUzivatel.Pristup("PristupAgendaPAM") = ePristup.iiNie) Then
        ret = True
      End If
    End If
    Return ret
  End Function

  ''' <summary>
  ''' Returns Nothing when the object is Nothing or its class has no member with that name;
  ''' otherwise it reads the value through GetMemberValue.
  ''' </summary>
  Private Function GetMemberSun(ByVal XpObject As XPObjectObneDor, ByVal PropertyName As String) As Object
    If (XpObject Is Nothing) Then Return Nothing
    Dim ret As Object = Nothing
    If (XpObject.ClassInfo.GetMember(PropertyName) Is Nothing = False) Then
      ret = XpObject.GetMemberValue(PropertyName)
    End If
    Return ret
  End Function

  Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
    ' Opens the object tree for the edited person, using the parent panel and the application
    ' window.
    frmMDIEcoSunMain.ZobrazStromObjektu(Me.ParentPanel, Me.AplikaciaWin, Me.EditObject, False)
  End Sub

  Friend Sub SetGridPanels()
    NastavText()
  End Sub

  Private Sub NastavText()

    ' The person's full name becomes both the window text and the caption of the heading bar item.
    Me.Text = CType(Me.EditObject, tOsoba).CeleMeno


    MyBase.BarStaticItemNadpis.Caption = Me.Text
  End Sub

  ''' <summary>
  ''' The parameter is typed Object, so HlavnatOsoba, Save and Session are resolved at run time.
  ''' Only the parent's own session is committed, which may be a different session from
  ''' EditUnitOfWork.
  ''' </summary>
  Private Sub SaveHlavnatOsoba(parentOrganizacia As Object)
    parentOrganizacia.HlavnatOsoba = Me.EditObject
    parentOrganizacia.Save()
    CType(parentOrganizacia.Session, UnitOfWorkSun).CommitChanges()
  End Sub

  ''' <summary>
  ''' Does nothing in the designer. The layout setup in LoadInitControls runs before the
  ''' organization and establishment defaults are applied.
  ''' </summary>
  Private Sub EditOsobaN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Dim lOrg As tOrganizacia = Nothing
    Dim lPre As tPrevadzka = Nothing
    If (Systemove.IsDesignMode = False) Then
      Me.LoadInitControls()
      MyBase.SkryLayoutItem(Me.BGridLookUpEditXnoPrevadzka, Me.LayoutControlItem10)
      Me.BTextEditCeleMeno.EditValue = EditObjectOsoba.CeleMenoBezFunkcie
      ' Only the first helper object that is present is used. For example, when both a helper
      ' establishment and a helper task exist, only the establishment's organization is looked up.
      ' For lPomocnyObjektPraca the own organization of the unit of work is used instead of the
      ' helper's.
      If (Me.EditObjectOsoba.Organizacia Is Nothing) Then
        If (lPomocnyObjektOrganizacia IsNot Nothing) Then
          ' Helper objects are looked up again by Oid in EditUnitOfWork, so the assigned reference
          ' comes from the editing session.
          lOrg = Me.EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektOrganizacia.Oid))
        ElseIf (lPomocnyObjektPrevadzka IsNot Nothing) Then
          lOrg = Me.EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPrevadzka.Organizacia?.Oid))
        ElseIf (lPomocnyObjektOO IsNot Nothing) Then
          lOrg = Me.EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektOO.Organizacia?.Oid))
        ElseIf (lPomocnyObjektPraca IsNot Nothing) Then
          lOrg = Me.EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", CType(Me.EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia?.Oid))
        ElseIf (lPomocnyObjektSkolenie IsNot Nothing) Then
          lOrg = Me.EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", CType(lPomocnyObjektSkolenie, tUloha).Organizacia?.Oid))
        End If
        If (lOrg Is Nothing = False) Then
          Me.EditObjectOsoba.Organizacia = lOrg
          If (Me.EditObjectOsoba.Organizacia Is Nothing = False) Then
            Me.BGridLookUpEditOrganizacia.Enabled = False
          End If
        End If
      End If
      ' The establishment is derived independently of the organization, with its own order of
      ' helpers: establishment, then work, then task.
      If (Me.EditObjectOsoba.Prevadzka Is Nothing) Then
        If (lPomocnyObjektPrevadzka IsNot Nothing) Then
          lPre = Me.EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPrevadzka.Oid))
        ElseIf (lPomocnyObjektPraca IsNot Nothing) Then
          lPre = Me.EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPraca.Prevadzka?.Oid))
        ElseIf (lPomocnyObjektSkolenie IsNot Nothing) Then
          lPre = Me.EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?", CType(lPomocnyObjektSkolenie, tUloha).Prevadzka?.Oid))
        End If
        If (lPre Is Nothing = False) Then
          Me.EditObjectOsoba.Prevadzka = lPre
          If (Me.EditObjectOsoba.Prevadzka Is Nothing = False) Then
            Me.BGridLookUpEditXnoPrevadzka.Enabled = False
          End If
        End If
      End If
      ' Saved after the defaults are applied, so it holds the group value the form opened with.
      SkupinaOldValue = Me.EditObjectOsoba.NarokovaSkupina
    End If
  End Sub

  ''' <summary>
  ''' Runs after the layout is restored. With the PAM licence and no PAM access the personal-data
  ''' group is hidden, and the handler hides it again after every later layout change.
  ''' </summary>
  Private Sub EditOsobaN_PoNacitaniRozlozenia() Handles Me.PoNacitaniRozlozenia
    If CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppPam = True Then
      If AplikaciaData.AktualnyUzivatel.Pristup("PristupAgendaPAM") = ePristup.iiNie Then
        SkryOsobneUdaje()
        AddHandler Me.LayoutControlOsoba.Changed, AddressOf SkryOsobneUdaje
      End If
    End If
  End Sub

  Private Sub SkryOsobneUdaje()
    ' Assigns the value only when it differs. If the assignment raises Changed, the nested call
    ' then returns without setting it again.
    If Not (Me.LayoutControlGroup10.Visibility = LayoutVisibility.Never) Then
      Me.LayoutControlGroup10.Visibility = LayoutVisibility.Never
    End If
  End Sub

  ''' <summary>
  ''' Decides which tabs are shown, then refreshes the OOPP, training and certificate data.
  ''' </summary>
  Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
    If AplikaciaData.AktualnyUzivatel.Pristup("PracovneZaradenia") = ePristup.iiNie Then
      Me.tabPracZaradenia.Visibility = False
    End If
    Dim [Global] As tNastaveniaEcoSunGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
    If ((Me.EditObjectOsoba.Organizacia Is Nothing) = False) Then
      ' And binds tighter than Or. The tab is therefore hidden when the organization is not the
      ' own organization, or when both attendance module flags are off. For example, for the own
      ' organization with only CrmModulyDochadzka on, the tab stays visible.
      If (Me.EditObjectOsoba.Organizacia.Oid <> CType(Me.EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia.Oid) Or ([Global].CrmModulyDochadzka = False) And ([Global].ProModulyDochadzka = False) Then
        Me.tabPracovnyFond.Visibility = False
      End If
    End If

    Me.AktualizujOOPP()
    AntualizujSkolenia()
    AntualizujOsvedcenia()
  End Sub

  ''' <summary>
  ''' Called from the Load handler, before the reference defaults are applied.
  ''' </summary>
  Public Sub LoadInitControls()
    If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
      Me.LayoutControlItemPriezZaSlobodna.Visibility = LayoutVisibility.Always
      Me.LayoutControlItemMenoZaSlobodna.Visibility = LayoutVisibility.Always
    End If

    If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzModulySkolenia Or CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UtzModulySkolenia Or CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ProModulySkolenia = True Then
      Me.LayoutControlItemOsobaJeSkolena.Visibility = LayoutVisibility.Always
    Else
      Me.LayoutControlItemOsobaJeSkolena.Visibility = LayoutVisibility.Never
    End If

    Dim [Global] As tNastaveniaEcoSunGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
    If ([Global].ProModulySkolenia = True) Then
      Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni.Visibility = LayoutVisibility.Always
    Else
      Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni.Visibility = LayoutVisibility.Never
    End If

    If (Me.AplikaciaData.SpolocneAppBase.Typ = eAplikaciaTyp.EIOvm Or CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppBase.Typ = eAplikaciaTyp.OASM) Then    '4-Revizny technik
      Me.LayoutControlItemReviznyTechnik.Visibility = LayoutVisibility.Always  '4-Revizny technik
    Else
      Me.LayoutControlItemReviznyTechnik.Visibility = LayoutVisibility.Never   '4-Revizny technik
    End If

    Me.BLookUpTitul.Select()

  End Sub

  ''' <summary>
  ''' Used with BeginInvoke to queue AktualizujOOPP so it runs after the current event handler.
  ''' </summary>
  Delegate Sub DelegateAktualizujOOPP()
  ''' <summary>
  ''' An empty value, DBNull or "-" leaves the establishment lookup's parent unchanged. The OOPP
  ''' refresh is queued only after the form has loaded, so value changes during the initial binding
  ''' skip it.
  ''' </summary>
  Private Sub BLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditOrganizacia.EditValueChanged
    NastavLookupyPodlaOrganizacie()  '20200122
    Me.SetFormText()

    If Not IsNothing(sender.EditValue) AndAlso sender.EditValue IsNot System.DBNull.Value AndAlso Not String.Equals(sender.EditValue.ToString(), "-") Then
      Me.BGridLookUpEditXnoPrevadzka.ParentObject = DirectCast(sender.EditValue, XPObjectObneDor)
      Me.BGridLookUpEditXnoPrevadzka.DetailMember = "Prevadzky"
    End If
    If (Me.Loaded) Then
      Me.BeginInvoke(New DelegateAktualizujOOPP(AddressOf AktualizujOOPP))
    End If
  End Sub

  Private Sub SetFormText()
    ' The title is rebuilt from the current text and then extended with " / " plus the
    ' organization name, and after that the establishment name. For example, base text T with both
    ' selected gives "T / organization / establishment".
    Me.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(Me.Text, EcoSun.Data.Konstanty.STR_Kontakt)
    If (DataSpolFun.MaHodnotu(Me.BGridLookUpEditOrganizacia.EditValue)) Then
      Dim lOrg As tOrganizacia = CType(Me.BGridLookUpEditOrganizacia.EditValue, tOrganizacia)
      Me.Text = $"{Me.Text} / {lOrg.Nazov}"
    End If
    If DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoPrevadzka.EditValue) Then
      Dim lPre As tPrevadzka = CType(Me.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
      Me.Text = $"{Me.Text} / {lPre.Nazov}"
    End If
  End Sub

  Private Sub NastavLookupyPodlaOrganizacie()
    ' Restricts the establishment lookup to the selected organization.
    Call SpolFunES.NastavFilterPodlaOrganizacie(Me.BGridLookUpEditXnoPrevadzka, Me.BGridLookUpEditOrganizacia)
  End Sub

  Private Sub LayoutControlOsoba_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControlOsoba.LayoutUpgrade
    ' Layout upgrades are handled by the base form's reset.
    MyBase.LayoutUpgradeReset(sender, e)
  End Sub

#End Region

End Class
