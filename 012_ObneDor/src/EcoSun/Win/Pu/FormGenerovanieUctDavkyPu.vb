' Collects parameters for a GenerovanieDavkyPu object (gdo) and runs its accounting batch
' generation, either as a check only or with writing. Both constructors call Initializecomponent
' and then Inicializacia, which opens a unit of work, creates gdo, fills the lookup list for
' tPokladna or tBanka records according to typDavky, and binds the editors to gdo's properties.
' The Load handler sets default dates, fixes the checkbox for the active mode and then sets
' loadovane, so that later range changes can switch layout items. Both action buttons end in
' GenerujDavku, whose result is shown in a GridDavka dialog.
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu

Public Class FormGenerovanieUctDavkyPu
    Inherits ObneDor.Fw.Win.bXtraFormParam

    Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Initializecomponent()
        Inicializacia()
    End Sub
    ''' <summary>
    ''' typDavky must be set before Inicializacia, because that method branches on it. The first
    ''' constructor leaves it at 0, so that form takes the tBanka path; only the value 1 selects
    ''' tPokladna.
    ''' </summary>
    Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lTypUctDavky As Decimal)
        MyBase.New(lAplikaciaWin)
        Initializecomponent()
        typDavky = lTypUctDavky
        Inicializacia()
    End Sub

    Dim Uow As EcoSun.Data.UnitOfWorkEcoSun
    Public gdo As EcoSun.Data.GenerovanieDavkyPu

    ''' <summary>
    ''' Both dictionaries are keyed by the record Oid, and only the one for the current typDavky is
    ''' ever filled.
    ''' </summary>
    Public ZoznamPokladni As Generic.Dictionary(Of Guid, PokladnaItem) = New Generic.Dictionary(Of Guid, PokladnaItem)
    Public ZoznamBank As Generic.Dictionary(Of Guid, BankaItem) = New Generic.Dictionary(Of Guid, BankaItem)

    Private Sub Inicializacia()
        ' Inside the designer, no unit of work is created and no database query runs.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Uow = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
        gdo = New EcoSun.Data.GenerovanieDavkyPu(Uow.AplikaciaData)

        'Obdobia
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Fw.Win.SpolFun.NastavObdobia(dtObdo, bLookUpEditObdobie, 0, False)
        Else
            Fw.Win.SpolFun.NastavObdobia(dtObdo, bLookUpEditObdobie, Uow.AplikaciaData.ROT.Obdobie, False, Uow.AplikaciaData.ROT.AppRok)
        End If

        'Naplním datasource predkontacii a naviažem checkedited
        If typDavky = 1 Then

            ' The list is filled before it is assigned as DataSource, so the lookup opens with
            ' every entry present.
            NaplnZoznamPokladni()
            Me.BLookUpEditPokladne.properties.DataSource = ZoznamPokladni

            Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditPokladna, "Pokladna", gdo)

        Else

            NaplnZoznamBank()
            Me.BLookUpEditBanky.properties.DataSource = ZoznamBank

            Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditBanka, "Banka", gdo)

        End If

        ' Nastavenie Combo Rozsah generovania
        Fw.Win.SpolFun.BindRadioGroupWithEnum(BRadioGroupRozsah, GetType(EcoSun.Data.eRozsahGener), "RozsahGenerovania", gdo)

        ' Nastavenie dátumov a obdobia
        Fw.Win.SpolFun.BindXpoTextEdit(BDateEditDo, "DatumDo", gdo, Nothing, True)
        Fw.Win.SpolFun.BindXpoTextEdit(BDateEditOd, "DatumOd", gdo, Nothing, True)
        ' OnPropertyChanged writes gdo.Obdobie as soon as the selection changes, not only when
        ' focus leaves the editor.
        bLookUpEditObdobie.DataBindings.Add("EditValue", gdo, "Obdobie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged)

        InitValidationRules()

    End Sub

    Dim compareValidationIsNotBlank As Fw.Win.ValidationNieJePrazdny
    Dim customValidationRuleDatumOdDo As Fw.Win.ValidationRuleDatumOdDo

    ''' <summary>
    ''' A single ValidationRuleDatumOdDo instance guards both date editors. Because hidden controls
    ''' are not validated, only the editors left visible by ZmenRozsahPredkontacie are checked:
    ''' either the period or the two dates.
    ''' </summary>
    Private Sub InitValidationRules()
        ' set the event validation rule 
        Me.dxValidationProvider1.ValidateHiddenControls = False

        customValidationRuleDatumOdDo = New Fw.Win.ValidationRuleDatumOdDo("1", BDateEditOd, BDateEditDo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        compareValidationIsNotBlank = New Fw.Win.ValidationNieJePrazdny()

        Me.dxValidationProvider1.SetValidationRule(Me.BDateEditOd, customValidationRuleDatumOdDo)
        Me.dxValidationProvider1.SetValidationRule(Me.BDateEditDo, customValidationRuleDatumOdDo)
        Me.dxValidationProvider1.SetValidationRule(Me.bLookUpEditObdobie, compareValidationIsNotBlank)

    End Sub

#Region "Zmena rozsahu"
    ''' <summary>
    ''' Range value 0 shows only the period lookup, 2 shows both date editors, and any other value
    ''' leaves all three hidden. Until Load sets loadovane, calls are ignored, since binding the
    ''' radio group may raise EditValueChanged before the layout is ready.
    ''' </summary>
    Private Sub ZmenRozsahPredkontacie(ByVal akaHodnota As EcoSun.Data.eRozsahGener)
        ' Pôda sa po načítaní objektu do layoutu
        If loadovane Then

            LayoutControlItemObdobie.ContentVisible = False
            LayoutControlItemDateOd.ContentVisible = False
            LayoutControlItemDateDo.ContentVisible = False

            Select Case akaHodnota
                Case 0
                    LayoutControlItemObdobie.ContentVisible = True
                Case 2
                    LayoutControlItemDateOd.ContentVisible = True
                    LayoutControlItemDateDo.ContentVisible = True
            End Select
        End If
    End Sub
#End Region

    Dim typDavky As Decimal = 0

#Region "Form handlery"


    Private Sub BRadioGroup1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BRadioGroupRozsah.EditValueChanged
        ZmenRozsahPredkontacie(BRadioGroupRozsah.EditValue)
    End Sub

    Private Sub GenerAutoPredkontacii_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        ' For a calendar year, the range spans the whole month Obdobie. For example, Obdobie 2 in
        ' a leap year gives DaysInMonth 29, so the range runs from day 1 to day 29. Otherwise,
        ' AppRok supplies the start and end of the period.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            Me.BDateEditOd.EditValue = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
            Me.BDateEditDo.EditValue = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, DateTime.DaysInMonth(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie))
        Else
            Me.BDateEditOd.EditValue = AplikaciaData.ROT.AppRok.ZaciatokObdobia(AplikaciaData.ROT.Obdobie)
            Me.BDateEditDo.EditValue = AplikaciaData.ROT.AppRok.KoniecObdobia(AplikaciaData.ROT.Obdobie)
        End If

        '' Nastavanie na  LookUpe
        If typDavky = 1 Then
            Me.BCheckEditPokladna.Checked = True
            Me.BCheckEditPokladna.Enabled = False
            Me.BCheckEditBanka.Checked = False
            Me.LayoutControlItem5.Visibility = 1
            Me.LayoutControlItemObdobie4.Visibility = 1
        Else
            Me.BCheckEditBanka.Checked = True
            Me.BCheckEditBanka.Enabled = False
            Me.BCheckEditPokladna.Checked = False
            Me.LayoutControlItem7.Visibility = 1
            Me.LayoutControlItemObdobie3.Visibility = 1
        End If
        ' Pôda sa po načítaní objektu do layoutu
        loadovane = True
        ' Applies the initial range now that loadovane allows the layout items to change.
        ZmenRozsahPredkontacie(BRadioGroupRozsah.EditValue)

    End Sub
    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub
    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPredkont.Click
        GenerujDavku(True)
    End Sub
    Private Sub BSimpleButtonKontrola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonKontrola.Click
        GenerujDavku(False)
    End Sub
    ''' <summary>
    ''' zapis is True for the Predkont button, which writes the batch, and False for Kontrola, which
    ''' only checks. EndCurrentEdit pushes any pending editor value into gdo before validation runs.
    ''' </summary>
    Private Sub GenerujDavku(ByVal zapis As Boolean)
        Me.BindingContext.Item(gdo).EndCurrentEdit()

        Dim err As Boolean = False

        If dxValidationProvider1.ValidateEx Then

            ' The progress handler is attached only for the duration of the generation call.
            AddHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            gdo.Zapis = zapis
            gdo.GenerovanieUctovnejDavky()
            RemoveHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            If zapis Then
                ' err becomes True only when the commit fails; it is later passed to the grid as
                ' FunkcieNaUPanelGrideVisibility.
                If gdo.Commit = False Then
                    Fw.Win.SpolFun.ZobrazitZoznamPorusenychPravidiel(gdo.PorusenePravidla, "Dávka obsahuje záznamy s porušenými pravidlami")
                    err = True
                End If
            End If
        Else
        End If


        ' When writing has returned accounting documents from the journal into the batch, their
        ' items are completed first, and the user is then warned with the list in
        ' VrateneDoDavkyText.
        If zapis And (Not gdo.VrateneDoDavkyText.IsEmpty) Then
            gdo.DoplnPolozkyDokladov()

            Fw.Win.Info.Vystraha("Pri generovaní dávky boli zlúčené podľa druhu dokladu a čísla",
                              "účtovné doklady so zaúčtovanými dokladmi.",
                              "Do dávky boli z denníka vrátené nasledovné účtovné doklady:",
                              gdo.VrateneDoDavkyText)
        End If

        Dim rezimOtvorenia As eRezimDennika
        ' The journal mode follows zapis: Generovanie_Ulozenie when writing, Generovanie_Kontrola
        ' when checking.
        If zapis Then rezimOtvorenia = eRezimDennika.Generovanie_Ulozenie Else rezimOtvorenia = eRezimDennika.Generovanie_Kontrola
        Dim frm As New GridDavka(AplikaciaWin, gdo.Davka, rezimOtvorenia, gdo.CisloDavky)

        frm.FunkcieNaUPanelGrideVisibility = err

        Call frm.ShowDialog()

        ' The unit of work is released only after the modal grid closes, so gdo.Davka remains
        ' usable while the grid is displayed.
        gdo.ReleaseUow()
    End Sub
#End Region


#Region "Naplnenie zoznamov predkontacii"
    ''' <summary>
    ''' The first entry, keyed by Guid.Empty, is the "all" choice; the records follow in order of
    ''' Cislo. Because Dictionary.Add throws on a duplicate key, this method can run only once per
    ''' form. Members of xpo are resolved late-bound.
    ''' </summary>
    Public Sub NaplnZoznamPokladni()
        Dim Pokladna As PokladnaItem

        Dim xpvPokladne = From Pokladne In (New DevExpress.Xpo.XPQuery(Of EcoSun.Data.tPokladna)(Uow)).OrderBy(Function(Pokladne) Pokladne.Cislo)
                          Select Pokladne.Oid, Pokladne.Cislo, Pokladne.Nazov, Pokladne.Mena.KodMeny

        Pokladna = New PokladnaItem
        Pokladna.Cislo = "(Všetky pokladne)"
        Pokladna.Kluc = Guid.Empty
        ZoznamPokladni.Add(Pokladna.Kluc, Pokladna)

        For Each xpo As Object In xpvPokladne

            Pokladna = New PokladnaItem
            Pokladna.Cislo = xpo.Cislo
            Pokladna.Nazov = xpo.Nazov
            Pokladna.KodMeny = xpo.KodMeny
            Pokladna.Kluc = xpo.Oid

            ZoznamPokladni.Add(Pokladna.Kluc, Pokladna)

        Next

    End Sub

    ''' <summary>
    ''' Mirrors NaplnZoznamPokladni for tBanka records, again with a Guid.Empty "all" entry placed
    ''' first.
    ''' </summary>
    Public Sub NaplnZoznamBank()
        Dim Banka As BankaItem

        Dim xpvBanky = From Pokladne In (New DevExpress.Xpo.XPQuery(Of EcoSun.Data.tBanka)(Uow)).OrderBy(Function(Pokladne) Pokladne.Cislo)
                          Select Pokladne.Oid, Pokladne.Cislo, Pokladne.Nazov, Pokladne.Mena.KodMeny

        Banka = New BankaItem
        Banka.Cislo = "(Všetky banky)"
        Banka.Kluc = Guid.Empty
        ZoznamBank.Add(Banka.Kluc, Banka)

        For Each xpo As Object In xpvBanky

            Banka = New BankaItem
            Banka.Cislo = xpo.Cislo
            Banka.Nazov = xpo.Nazov
            Banka.KodMeny = xpo.KodMeny
            Banka.Kluc = xpo.Oid

            ZoznamBank.Add(Banka.Kluc, Banka)

        Next

    End Sub
#End Region


    Private Sub BLookUpEditPokladne_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditPokladne.EditValueChanged
        ' Forwards the lookup's current EditValue to gdo, which uses it as the selected record for
        ' generation.
        gdo.VybranaPokladna = Me.BLookUpEditPokladne.EditValue
    End Sub

    Private Sub BLookUpEditBanky_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditBanky.EditValueChanged
        gdo.VybranaBanka = Me.BLookUpEditBanky.EditValue
    End Sub

#Region "Pomocné subrutiny"

    Private loadovane As Boolean = False
    Private dtObdo As DataTable = Nothing
    Private dtRoky As DataTable = Nothing

    ''' <summary>
    ''' Exposes gdo as the object the form edits.
    ''' </summary>
    Public ReadOnly Property EditObject As Object
        Get
            Return gdo
        End Get
    End Property


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handled by the base form's reset logic.
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
#End Region

End Class
End Namespace
