' A detail form for editing a third-country citizen's information card and the employment,
' employee and organization records it reaches through PracPomer. The constructor calls
' InitProperties, which attaches the card to its parent employment when needed, binds every
' control to a property path, and fills read-only display fields from the employer. After the form
' is shown, checking an exception check box looks up matching attachment rows and shows them in a
' message. Leaving the organization-of-performance lookup refreshes its ID number and seat fields,
' and rebinds its address panel when the organization changes.
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Partial Public Class EditInfoKartaObcan3Krajin
    Inherits Fw.Win._frmEditDetail


    ''' <summary>
    ''' Exposes the base EditObject as the card type, so the bindings below can build their paths
    ''' with NameOf on the card's members.
    ''' </summary>
    Public ReadOnly Property EditObjectInfo As EcoSun.Data.tPamInfoKartaObcanEU

        Get
            Return EditObject
        End Get

    End Property

    ''' <summary>
    ''' InitProperties is skipped in design mode because the bindings need a live EditObject,
    ''' ParentObject and EditUnitOfWork.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()

    End Sub

    ''' <summary>
    ''' Order matters here: PracPomer must be filled before any dotted path through it is bound, and
    ''' PredpokladanyKoniec is defaulted before its date edit is bound.
    ''' </summary>
    Private Sub InitProperties()

        ' In Insert or ManyToMany mode the employee caption comes from the card's own employment;
        ' in other modes it comes from ParentObject, which is cast to tPamPracovnyPomer.
        If Me.EditMod = Fw.Win.EditMod.Insert Or Me.EditMod = Fw.Win.EditMod.ManyToMany Then
            lZamestnanec = EditObjectInfo.PracPomer.CelyNazovPP
        Else
            lZamestnanec = CType(ParentObject, Data.tPamPracovnyPomer).CelyNazovPP
        End If

        ' Attaches the card to the parent employment when it has none, so that paths such as
        ' PracPomer.Zamestnanec and PracPomer.Zaciatok resolve.
        If EditObjectInfo.PracPomer Is Nothing Then EditObjectInfo.PracPomer = ParentObject

        ' Every opening of this form marks the card as belonging to a third-country citizen,
        ' whatever the stored value was.
        EditObjectInfo.ObcanTretejKrajiny = True

        Me.BTextEditZamestnanec.EditValue = lZamestnanec
        ' The path resolves to "PracPomer.Zamestnanec.CisloCestovnehoPasu", so the passport number
        ' is edited on the employee record, not on the card.
        Me.BindXpoTextEdit(Me.BTextEditCisloCestovnehoPasu, $"{NameOf(EditObjectInfo.PracPomer)}.{NameOf(EditObjectInfo.PracPomer.Zamestnanec)}.{NameOf(EditObjectInfo.PracPomer.Zamestnanec.CisloCestovnehoPasu)}")
        Me.BindXpoTextEdit(Me.BTextEditDoplInfoMiestVykonu, NameOf(EditObjectInfo.DoplnenieMiestaVykonu))
        Me.BindXpoTextEdit(Me.BTextEditInfoVykonVyslanie, NameOf(EditObjectInfo.DoplInfoMiestaPriVyslani))
        Me.BindXpoTextEdit(Me.BTextEditCisloKarty, NameOf(EditObjectInfo.InformacnaKartaCislo))
        Me.BindXpoTextEdit(Me.BTextEditDovodSkoncenia, NameOf(EditObjectInfo.DovodSkoncenia))

        Me.BindXpoDateEdit(Me.BDateEditZaciatok, $"{NameOf(EditObjectInfo.PracPomer)}.{NameOf(EditObjectInfo.PracPomer.Zaciatok)}")
        Me.BindXpoDateEdit(Me.BDateEditPobytSRod, NameOf(EditObjectInfo.PobytVSRod))

        ' Only for a new card: if the employment has a fixed-term end date and the card's expected
        ' end is still unset, the expected end takes that date. An existing value is never
        ' overwritten.
        If Me.EditMod = EditMod.Insert AndAlso EditObjectInfo.PracPomer.DobaUrcitaDo <> Nothing AndAlso EditObjectInfo.PredpokladanyKoniec = Nothing Then
            EditObjectInfo.PredpokladanyKoniec = EditObjectInfo.PracPomer.DobaUrcitaDo
        End If

        Me.BindXpoDateEdit(Me.BDateEditDobaUrcita, $"{NameOf(EditObjectInfo.PredpokladanyKoniec)}")
        Me.BindXpoTextEdit(Me.BTextEditProfesiaText, NameOf(EditObjectInfo.ProfesiaText))

        ' The server-mode source is filtered with "Neplatny<>?" set to True, so organizations
        ' marked invalid are not offered. The value path ends in "!", the form all these lookups
        ' use for the reference itself, and Nazov and ICO are the columns shown.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoVykonZamtel, NameOf(EditObjectInfo.OrganizaciaVykon.Nazov),
                                New Fw.Data.XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(Data.tOrganizacia), CriteriaOperator.Parse($"{NameOf(Data.tOrganizacia.Neplatny)}<>?", True), False),
                                $"{NameOf(EditObjectInfo.OrganizaciaVykon)}!", New String() {NameOf(EditObjectInfo.OrganizaciaVykon.Nazov), NameOf(EditObjectInfo.OrganizaciaVykon.ICO)})

        ' The chosen classification is written to OrganizaciaVykon.SkNace, which changes the
        ' selected organization record, not the card.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoVykonSkNace, NameOf(EditObjectInfo.OrganizaciaVykon.SkNace.OfficialTitle),
                                New Fw.Data.XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(Data.tSkNace)),
                                $"{NameOf(EditObjectInfo.OrganizaciaVykon)}.{NameOf(EditObjectInfo.OrganizaciaVykon.SkNace)}!", New String() {NameOf(EditObjectInfo.OrganizaciaVykon.SkNace.Acronym), NameOf(EditObjectInfo.OrganizaciaVykon.SkNace.OfficialTitle)})

        ' Offers every tOsoba from the edit unit of work, without a filter, showing CeleMeno.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoKontaktnaOsoba, NameOf(EditObjectInfo.KontaktnaOsoba.CeleMenoBezFunkcie),
                                New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tOsoba)),
                                $"{NameOf(EditObjectInfo.KontaktnaOsoba)}!", New String() {NameOf(Data.tOsoba.CeleMeno)})

        ' The issuing state is stored on the employee as PasVydanyStatom, shown by its Stat and
        ' StatKod.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoVydanyVstate, NameOf(EditObjectInfo.PracPomer.Zamestnanec.PasVydanyStatom.Stat),
                                New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tStat)),
                                $"{NameOf(EditObjectInfo.PracPomer)}.{NameOf(EditObjectInfo.PracPomer.Zamestnanec)}.{NameOf(EditObjectInfo.PracPomer.Zamestnanec.PasVydanyStatom)}!", New String() {NameOf(Data.tStat.Stat), NameOf(Data.tStat.StatKod)})

        ' Both residence panels choose from the employee's own addresses, which come from casting
        ' Zamestnanec to tOsoba.
        Me.panelAdresaPobytuSR.InitProperties(Me, CType(EditObjectInfo.PracPomer.Zamestnanec, Data.tOsoba).Adresy, NameOf(EditObjectInfo.AdresaPobytuSR))
        Me.panelAdresaTrvalyPobytZahranicie.InitProperties(Me, CType(EditObjectInfo.PracPomer.Zamestnanec, Data.tOsoba).Adresy, NameOf(EditObjectInfo.TrvalyPobytZahranicie))
        ' The place-of-work address is chosen from the addresses of the employment's own
        ' organization (VlastnaOrganizacia).
        Me.panelAdresaPamAdresaMiestaVykonu.InitProperties(Me, CType(EditObjectInfo.PracPomer, Data.XpoEcoSun).VlastnaOrganizacia.Adresy, NameOf(EditObjectInfo.AdresaMiestaVykonu))
        ' This panel is bound only when an organization of performance is already set; the Leave
        ' handler rebinds it after the organization changes.
        If EditObjectInfo.OrganizaciaVykon IsNot Nothing Then
            Me.PanelAdresaPamVykonAdresaMiesta.InitProperties(Me, CType(EditObjectInfo.OrganizaciaVykon, Data.tOrganizacia).Adresy, NameOf(EditObjectInfo.OrganizaciaVykonAdresa))
        End If

        ' The employer's ID number, name and billing address are assigned directly to the display
        ' fields, each only when present, rather than bound.
        If EditObjectInfo.PracPomer IsNot Nothing Then
            If Not String.IsNullOrEmpty(EditObjectInfo.PracPomer.Zamestnavatel?.ICO) Then
                BTextEditICO.EditValue = EditObjectInfo.PracPomer.Zamestnavatel.ICO
            End If
            If Not String.IsNullOrEmpty(EditObjectInfo.PracPomer.Zamestnavatel?.Nazov) Then
                BTextEditOranizaciaVlastna.EditValue = EditObjectInfo.PracPomer.Zamestnavatel.Nazov
            End If
            If EditObjectInfo.PracPomer.Zamestnavatel?.FakturacnaAdresa IsNot Nothing Then
                BTextEditSidloVlastna.EditValue = EditObjectInfo.PracPomer.Zamestnavatel.FakturacnaAdresa.CelaAdresa
            End If

            If EditObjectInfo.PracPomer.Zamestnanec.StatisNajvyssieVzdelanie IsNot Nothing Then
                ' Maps education code letters to radio positions, and the order is not
                ' alphabetical. For example, "C" selects index 3 and "D" selects index 2, while
                ' "E" and "G" both select index 4. A code not listed leaves the selection as it
                ' was.
                Select Case EditObjectInfo.PracPomer.Zamestnanec.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod
                    Case "A"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 0
                    Case "B"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 1
                    Case "C"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 3
                    Case "D"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 2
                    Case "E"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 4
                    Case "F"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 5
                    Case "G"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 4
                    Case "H"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 6
                    Case "I"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 7
                    Case "J"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 8
                    Case "K"
                        BRadioGroupNajvyssieVzdelanie.SelectedIndex = 9
                End Select
            End If
            If EditObjectInfo.PracPomer?.StatisISCO08 IsNot Nothing Then
                BMemoEditSKISCO08.EditValue = EditObjectInfo.PracPomer?.StatisISCO08.KodNazov
            End If

            ' Employment type code "009" selects the second option (index 1); any other code
            ' selects index 0.
            If EditObjectInfo.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                BRadioGroupFormaPP.SelectedIndex = 1
            Else
                BRadioGroupFormaPP.SelectedIndex = 0
            End If
        End If

        ' Several control names differ from the property they store. For example, BCheckEditPismAK
        ' writes PismA3, AH1 writes PismAF3, AG3 writes PismAF2, AF writes PismAF1, AA2 writes
        ' PismAA, AA1 writes PismZ2 and Z writes PismZ1. The property named here is what gets
        ' saved.
        Me.BindXpoCheckEdit(Me.BCheckEditPismA4, NameOf(EditObjectInfo.PismA4))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAK, NameOf(EditObjectInfo.PismA3))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAJ, NameOf(EditObjectInfo.PismAJ))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAI, NameOf(EditObjectInfo.PismAI))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAH2, NameOf(EditObjectInfo.PismAH))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAH1, NameOf(EditObjectInfo.PismAF3))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAG3, NameOf(EditObjectInfo.PismAF2))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAG2, NameOf(EditObjectInfo.PismAG2))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAG1, NameOf(EditObjectInfo.PismAG1))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAF, NameOf(EditObjectInfo.PismAF1))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAE, NameOf(EditObjectInfo.PismAE))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAD, NameOf(EditObjectInfo.PismAD))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAC, NameOf(EditObjectInfo.PismAC))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAB, NameOf(EditObjectInfo.PismAB))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAA2, NameOf(EditObjectInfo.PismAA))
        Me.BindXpoCheckEdit(Me.BCheckEditPismAA1, NameOf(EditObjectInfo.PismZ2))
        Me.BindXpoCheckEdit(Me.BCheckEditPismZ, NameOf(EditObjectInfo.PismZ1))
        Me.BindXpoCheckEdit(Me.BCheckEditPismY, NameOf(EditObjectInfo.PismY))
        Me.BindXpoCheckEdit(Me.BCheckEditPismX, NameOf(EditObjectInfo.PismX))
        Me.BindXpoCheckEdit(Me.BCheckEditPismW, NameOf(EditObjectInfo.PismW))
        Me.BindXpoCheckEdit(Me.BCheckEditPismV, NameOf(EditObjectInfo.PismV))
        Me.BindXpoCheckEdit(Me.BCheckEditPismU, NameOf(EditObjectInfo.PismU))
        Me.BindXpoCheckEdit(Me.BCheckEditPismT, NameOf(EditObjectInfo.PismT))
        Me.BindXpoCheckEdit(Me.BCheckEditPismS, NameOf(EditObjectInfo.PismS))
        Me.BindXpoCheckEdit(Me.BCheckEditPismR, NameOf(EditObjectInfo.PismR))
        Me.BindXpoCheckEdit(Me.BCheckEditPismP, NameOf(EditObjectInfo.PismP))
        Me.BindXpoCheckEdit(Me.BCheckEditPismO, NameOf(EditObjectInfo.PismO))
        Me.BindXpoCheckEdit(Me.BCheckEditPismN, NameOf(EditObjectInfo.PismN))
        Me.BindXpoCheckEdit(Me.BCheckEditPismM, NameOf(EditObjectInfo.PismM))
        Me.BindXpoCheckEdit(Me.BCheckEditPismL2, NameOf(EditObjectInfo.PismL2))
        Me.BindXpoCheckEdit(Me.BCheckEditPismL1, NameOf(EditObjectInfo.PismL1))
        Me.BindXpoCheckEdit(Me.BCheckEditPismK, NameOf(EditObjectInfo.PismK))
        Me.BindXpoCheckEdit(Me.BCheckEditPismJ, NameOf(EditObjectInfo.PismJ))
        Me.BindXpoCheckEdit(Me.BCheckEditPismI, NameOf(EditObjectInfo.PismI))
        Me.BindXpoCheckEdit(Me.BCheckEditPismH, NameOf(EditObjectInfo.PismH))
        Me.BindXpoCheckEdit(Me.BCheckEditPismG, NameOf(EditObjectInfo.PismG))
        Me.BindXpoCheckEdit(Me.BCheckEditPismF2, NameOf(EditObjectInfo.PismF2))
        Me.BindXpoCheckEdit(Me.BCheckEditPismF1, NameOf(EditObjectInfo.PismF1))
        Me.BindXpoCheckEdit(Me.BCheckEditPismE, NameOf(EditObjectInfo.PismE))
        Me.BindXpoCheckEdit(Me.BCheckEditPismD, NameOf(EditObjectInfo.PismD))
        Me.BindXpoCheckEdit(Me.BCheckEditPismC4, NameOf(EditObjectInfo.PismC4))
        Me.BindXpoCheckEdit(Me.BCheckEditPismC3, NameOf(EditObjectInfo.PismC3))
        Me.BindXpoCheckEdit(Me.BCheckEditPismC2, NameOf(EditObjectInfo.PismC2))
        Me.BindXpoCheckEdit(Me.BCheckEditPismC1, NameOf(EditObjectInfo.PismC1))
        Me.BindXpoCheckEdit(Me.BCheckEditPismB, NameOf(EditObjectInfo.PismB))
        Me.BindXpoCheckEdit(Me.BCheckEditPismA, NameOf(EditObjectInfo.PismA))

        ' Like the passport number, the residence permit number is stored on the employee record.
        Me.BindXpoTextEdit(Me.BTextEditCisloPovolenia, $"{NameOf(EditObjectInfo.PracPomer)}.{NameOf(EditObjectInfo.PracPomer.Zamestnanec)}.{NameOf(EditObjectInfo.PracPomer.Zamestnanec.CisloPovoleniaNaPobytSR)}")
        Me.BindXpoTextEdit(Me.BTextEditTypUcelPobytu, NameOf(EditObjectInfo.TypUcelPobytu))

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the lookup and only if it holds a value. It copies the selected
    ''' organization's ID number and, if one exists, its billing address into the display fields.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoVykonZamtel_Leave(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoVykonZamtel.Leave
        If Fw.Data.DataSpolFun.MaHodnotu(BSearchLookUpEditXnoVykonZamtel.EditValue) Then
            BTextEditVykonIcoZamtel.EditValue = (CType(BSearchLookUpEditXnoVykonZamtel.EditValue, Data.tOrganizacia)).ICO
            If TryCast(CType(BSearchLookUpEditXnoVykonZamtel.EditValue, Data.tOrganizacia), Data.tOrganizaciaBase).FakturacnaAdresa IsNot Nothing Then
                BTextEditVykonSidlo.EditValue = CType(BSearchLookUpEditXnoVykonZamtel.EditValue, Data.tOrganizaciaBase).FakturacnaAdresa.CelaAdresa
            End If

            ' The comparison is by Nazov against the old value that the card reports for
            ' OrganizaciaVykon. The panel is rebound only when a previous organization existed and
            ' its name differs. Two organizations with the same name therefore do not trigger a
            ' rebind.
            Dim previousOrganizaciaVykon As Data.tOrganizacia = CType(EditObjectInfo.GetOldValue(NameOf(EditObjectInfo.OrganizaciaVykon)), Data.tOrganizacia)
            If previousOrganizaciaVykon IsNot Nothing AndAlso previousOrganizaciaVykon.Nazov <> EditObjectInfo.OrganizaciaVykon.Nazov Then
                ' zmazat bindingy Adresy miesta vykonu
                Me.PanelAdresaPamVykonAdresaMiesta.DataBindings.Clear()
                ' Both the panel's own DataBindings and its internal bindings are cleared before
                ' InitProperties. This keeps the panel from staying bound to the previous
                ' organization's address list.
                Me.PanelAdresaPamVykonAdresaMiesta.ZmazBindings()
                Me.PanelAdresaPamVykonAdresaMiesta.InitProperties(Me, EditObjectInfo.OrganizaciaVykon.Adresy, NameOf(EditObjectInfo.OrganizaciaVykonAdresa))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on CheckedChanged for each exception check box bound in
    ''' InitProperties, and passes the box that changed.
    ''' </summary>
    Private Sub BCheckEditPismA_MouseEnter(sender As Object, e As EventArgs) Handles BCheckEditPismA.CheckedChanged, BCheckEditPismAA2.CheckedChanged, BCheckEditPismAA1.CheckedChanged, BCheckEditPismZ.CheckedChanged, BCheckEditPismY.CheckedChanged, BCheckEditPismX.CheckedChanged, BCheckEditPismW.CheckedChanged, BCheckEditPismV.CheckedChanged, BCheckEditPismU.CheckedChanged, BCheckEditPismT.CheckedChanged, BCheckEditPismS.CheckedChanged, BCheckEditPismR.CheckedChanged, BCheckEditPismP.CheckedChanged, BCheckEditPismO.CheckedChanged, BCheckEditPismN.CheckedChanged, BCheckEditPismM.CheckedChanged, BCheckEditPismL2.CheckedChanged, BCheckEditPismL1.CheckedChanged, BCheckEditPismK.CheckedChanged, BCheckEditPismJ.CheckedChanged, BCheckEditPismI.CheckedChanged, BCheckEditPismH.CheckedChanged, BCheckEditPismG.CheckedChanged, BCheckEditPismF2.CheckedChanged, BCheckEditPismF1.CheckedChanged, BCheckEditPismE.CheckedChanged, BCheckEditPismD.CheckedChanged, BCheckEditPismC4.CheckedChanged, BCheckEditPismC3.CheckedChanged, BCheckEditPismC2.CheckedChanged, BCheckEditPismC1.CheckedChanged, BCheckEditPismB.CheckedChanged, BCheckEditPismAK.CheckedChanged, BCheckEditPismAJ.CheckedChanged, BCheckEditPismAI.CheckedChanged, BCheckEditPismAH2.CheckedChanged, BCheckEditPismAH1.CheckedChanged, BCheckEditPismAG3.CheckedChanged, BCheckEditPismAG2.CheckedChanged, BCheckEditPismAG1.CheckedChanged, BCheckEditPismAF.CheckedChanged, BCheckEditPismAE.CheckedChanged, BCheckEditPismAD.CheckedChanged, BCheckEditPismAC.CheckedChanged, BCheckEditPismAB.CheckedChanged, BCheckEditPismA4.CheckedChanged
        Dim o As Fw.Win.bCheckEdit = CType(sender, Fw.Win.bCheckEdit)
        ZobrazPrilohy(o)
    End Sub

    ''' <summary>
    ''' Shows a message only after the form has been shown and only when the box became checked, so
    ''' unchecking does nothing. The ZobrazeneOkno check keeps checked-state changes made while
    ''' bindings load from popping up messages.
    ''' </summary>
    Private Sub ZobrazPrilohy(ByRef in_CheckEdit As Fw.Win.bCheckEdit)
        If ZobrazeneOkno AndAlso in_CheckEdit.Checked Then
            ' Rows are matched on DovodPovoleniaVynimky being equal to the check box caption text,
            ' so a caption must match the stored value exactly to find anything.
            Dim collection As Fw.Data.XPCollectionSun = New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tZozPrilohInfoKarty3Kraj), CriteriaOperator.Parse($"{NameOf(Data.tZozPrilohInfoKarty3Kraj.DovodPovoleniaVynimky)}=?", in_CheckEdit.Text))
            ' When no row matches, no message is shown.
            If collection IsNot Nothing AndAlso collection.Count > 0 Then
                ' The message starts with the caption. Each matching row then adds two lines: its
                ' UcelPobytu and its Prilohy.
                Dim textOznam As String = in_CheckEdit.Text & vbNewLine

                For Each item As Data.tZozPrilohInfoKarty3Kraj In collection
                    textOznam &= item.UcelPobytu & vbNewLine
                    textOznam &= item.Prilohy & vbNewLine
                Next

                Fw.Win.Info.Oznam(textOznam)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sets the flag that lets ZobrazPrilohy show attachment messages from this point on.
    ''' </summary>
    Private Sub EditInfoKartaObcan3Krajin_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ZobrazeneOkno = True
    End Sub

End Class
End Namespace
