' Edits a tPamInfoKartaObcanEU record for an employment relationship (tPamPracovnyPomer) in a
' detail form built on _frmEditDetail. The constructor calls InitProperties, which fills
' display-only fields and binds editors to the record. Some bindings reach through PracPomer to
' the employment and the employee, so those edits change those objects. It also sets up the
' address panels. When focus leaves the performing-organization lookup, a handler copies that
' organization's ICO and seat address into the form and rebinds its address panel if the
' organization changed.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.XpoUtils
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.MessageBoxSun
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class EditInfoKartaObcanEU
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of the base form's EditObject. The cast throws at runtime if the form was opened
    ''' for a different object type.
    ''' </summary>
    Public ReadOnly Property EditObjectInfo As tPamInfoKartaObcanEU
        Get
            Return CType(EditObject, tPamInfoKartaObcanEU)
        End Get
    End Property

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return
        InitProperties()
    End Sub

    ''' <summary>
    ''' Employee display name, set once in InitProperties and copied into BTextEditZamestnanec.
    ''' </summary>
    Dim lZamestnanec As String

    Private Sub InitProperties()
        ' In new or copy mode the name comes from the record's own PracPomer. Otherwise it comes
        ' from the parent employment relationship.
        If Me.EditMod = EditMod.Nova Or Me.EditMod = EditMod.Kopia Then
            lZamestnanec = EditObjectInfo.PracPomer.CelyNazovPP
        Else
            lZamestnanec = CType(ParentObject, tPamPracovnyPomer).CelyNazovPP
        End If

        ' A record without an employment relationship gets the parent one attached, so the
        ' "PracPomer..." binding paths below can resolve.
        If EditObjectInfo.PracPomer Is Nothing Then
            EditObjectInfo.PracPomer = CType(Me.ParentObject, tPamPracovnyPomer)
        End If


        BTextEditZamestnanec.EditValue = lZamestnanec

        ' Forced to False every time the form opens, in every edit mode, before any binding.
        EditObjectInfo.ObcanTretejKrajiny = False

        ' These dotted paths bind through PracPomer to the employee's document numbers, so edits
        ' here are written to the employee object rather than to this record.
        Me.BindXpoTextEdit(Me.BTextEditCisloIdentifikacnejKarty, String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "CisloIdentifikacnejKarty"))
        Me.BindXpoTextEdit(Me.BTextEditCisloPobytPreukazEU, String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "CisloPobytovehoPreukazu"))
        Me.BindXpoTextEdit(Me.BTextEditCisloCestovnehoPasu, String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "CisloCestovnehoPasu"))

        Me.BindXpoTextEdit(Me.BTextEditDoplInfoMiestVykonu, "DoplnenieMiestaVykonu")
        Me.BindXpoTextEdit(Me.BTextEditInfoVykonVyslanie, "DoplInfoMiestaPriVyslani")

        Me.BindXpoTextEdit(Me.BTextEditCisloKarty, "InformacnaKartaCislo")
        Me.BindXpoTextEdit(Me.BTextEditDovodSkoncenia, "DovodSkoncenia")
        Me.BindXpoDateEdit(Me.BDateEditZaciatok, String.Format("{0}.{1}", "PracPomer", "Zaciatok"))

        ' When editing, an empty expected end takes the fixed-term end date of the employment.
        ' Comparing a Date with Nothing compares it with the default Date. This must run before
        ' the binding below so the editor shows the filled-in value.
        If EditMod = EditMod.Uprava Then
            If EditObjectInfo.PracPomer.DobaUrcitaDo <> Nothing Then
                If EditObjectInfo.PredpokladanyKoniec = Nothing Then
                    EditObjectInfo.PredpokladanyKoniec = EditObjectInfo.PracPomer.DobaUrcitaDo
                End If
            End If
        End If


        Me.BindXpoDateEdit(Me.BDateEditDobaUrcita, String.Format("{0}", "PredpokladanyKoniec"))
        Me.BindXpoTextEdit(Me.BTextEditProfesiaText, "ProfesiaText")
        ' The lookup lists only organizations whose Neplatny is not True, with Nazov and ICO as
        ' columns.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoVykonZamtel, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<>?", "Neplatny"), True), False), "OrganizaciaVykon!", {"Nazov", "ICO"}, 0)

        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoVykonSkNace, "OfficialTitle", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tSkNace)), String.Format("{0}.{1}!", "OrganizaciaVykon", "SkNace"), {"Acronym", "OfficialTitle"}, 0)

        ' The editor shows CeleMenoBezFunkcie, while the popup column shows CeleMeno.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoKontaktnaOsoba, "CeleMenoBezFunkcie", New XPCollectionSun(EditUnitOfWork, GetType(tOsoba)), "KontaktnaOsoba!", {"CeleMeno"}, 0)


        ' Each panel gets an address collection plus a property name. The employee's addresses
        ' serve the residence panels, and the own organization's addresses serve the place of
        ' work.
        panelAdresaPobytuSR.InitProperties(Me, CType(EditObjectInfo.PracPomer.Zamestnanec, tOsoba).Adresy, "AdresaPobytuSR")
        panelAdresaTrvalyPobytZahranicie.InitProperties(Me, CType(EditObjectInfo.PracPomer.Zamestnanec, tOsoba).Adresy, "TrvalyPobytZahranicie")

        panelAdresaPamAdresaMiestaVykonu.InitProperties(Me, EditObjectInfo.PracPomer.VlastnaOrganizacia.Adresy, "AdresaMiestaVykonu")

        ' This panel is set up here only if a performing organization already exists. The Leave
        ' handler below rebinds it when the chosen organization changes.
        If Not EditObjectInfo.OrganizaciaVykon Is Nothing Then
            PanelAdresaPamVykonAdresaMiesta.InitProperties(Me, EditObjectInfo.OrganizaciaVykon.Adresy, "OrganizaciaVykonAdresa")
        End If

        If Not EditObjectInfo.PracPomer Is Nothing Then
            ' Employer data is copied as plain values, not bound. The ?. operators skip each field
            ' when there is no employer.
            If Not String.IsNullOrEmpty(EditObjectInfo.PracPomer.Zamestnavatel?.ICO) Then BTextEditICO.EditValue = EditObjectInfo.PracPomer.Zamestnavatel.ICO
            If Not String.IsNullOrEmpty(EditObjectInfo.PracPomer.Zamestnavatel?.Nazov) Then BTextEditOranizaciaVlastna.EditValue = EditObjectInfo.PracPomer.Zamestnavatel.Nazov
            If Not EditObjectInfo.PracPomer.Zamestnavatel?.FakturacnaAdresa Is Nothing Then BTextEditSidloVlastna.EditValue = EditObjectInfo.PracPomer.Zamestnavatel.FakturacnaAdresa.CelaAdresa

            If Not EditObjectInfo.PracPomer.Zamestnanec.StatisNajvyssieVzdelanie Is Nothing Then

                ' The order of radio positions is not alphabetical (C selects 3, D selects 2), and
                ' E and G both select 4. Any code outside A–K leaves the current selection
                ' unchanged.
                Select Case EditObjectInfo.PracPomer.Zamestnanec.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod
                    Case "A"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 0
                    Case "B"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 1
                    Case "C"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 3
                    Case "D"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 2
                    Case "E"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 4
                    Case "F"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 5
                    Case "G"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 4
                    Case "H"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 6
                    Case "I"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 7
                    Case "J"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 8
                    Case "K"
                        Me.BRadioGroupNajvyssieVzdelanie.SelectedIndex = 9
                End Select

            End If

            If Not EditObjectInfo.PracPomer?.StatisISCO08 Is Nothing Then
                BMemoEditSKISCO08.EditValue = EditObjectInfo.PracPomer?.StatisISCO08.KodNazov
            End If

            ' Every other employment type selects the first option.
            If EditObjectInfo.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then ' Forma dohoda
                Me.BRadioGroupFormaPP.SelectedIndex = 1
            Else
                Me.BRadioGroupFormaPP.SelectedIndex = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fills the ICO and seat fields from the organization chosen in the lookup. It then compares
    ''' that organization with the stored old value to decide whether the address panel needs
    ''' rebinding.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoVykonZamtel_Leave(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoVykonZamtel.Leave
        If Not Me.BSearchLookUpEditXnoVykonZamtel.EditValue Is Nothing Then

            BTextEditVykonIcoZamtel.EditValue = CType(BSearchLookUpEditXnoVykonZamtel.EditValue, tOrganizacia).ICO

            If Not CType(BSearchLookUpEditXnoVykonZamtel.EditValue, tOrganizacia).FakturacnaAdresa Is Nothing Then
                BTextEditVykonSidlo.EditValue = CType(BSearchLookUpEditXnoVykonZamtel.EditValue, tOrganizacia).FakturacnaAdresa.CelaAdresa
            End If

            ' GetOldValue is asked for the earlier OrganizaciaVykon, with Nothing as the default.
            Dim staraorganizacia = CType(Me.EditObjectInfo.GetOldValue("OrganizaciaVykon", Nothing), tOrganizacia)

            ' The comparison uses Nazov, so two different organizations with the same name do not
            ' trigger a rebind.
            If staraorganizacia.Nazov <> EditObjectInfo.OrganizaciaVykon.Nazov Then
                ' Both the form bindings and the panel's own bindings are cleared before
                ' re-initializing. Otherwise the panel would keep bindings to the previous
                ' organization's addresses.
                PanelAdresaPamVykonAdresaMiesta.DataBindings.Clear()
                PanelAdresaPamVykonAdresaMiesta.ZmazBindings()
                PanelAdresaPamVykonAdresaMiesta.InitProperties(Me, EditObjectInfo.OrganizaciaVykon.Adresy, "OrganizaciaVykonAdresa")
            End If

        End If

    End Sub

End Class
End Namespace
