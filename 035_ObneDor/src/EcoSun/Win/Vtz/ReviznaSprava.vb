' Builds a print dialog for inspection protocols of technical equipment, filtered by organization,
' optional facility, equipment type, inspection type and a single day. The constructors set up one
' unit of work, then NastavObjekty binds every lookup to data sources drawn from it. The
' constructors that take a date then preselect the filter values. Changing the organization
' narrows the facility lookup to that organization's facilities and refreshes the window title.
' The print button checks the inputs, queries matching inspections through the same unit of work,
' and TlacRevizii picks a report by equipment type and inspection name.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Vtz
Public Class ReviznaSprava
  Inherits bXtraForm
  Private zOrganizacie As tOrganizacia
  ''' <summary>
  ''' Passed to every lookup binding in NastavObjekty; nothing in this class assigns it.
  ''' </summary>
  Private EditCollection As XPCollectionSun
  ''' <summary>
  ''' One unit of work shared by all lookup sources and the print query, so the selected objects and
  ''' the queried inspections belong to the same session.
  ''' </summary>
  Private uow As UnitOfWorkEcoSun
  ''' <summary>
  ''' Kept as Object, so ParentForm is resolved late; its parent form's name is handed to each
  ''' report as both name arguments.
  ''' </summary>
  Private panel As Object
  Private DruhKolekcia As XPCollectionSun
  Private TlacKolekcia As XPCollectionSun
  Private datumPrehl As Date
  ''' <summary>
  ''' Decides in NastavObjekty whether the inspection-type list is filtered; only the constructors
  ''' that take a date assign it.
  ''' </summary>
  Private vtztyp As EnumDruhVTZ
  Private oAplikaciaWin As AplikaciaWin

  ''' <summary>
  ''' The public overloads differ only by panel type; each casts the panel to uPanelGrid and hands
  ''' it to the matching private constructor.
  ''' </summary>
  Public Sub New(lAplikaciaWin As AplikaciaWin, lPanel As uPanelGridPrehliadky)
    Me.New(lAplikaciaWin, CType(lPanel, uPanelGrid))
  End Sub

  Public Sub New(lAplikaciaWin As AplikaciaWin, lPanel As uPanelGridPrehliadkyV3)
    Me.New(lAplikaciaWin, CType(lPanel, uPanelGrid))
  End Sub

  ''' <summary>
  ''' The unit of work must exist before NastavObjekty, because every lookup source is built on it.
  ''' </summary>
  Private Sub New(lAplikaciaWin As AplikaciaWin, lPanel As uPanelGrid)
    ' Toto volanie je vyzadované Windows Form návrhárom.
    InitializeComponent()

    Me.AplikaciaWin = lAplikaciaWin
    Me.aplikaciaData = lAplikaciaWin.AplikaciaData

    ' Pridáte akýkoľvek inicializačný kód po volaní InitializeComponent().
    panel = lPanel
    uow = New UnitOfWorkEcoSun(aplikaciaData)
    oAplikaciaWin = lAplikaciaWin
    NastavObjekty()
  End Sub

  Public Sub New(lAplikaciaWin As AplikaciaWin, lPanel As uPanelGridPrehliadky, ldatum As Date, Optional lvtztyp As EnumDruhVTZ = EnumDruhVTZ.Casova_spinacia_hodiny,
                 Optional lOrganizacia As tOrganizacia = Nothing, Optional lPrevadzka As tPrevadzka = Nothing, Optional lprehliadka As tDruhPrehliadky = Nothing)
    Me.New(lAplikaciaWin, CType(lPanel, uPanelGrid), ldatum, lvtztyp, lOrganizacia, lPrevadzka, lprehliadka)
  End Sub

  Public Sub New(lAplikaciaWin As AplikaciaWin, lPanel As uPanelGridPrehliadkyV3, ldatum As Date, Optional lvtztyp As EnumDruhVTZ = EnumDruhVTZ.Casova_spinacia_hodiny,
                 Optional lOrganizacia As tOrganizacia = Nothing, Optional lPrevadzka As tPrevadzka = Nothing, Optional lprehliadka As tDruhPrehliadky = Nothing)
    Me.New(lAplikaciaWin, CType(lPanel, uPanelGrid), ldatum, lvtztyp, lOrganizacia, lPrevadzka, lprehliadka)
  End Sub

  ''' <summary>
  ''' vtztyp is set before NastavObjekty so the inspection-type list is filtered by it. The preset
  ''' values are assigned only after binding, so setting the organization fires EditValueChanged,
  ''' which filters the facility list before the facility value is set.
  ''' </summary>
  Private Sub New(lAplikaciaWin As AplikaciaWin, lPanel As uPanelGrid, ldatum As Date, lvtztyp As EnumDruhVTZ, lOrganizacia As tOrganizacia, lPrevadzka As tPrevadzka, lprehliadka As tDruhPrehliadky)
    ' Toto volanie je vyzadované Windows Form návrhárom.
    InitializeComponent()

    Me.AplikaciaWin = lAplikaciaWin
    Me.aplikaciaData = lAplikaciaWin.AplikaciaData

    ' Pridáte akýkoľvek inicializačný kód po volaní InitializeComponent().
    panel = lPanel
    uow = New UnitOfWorkEcoSun(aplikaciaData)
    oAplikaciaWin = lAplikaciaWin
    Me.vtztyp = lvtztyp
    NastavObjekty()

    BGridLookUpEditXnoOrganizacia.EditValue = lOrganizacia
    BGridLookUpEditXnoPrevadzka.EditValue = lPrevadzka
    BLookUpEditDruhZariadenia.EditValue = lvtztyp
    BLookUpEditXnoDruhPrehliadky.EditValue = lprehliadka
    BDateEditDatum.EditValue = ldatum
  End Sub

  ''' <summary>
  ''' Organization and facility use server-mode sources with extra grid columns; the equipment-type
  ''' list is the raw enum values.
  ''' </summary>
  Private Sub NastavObjekty()
    SpolFun.BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(uow, GetType(tOrganizacia)),
                            Nothing, {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName, CType(tOrganizacia.Fields.PostovaAdresa, DevExpress.Data.Filtering.OperandProperty).PropertyName}, Me.EditCollection, 0, "")
    SpolFun.BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(uow, GetType(tPrevadzka)),
                              Nothing, {tPrevadzka.Fields.Nazov.PropertyName, CType(tPrevadzka.Fields.PostovaAdresa, DevExpress.Data.Filtering.OperandProperty).PropertyName}, Me.EditCollection, 0, "")
    ' Starts the organization picker empty, so no facility filter applies until the user chooses
    ' one.
    BGridLookUpEditXnoOrganizacia.EditValue = Nothing

    BLookUpEditDruhZariadenia.Properties.DataSource = [Enum].GetValues(GetType(EnumDruhVTZ))
    ' With Undefined every inspection type is offered; otherwise only those whose DruhVtz equals
    ' the chosen equipment type, e.g. Hydrant lists only hydrant inspections.
    If vtztyp = EnumDruhVTZ.Undefined Then
      SpolFun.BindXpoLookup(BLookUpEditXnoDruhPrehliadkyCis, tDruhPrehliadky.Fields.Nazov.PropertyName, New XPCollectionSun(uow, GetType(tDruhPrehliadky)),
                            Nothing, {tDruhPrehliadky.Fields.Nazov.PropertyName}, Me.EditCollection, 0)
    Else
      SpolFun.BindXpoLookup(BLookUpEditXnoDruhPrehliadkyCis, tDruhPrehliadky.Fields.Nazov.PropertyName, New XPCollectionSun(uow, GetType(tDruhPrehliadky), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", vtztyp)),
                            Nothing, {tDruhPrehliadky.Fields.Nazov.PropertyName}, Me.EditCollection, 0)
    End If
  End Sub


  Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Checks organization, equipment type, date and inspection type in that order and shows a
  ''' warning for the first one missing; the facility alone is optional.
  ''' </summary>
  Private Sub BSimpleButtonTlac_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlac.Click
    If BGridLookUpEditXnoOrganizacia.EditValue IsNot Nothing Then
      If BLookUpEditDruhZariadenia.EditValue IsNot Nothing Then
        If BDateEditDatum.EditValue <> Date.MinValue Then
          If BLookUpEditXnoDruhPrehliadkyCis.EditValue IsNot Nothing Then
            ' The chosen day runs from midnight to 23:59:59, so inspections recorded at any time
            ' that day fall inside the Datum range.
            Dim datumZaciatku As Date = CDate(BDateEditDatum.EditValue).Date
            Dim datumKonca As Date = datumZaciatku.AddSeconds(86399)

            ' The two queries are identical except that a chosen facility adds a condition on
            ' Zariadenie.Prevadzka.Oid.
            If MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
              TlacKolekcia = New XPCollectionSun(uow, GetType(tPrehliadka), DevExpress.Data.Filtering.CriteriaOperator.Parse("Zariadenie.Organizacia.Oid=? AND Zariadenie.DruhVtz=? AND DruhPrehliadky.Oid=? AND Datum>=? AND Datum <=? AND Zariadenie.Prevadzka.Oid=?",
                                                 CType(BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia).Oid, BLookUpEditDruhZariadenia.EditValue, CType(BLookUpEditXnoDruhPrehliadkyCis.EditValue, tDruhPrehliadky).Oid, datumZaciatku, datumKonca, CType(BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka).Oid))
            Else
              TlacKolekcia = New XPCollectionSun(uow, GetType(tPrehliadka), DevExpress.Data.Filtering.CriteriaOperator.Parse("Zariadenie.Organizacia.Oid=? AND Zariadenie.DruhVtz=? AND DruhPrehliadky.Oid=? AND Datum>=? AND Datum <=?",
                                                 CType(BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia).Oid, BLookUpEditDruhZariadenia.EditValue, CType(BLookUpEditXnoDruhPrehliadkyCis.EditValue, tDruhPrehliadky).Oid, datumZaciatku, datumKonca))
            End If

            ' Reading Count loads the collection; an empty result warns instead of opening an
            ' empty report.
            If TlacKolekcia.Count = 0 Then
              Info.Vystraha("Zadanej podmienke nevyhovuje žiaden záznam!")
            Else
              TlacRevizii(CType(BLookUpEditDruhZariadenia.EditValue, EnumDruhVTZ), CType(BLookUpEditXnoDruhPrehliadkyCis.EditValue, tDruhPrehliadky), TlacKolekcia, AplikaciaWin)
            End If
          Else
            Info.Vystraha("Pozor, nie je zadaný druh prehliadky!")
          End If
        Else
          Info.Vystraha("Pozor, nie je zadaný dátum vykonania prehliadky!")
        End If
      Else
        Info.Vystraha("Pozor, nezadaný druh zariadenia!")
      End If
    Else
      Info.Vystraha("Pozor, nie je zadaná organizácia!")
    End If
  End Sub

  ''' <summary>
  ''' Dispatches on equipment type, then on the inspection type's Nazov text, so the report is
  ''' chosen only when the stored name matches one of these literals exactly. Renaming an inspection
  ''' type in the data sends it to the unsupported-type warning. Types without a report only show a
  ''' notice.
  ''' </summary>
  Private Sub TlacRevizii(druhZariadenia As EnumDruhVTZ, druhPrehliadky As tDruhPrehliadky, TlacKolekcia As XPCollectionSun, aplikaciaWin As AplikaciaWin)
    Select Case druhZariadenia
      Case EnumDruhVTZ.Casova_spinacia_hodiny
        Info.Oznam("Rozpracované !")

      Case EnumDruhVTZ.Hydrant
        Select Case druhPrehliadky.Nazov
          Case "Pravidelná prehliadka"
            ' Every report gets the same queried collection; only the report name differs by case.
            Dim ReportPrehl = New ReportPrehladBaseEcoSun(AplikaciaWin.MainForm, Nothing, GetType(tPrehliadka), TlacKolekcia, "rptProtokolUzaveru", panel.ParentForm.Name.ToString, panel.ParentForm.Name.ToString, Nothing, False)
            ReportPrehl.ShowPreviewReport(Nothing, Nothing, False)
          Case Else
            Info.Vystraha("Nepodporovaný druh prehliadky!", druhPrehliadky.ToString)
        End Select

      Case EnumDruhVTZ.Kotly
        Info.Oznam("Rozpracované !")

      Case EnumDruhVTZ.Tlakove_nadoby_na_plyn
        Select Case druhPrehliadky.Nazov
          Case "Tlaková skúška"
            Dim ReportPrehl = New ReportPrehladBaseEcoSun(AplikaciaWin.MainForm, Nothing, GetType(tPrehliadka), TlacKolekcia, "rptTlakSkuskaHydrant", panel.ParentForm.Name.ToString, panel.ParentForm.Name.ToString, Nothing, False)
            ReportPrehl.ShowPreviewReport(Nothing, Nothing, False)
          Case "Pravidelná prehliadka"
            Dim ReportPrehl = New ReportPrehladBaseEcoSun(AplikaciaWin.MainForm, Nothing, GetType(tPrehliadka), TlacKolekcia, "rptPrehliadkaHydrantu", panel.ParentForm.Name.ToString, panel.ParentForm.Name.ToString, Nothing, False)
            ReportPrehl.ShowPreviewReport(Nothing, Nothing, False)
          Case Else
            Info.Vystraha("Nepodporovaný druh prehliadky!", druhPrehliadky.ToString)
        End Select

      Case EnumDruhVTZ.Regaly
        Info.Oznam("Rozpracované !")

      Case EnumDruhVTZ.Tlakove_nadoby_stabilne
        Select Case druhPrehliadky.Nazov
          Case "Tlaková skúška"
            Dim ReportPrehl = New ReportPrehladBaseEcoSun(AplikaciaWin.MainForm, Nothing, GetType(tPrehliadka), TlacKolekcia, "rptTlakSkuskaPHP", panel.ParentForm.Name.ToString, panel.ParentForm.Name.ToString, Nothing, False)
            ReportPrehl.ShowPreviewReport(Nothing, Nothing, False)
          Case "Pravidelná prehliadka"
            Dim ReportPrehl = New ReportPrehladBaseEcoSun(AplikaciaWin.MainForm, Nothing, GetType(tPrehliadka), TlacKolekcia, "rptPrehliadkaPHP", panel.ParentForm.Name.ToString, panel.ParentForm.Name.ToString, Nothing, False)
            ReportPrehl.ShowPreviewReport(Nothing, Nothing, False)
          Case Else
            Info.Vystraha("Nepodporovaný druh prehliadky!", druhPrehliadky.ToString)
        End Select

      Case EnumDruhVTZ.Plynove_zariadenia
        Info.Oznam("Rozpracované !")

      Case EnumDruhVTZ.Vytahy
        Info.Oznam("Rozpracované !")

      Case EnumDruhVTZ.Zdvihadla
        Info.Oznam("Rozpracované !")
    End Select
  End Sub

  ''' <summary>
  ''' Runs both on user edits and when a constructor presets the organization.
  ''' </summary>
  Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
    NastavLookupyPodlaOrganizacie()
    SetFormText()
  End Sub

  ''' <summary>
  ''' Clears the facility filter when no organization is chosen, so all facilities are listed again.
  ''' </summary>
  Private Sub NastavLookupyPodlaOrganizacie()
    If MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
      NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, True)
    Else
      NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, False)
    End If
  End Sub

  ''' <summary>
  ''' Overload for lookups backed by an XPCollectionSun; its data source must be that type or the
  ''' cast fails. Oid is read late-bound from the selected organization, which is set whenever
  ''' Nastav is True.
  ''' </summary>
  Private Sub NastavFilterPodlaOrganizacie(ByVal LookUp As bLookUpEditXpc, ByVal Nastav As Boolean)
    If Nastav Then
      CType(CType(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).DataSource, XPCollectionSun).Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid=?", BGridLookUpEditXnoOrganizacia.EditValue.Oid)
    Else
      CType(CType(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).DataSource, XPCollectionSun).Criteria = Nothing
    End If
  End Sub

  ''' <summary>
  ''' Overload for grid lookups with a server-mode source, used for the facility picker; it sets
  ''' FixedFilterCriteria, which restricts the rows regardless of the user's own filtering.
  ''' </summary>
  Private Sub NastavFilterPodlaOrganizacie(ByVal LookUp As bGridLookUpEditXno, ByVal Nastav As Boolean)
    If Nastav Then
      CType(CType(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid=?", BGridLookUpEditXnoOrganizacia.EditValue.Oid)
    Else
      CType(CType(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = Nothing
    End If
  End Sub

  ''' <summary>
  ''' Rebuilt from scratch on each call, so the title grows only with the current selections, e.g.
  ''' "Zariadenie / organization name / facility name".
  ''' </summary>
  Private Sub SetFormText()
    Me.Text = "Zariadenie"
    If MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
      Dim organizacia As tOrganizacia = BGridLookUpEditXnoOrganizacia.EditValue
      Me.Text = String.Format("{0} / {1}", Me.Text, organizacia.Nazov)
    End If
    If MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
      Dim prevadzka As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
      Me.Text = String.Format("{0} / {1}", Me.Text, prevadzka.Nazov)
    End If
  End Sub

End Class
End Namespace
