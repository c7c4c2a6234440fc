' Drives the editor for one item of a production order: it wires inherited editor properties to
' this form's controls, binds fields by feature switch and lets the user link the item to a
' customer-order line picked from a filtered lookup. Choosing a warehouse rebuilds that lookup's
' filter, and choosing an order line sets the item's stock card and copies the line's unallocated
' quantity into the item. A dispatch date is carried from item to item through the parent
' EditVyrobnyPrikaz form. With the Roofing switch, choosing a card assigns a serial number in
' Parameter7: the card group's mask, then a two-digit year, then the next free four-digit counter.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports System.Globalization
Imports System.Linq
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Win.Fenrevel
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

Namespace SelneRix.Win.Fenrevel

Public Class EditPolVyrobnyPrikaz
    Inherits EditPol

    ''' <summary>
    ''' Only builds the controls; the parameterized constructor also binds data and wires the
    ''' ancestor's properties.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Typed view of the inherited EditObject; CType throws if the edited object is not a
    ''' tVyrobnyPrikazPol.
    ''' </summary>
    Private ReadOnly Property EditVyrobnyPrikazPol() As tVyrobnyPrikazPol
        Get
            Return CType(EditObject, tVyrobnyPrikazPol)
        End Get
    End Property

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs after InitializeComponent because it hands the created controls to the ancestor's
        ' properties.
        InitProperties()
        InitPolControls()
    End Sub

    ''' <summary>
    ''' Search uses the user's five sales (Odbyt) search slots, the Odbyt layout and the VP agenda.
    ''' </summary>
    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()
        Hladanie1 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt1
        Hladanie2 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt2
        Hladanie3 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt3
        Hladanie4 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt4
        Hladanie5 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt5
        HladanieNastavenieOdkaz = 131
        HladanieLayout = "Odbyt"
        Agenda = "VP"
    End Sub

    Private Sub InitProperties()

        'prepojenie Property v ancestorovi s controlom
        pbSearchLookUpEditKarta = BSearchLookUpEditKarta
        pbLookUpEditXpcSklad = BLookUpEditXpcSklad
        pbLookUpEditMJ = BLookUpEditMJ
        pbCalcEditKusy = BCalcEditNajdeneKusy
        pbCalcEditKusyMJ = BCalcEditKusyMJ
        pLayEditKusyMJ = layEditKusyMJ
        plblMJ = lblMJ
        pbButtonEditVyhladat = BButtonEditVyhladat
        pbRTFpanel = RTFpanelPol

        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka
        BindXpoDateEdit(BDateEditDatumExpedicie, "DatumExpedicie")
        BSearchLookUpEditObj.VypniEditTlacitka = True
        BSearchLookUpEditObj.VypniTriBodkyTlacitka = True
        ' When TypKusovaVyroba is Nothing, AndAlso treats it as False, so the date stays editable.
        If AplikaciaData.SpolocneAppData.Zalsania Then
            ' Under Zalsania, the dispatch date is locked for piece-production items linked to a
            ' customer-order line.
            If EditVyrobnyPrikazPol?.VyrobnyPrikaz?.TypKusovaVyroba AndAlso EditVyrobnyPrikazPol?.ObjednavkaPol IsNot Nothing Then
                BDateEditDatumExpedicie.Enabled = False
            End If
        End If
        ' The order-line lookup is offered only for order-driven production orders; otherwise its
        ' layout item and the NeponukatNaVP field are hidden.
        If PovolitZadanieObjednavky() Then
            'nastavenie quary pre searchlookupedit c.objednav
            Dim QueryPolOPF = From o As tPolOPF In EditUnitOfWork.Query(Of tPolOPF)() Select o
            BindSearchLookUpEditLinq(BSearchLookUpEditObj, "DokladOPF.CisloOBJ", QueryPolOPF, "ObjednavkaPol!", New String() {"Katalog.CisloNazov", "DokladOPF.CisloOBJ", "DokladOPF.Organizacia.Nazov", "DokladOPF.Datum", "NezaradeneNaVP", "NeponukatNaVP"}, 350, 0)
            ' Under Melnebex the field edits the linked order line's NeponukatNaVP flag, not a
            ' field of the production item.
            If AplikaciaData.SpolocneAppData.Melnebex Then
                BindXpoTextEdit(BCalcEditObjNeponukatNaVP, "ObjednavkaPol.NeponukatNaVP")
            Else
                layNeponukatNaVP.ContentVisible = False
            End If
        Else
            layObjednavka.ContentVisible = False
            layNeponukatNaVP.ContentVisible = False
        End If
        If AplikaciaData.SpolocneAppData.Renvinia Then
            BindXpoTextEdit(BTextEditRenviniaVC, "RenviniaVC")
        End If
        If AplikaciaData.SpolocneAppData.Roofing Then
            BindXpoTextEdit(BTextEditRenviniaVC, "Parameter7")
        End If

    End Sub

    ''' <summary>
    ''' TypObjednavka comes back Nothing when the item or production order is missing, and If treats
    ''' Nothing as False. An attached Objednavka makes the result True whatever the type flag says.
    ''' </summary>
    Private Function PovolitZadanieObjednavky() As Boolean
        Dim m = EditVyrobnyPrikazPol?.VyrobnyPrikaz?.TypObjednavka
        m = If(EditVyrobnyPrikazPol?.VyrobnyPrikaz?.Objednavka IsNot Nothing, True, m)
        If m Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Tag 9 is how BSearchLookUpEditObj_ButtonClick recognises this button.
    ''' </summary>
    Private Sub PridajButtonVsetkyObj()
        Dim buttObj As New EditorButton
        buttObj.Kind = ButtonPredefines.Redo
        buttObj.Tag = 9
        buttObj.Visible = True
        buttObj.Enabled = True
        buttObj.ToolTip = "Zobraziť všetky objednávky zo skladu"
        BSearchLookUpEditObj.Properties.Buttons.Add(buttObj)
    End Sub

    ''' <summary>
    ''' Only new items get a preset date: the last one saved on the parent form, so a run of new
    ''' items shares one date until the user changes it.
    ''' </summary>
    Private Sub NastavDatumExpedicie()
        If EditMod <> EditMod.Novy Then Return
        EditVyrobnyPrikazPol.DatumExpedicie = VratPoslednyPouzityDatumExpedicie()
    End Sub

    ''' <summary>
    ''' If the hosting form is not an EditVyrobnyPrikaz, the function falls through and returns the
    ''' default Date value.
    ''' </summary>
    Private Function VratPoslednyPouzityDatumExpedicie() As Date
        Dim F = TryCast(ParentPanel.FindForm, EditVyrobnyPrikaz)
        If F IsNot Nothing Then Return F.PoslednyPouzityDatumExpedicie
    End Function

    Private Sub NastavPoslednyPouzityDatumExpedicie(pDatum As Date)
        Dim F = TryCast(ParentPanel.FindForm, EditVyrobnyPrikaz)
        If F IsNot Nothing Then F.PoslednyPouzityDatumExpedicie = pDatum
    End Sub

    Private Sub EditPolVyrobnyPrikaz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        ' A warehouse on the parent order is forced onto the item and locked; assigning EditValue
        ' raises BLookUpEditXpcSklad_EditValueChanged, which builds the order-line filter.
        Dim s = (DirectCast(ParentObject, tVyrobnyPrikaz)).Sklad
        If s IsNot Nothing Then
            BLookUpEditXpcSklad.EditValue = s
            BLookUpEditXpcSklad.Enabled = False
        End If
        NastavViditelnostNeponukatDoVyrPrik()
    End Sub

    ''' <summary>
    ''' The dispatch date is preset on Shown, after loading, so it overwrites nothing that data
    ''' binding sets during load.
    ''' </summary>
    Private Sub EditPolVyrobnyPrikaz_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        NastavDatumExpedicie()
        PridajButtonVsetkyObj()
    End Sub

    ''' <summary>
    ''' Remembers the saved date on the parent form for the next new item (see
    ''' NastavDatumExpedicie).
    ''' </summary>
    Private Sub EditPolVyrobnyPrikaz_AfterSave() Handles MyBase.AfterSave
        NastavPoslednyPouzityDatumExpedicie(EditVyrobnyPrikazPol.DatumExpedicie)
    End Sub

    ''' <summary>
    ''' Skipped until the form is loaded, so values set during binding cause no side effects. The
    ''' read-only state is refreshed even when the order line is cleared.
    ''' </summary>
    Private Sub BSearchLookUpEditObj_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BSearchLookUpEditObj.EditValueChanged
        If Loaded Then
            If MaHodnotu(BSearchLookUpEditObj.EditValue) Then
                Dim PolEvOPF = CType(BSearchLookUpEditObj.EditValueObject, tPolOPF)
                ' The flag is True only while the stock card is being set from the order line.
                BeziZmenaObjNaVP = True
                BSearchLookUpEditKarta.EditValueObject = PolEvOPF.SkladKarta
                ' BeginInvoke queues the quantity update, so it runs after this handler returns
                ' and after the flag has been reset to False.
                BeginInvoke(New InvokeDelegateOpf(AddressOf AktualizujPolOPF), PolEvOPF)
                BeziZmenaObjNaVP = False
            End If
            NastavViditelnostNeponukatDoVyrPrik()
        End If
    End Sub

    Public Delegate Sub InvokeDelegateOpf(PolOpf As tPolOPF)

    ''' <summary>
    ''' EndCurrentEdit pushes pending control values into the bound item first; otherwise a later
    ''' binding write could overwrite the quantities set here. The item's unit quantity takes the
    ''' line's unallocated quantity, and Prijem is copied from it.
    ''' </summary>
    Private Sub AktualizujPolOPF(PolOpf As tPolOPF)
        BindingContext(EditCollection).EndCurrentEdit()
        EditVyrobnyPrikazPol.Prijem_mj = PolOpf.NezaradeneNaVP
        EditVyrobnyPrikazPol.Prijem = EditVyrobnyPrikazPol.Prijem_mj
    End Sub

    ''' <summary>
    ''' The NeponukatNaVP field is editable only when an order line is linked, because it edits that
    ''' line.
    ''' </summary>
    Private Sub NastavViditelnostNeponukatDoVyrPrik()
        If AplikaciaData.SpolocneAppData.Melnebex Then
            If EditVyrobnyPrikazPol.ObjednavkaPol Is Nothing Then
                BCalcEditObjNeponukatNaVP.ReadOnly = True
            Else
                BCalcEditObjNeponukatNaVP.ReadOnly = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The filter offers product cards of the chosen warehouse with NezaradeneNaVP &gt; 0. It drops
    ''' order lines already used by other items of the same production order and narrows to the
    ''' production order's Objednavka and Zakazka when these are set.
    ''' </summary>
    Private Sub BLookUpEditXpcSklad_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditXpcSklad.EditValueChanged
        If PovolitZadanieObjednavky() Then
            Dim Sklad As tSklad = CType(BLookUpEditXpcSklad.EditValue, tSklad)
            Dim aktualnaObjednavkaPol As tPolOPF = EditVyrobnyPrikazPol.ObjednavkaPol

            'nastavit filter pre seraczolookupedit c. objednavky


            Dim hlavnyKriterium As CriteriaOperator

            Dim pomKriteriumPodmienky As CriteriaOperator = Nothing 'nezoradene a ine
            Dim pomKriteriumOid As CriteriaOperator = Nothing 'vlastne zaznamy pripadne objednavku
            Dim pomKriteriumObidenavky As CriteriaOperator = Nothing 'objednavka z vyr. prikazu
            Dim kriteriumAktualnehoZaznamu As CriteriaOperator = Nothing 'default zaznam
            Dim kriteriumZakazky As CriteriaOperator = Nothing 'default zaznam

            'daj vsetky zaznamy okrem toho, ktore sa prave editujme
            'z oid filtruj IN a ziskaj hodnoty pre kriterium Oid Not IN (....)
            Dim polozkyUidObjednavok = From o As tVyrobnyPrikazPol In EditVyrobnyPrikazPol.VyrobnyPrikaz.PolozkyVP Where Not (o Is EditVyrobnyPrikazPol) And o.ObjednavkaPol IsNot Nothing Select o.ObjednavkaPol.Oid
            Dim uidOblasti = polozkyUidObjednavok.ToArray
            If uidOblasti.Length > 0 Then
                pomKriteriumPodmienky = Not New DevExpress.Data.Filtering.InOperator("Oid", uidOblasti)
            End If
            'ide o nezaradene a ine podm na vyrobu
            hlavnyKriterium = DevExpress.Data.Filtering.CriteriaOperator.Parse("SkladKarta.Typ = ? And SkladKarta.Sklad.Oid = ? And NezaradeneNaVP > 0", eTypKarty.Vyrobok, Sklad.Oid)

            If EditVyrobnyPrikazPol.VyrobnyPrikaz.Objednavka IsNot Nothing Then
                pomKriteriumObidenavky = DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladOPF.Oid=?", EditVyrobnyPrikazPol.VyrobnyPrikaz.Objednavka.Oid)
            End If

            If EditVyrobnyPrikazPol.VyrobnyPrikaz.Zakazka IsNot Nothing Then
                kriteriumZakazky = DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladOPF.Zakazka.Oid=?", EditVyrobnyPrikazPol.VyrobnyPrikaz.Zakazka.Oid)
            End If


            ' CriteriaOperator.And leaves out null operands, so absent conditions simply do not
            ' narrow the filter.
            hlavnyKriterium = DevExpress.Data.Filtering.CriteriaOperator.And(hlavnyKriterium, pomKriteriumPodmienky, pomKriteriumObidenavky, kriteriumZakazky)

            ' The current line is ORed back in so the lookup can still show it after it stops
            ' matching, for example once NezaradeneNaVP has dropped to 0.
            If aktualnaObjednavkaPol IsNot Nothing Then
                kriteriumAktualnehoZaznamu = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", aktualnaObjednavkaPol.Oid)
                hlavnyKriterium = DevExpress.Data.Filtering.CriteriaOperator.Or(hlavnyKriterium, kriteriumAktualnehoZaznamu)
            End If

            BSearchLookUpEditObj.UpdateWhere(hlavnyKriterium)
        End If     'PovolitZadanieObjednavky
    End Sub

    'zobrazí všetky polozky zo skladu
    Private Sub BSearchLookUpEditObj_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BSearchLookUpEditObj.ButtonClick
        ' The tag-9 button widens the list to every product line of the warehouse: no
        ' unallocated-quantity check, no exclusions and no order or contract limit.
        If e.Button.Tag = 9 Then
            Dim Sklad As tSklad = CType(BLookUpEditXpcSklad.EditValue, tSklad)
            Dim kriteriumSkladu As CriteriaOperator
            kriteriumSkladu = DevExpress.Data.Filtering.CriteriaOperator.Parse("SkladKarta.Typ = ? And SkladKarta.Sklad.Oid = ?", eTypKarty.Vyrobok, Sklad.Oid)
            BSearchLookUpEditObj.UpdateWhere(kriteriumSkladu)
        End If
    End Sub

    'Nastavenie viditelnosti nepronukať do výrobného príkazu
    Private Sub BCalcEditNajdeneKusy_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BCalcEditNajdeneKusy.EditValueChanged
        ' Only non-empty quantities re-evaluate the read-only state of NeponukatNaVP.
        If Loaded AndAlso MaHodnotu(BCalcEditNajdeneKusy.EditValue) Then
            NastavViditelnostNeponukatDoVyrPrik()
        End If
    End Sub

    Private Sub BButtonEditVyhladat_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BSearchLookUpEditKarta.EditValueChanged, BSearchLookUpEditKarta.LostFocus
        ' Runs only under Roofing when the catalog item has a card group. Both EditValueChanged
        ' and LostFocus land here.
        If CType(AplikaciaDataSelneRix.SpolocneAppDataSelneRix, ObneDor.Fw.Data.SpolocneAppData).Roofing AndAlso EditVyrobnyPrikazPol?.Katalog?.KartaSkupina IsNot Nothing Then
            ' An empty mask may be stale in memory, so the group is reloaded once; if it is still
            ' empty, no serial is assigned.
            If EditVyrobnyPrikazPol?.Katalog?.KartaSkupina?.VyrobokMaska.IsEmpty() Then
                EditVyrobnyPrikazPol?.Katalog?.KartaSkupina.Reload()
                If EditVyrobnyPrikazPol?.Katalog?.KartaSkupina?.VyrobokMaska.IsEmpty() Then
                    Exit Sub
                End If
            End If
            Dim nazovVp As String
            ' Calendar years take the last two characters of Rok. Otherwise the document date's
            ' year is used, e.g. 2025 Mod 100 = 25, formatted as "25".
            If AplikaciaData.ROT.AppRok.JeKalendarny Then
                Dim rok As String = AplikaciaData.ROT.AppRok.Rok
                nazovVp = rok.Substring(rok.Length - 2)
            Else
                nazovVp = (EditVyrobnyPrikazPol.DokladFenrevel.Datum.Year Mod 100).ToString("00", CultureInfo.InvariantCulture)
            End If
            ' Assigned only while Parameter7 is empty, so repeated events never renumber an item.
            If EditVyrobnyPrikazPol.GetMemberValue("Parameter7") Is Nothing Then
                EditVyrobnyPrikazPol.SetMemberValue("Parameter7", GetLastNumberForPrefix(EditVyrobnyPrikazPol.Uow, EditVyrobnyPrikazPol.Katalog.KartaSkupina.VyrobokMaska & nazovVp, 4))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the next serial after the highest existing prefix plus digits value. Example: prefix
    ''' "AB25" and 4 digits give the range "AB250000" to "AB259999"; a highest value of "AB250041"
    ''' yields "AB250042", and no match yields "AB250001".
    ''' </summary>
    Public Function GetLastNumberForPrefix(session As UnitOfWorkSelneRix, prefix As String, digits As Integer) As String
        Dim lowerBound As String = prefix & New String("0"c, digits)
        Dim upperBound As String = prefix & New String("9"c, digits)

        ' --- Záznamy v hlavičke (vyrobný príkaz) ---

        Dim maxHeader As String = Nothing
        Dim vp = TryCast(ParentObject, tVyrobnyPrikaz)
        If vp IsNot Nothing Then
            ' Scans the parent order's items in memory, so numbers already given to other items of
            ' this order count even if the database does not yet hold them.
            For Each vyrobnyPrikazPol As tVyrobnyPrikazPol In vp.PolozkyVP
                Dim headerValue = vyrobnyPrikazPol.GetMemberValue("Parameter7")
                If headerValue IsNot Nothing AndAlso Not IsDBNull(headerValue) Then
                    Dim headerSerialNumber = CStr(headerValue)
                    ' The comparisons are ordinal, whatever Option Compare Text sets for string
                    ' operators in this file. With fixed-width digits, ordinal order matches
                    ' numeric order.
                    If String.Compare(headerSerialNumber, lowerBound, StringComparison.Ordinal) >= 0 _
                       AndAlso String.Compare(headerSerialNumber, upperBound, StringComparison.Ordinal) <= 0 Then
                        If maxHeader Is Nothing OrElse String.Compare(headerSerialNumber, maxHeader, StringComparison.Ordinal) > 0 Then
                            maxHeader = headerSerialNumber
                        End If
                    End If
                End If
            Next
        End If
        ' --- Záznamy z detailov (objednávky) ---

        Dim criteriaFleet As CriteriaOperator = CriteriaOperator.Parse("Parameter7 >= ? And Parameter7 <= ?", lowerBound, upperBound)
        ' The same range filter is applied to stored production items and to order lines, so a
        ' serial used in either place is never handed out again.
        Dim maxFleet As Object = session.Evaluate(GetType(tVyrobnyPrikazPol), CriteriaOperator.Parse("Max(Parameter7)"), criteriaFleet)

        Dim maxLocaleService As Object = session.Evaluate(GetType(tPolOPF), CriteriaOperator.Parse("Max(Parameter7)"), criteriaFleet)

        ' --- Určenie najväčšej sériovej čísla na základe objednávky ---
        Dim loadMaxSerialNumber As String
        ' A Nothing or DBNull result means no value of that type falls in the range; the remaining
        ' branches keep the larger of the two that exist.
        If (maxLocaleService Is Nothing OrElse maxLocaleService Is DBNull.Value) AndAlso (maxFleet Is Nothing OrElse maxFleet Is DBNull.Value) Then
            loadMaxSerialNumber = Nothing
        ElseIf (maxLocaleService Is Nothing OrElse maxLocaleService Is DBNull.Value) AndAlso (maxFleet IsNot Nothing AndAlso maxFleet IsNot DBNull.Value) Then
            loadMaxSerialNumber = CStr(maxFleet)
        ElseIf (maxFleet Is Nothing OrElse maxFleet Is DBNull.Value) AndAlso (maxLocaleService IsNot Nothing AndAlso maxLocaleService IsNot DBNull.Value) Then
            loadMaxSerialNumber = CStr(maxLocaleService)
        Else
            Dim sloadMaxFleet As String = CStr(maxFleet)
            Dim sloadMaxLocaleService As String = CStr(maxLocaleService)
            If String.Compare(sloadMaxLocaleService, sloadMaxFleet, StringComparison.Ordinal) >= 0 Then
                loadMaxSerialNumber = sloadMaxLocaleService
            Else
                loadMaxSerialNumber = sloadMaxFleet
            End If
        End If

        ' --- Určenie celkového maxima ---
        Dim finalMaxSerialNumber As String = Nothing
        ' The in-memory maximum and the stored maximum are merged by ordinal comparison, so the
        ' larger one wins even if only one source has values.
        If maxHeader IsNot Nothing AndAlso loadMaxSerialNumber IsNot Nothing Then
            finalMaxSerialNumber = If(String.Compare(maxHeader, loadMaxSerialNumber, StringComparison.Ordinal) > 0, maxHeader, loadMaxSerialNumber)
        ElseIf maxHeader IsNot Nothing Then
            finalMaxSerialNumber = maxHeader
        Else
            finalMaxSerialNumber = loadMaxSerialNumber
        End If

        If finalMaxSerialNumber Is Nothing Then
            ' Ak nie sú žiadne záznamy, vrátime prefix s dĺžkou výrobného čísla.
            Return prefix & 1.ToString().PadLeft(digits, "0"c)
        Else
            ' The part after the prefix is parsed as a number, incremented and left-padded back to
            ' the given width.
            Dim numericValue As Integer = CInt(finalMaxSerialNumber.Substring(prefix.Length))
            Return prefix & (numericValue + 1).ToString().PadLeft(digits, "0"c)
        End If
    End Function

End Class
End Namespace
