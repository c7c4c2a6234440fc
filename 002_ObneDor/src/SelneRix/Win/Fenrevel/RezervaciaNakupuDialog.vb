' Creates or edits a reservation of a purchased stock item for a customer, optionally tied to an
' order line. The constructors build the reservation and its edit parameters, and InitProperties
' then sets captions, read-only fields and bindings. Picking a customer refilters the order-line
' lookup and clears the linked line. Picking a line copies its outstanding quantity, and the
' new-order button opens an order editor in a separate unit of work and links the line it saved.
' On save, the reservation is passed to NakupySluzba before the object itself is saved, and a
' failure cancels the save.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class RezervaciaNakupuDialog

    Private ReadOnly Nakup As tKartaStavNakup
    ''' <summary>
    ''' True until the first successful write through NakupySluzba; it chooses between Rezervuj and
    ''' UpravRezervaciu.
    ''' </summary>
    Private NovaRezervacia As Boolean
    ''' <summary>
    ''' Quantity last written through the service; UpravRezervaciu receives it alongside the edited
    ''' quantity.
    ''' </summary>
    Private RezervovanePred As Decimal
    ''' <summary>
    ''' While True, the EditValueChanged handlers return at once, so changes made by code do not
    ''' re-enter them.
    ''' </summary>
    Private Inicializujem As Boolean
    ''' <summary>
    ''' Order-line source whose FixedFilterCriteria is rebuilt whenever the customer or the linked
    ''' line changes.
    ''' </summary>
    Private Objednavky As XPServerCollectionSourceSun
    ''' <summary>
    ''' Last customer handled, so a repeated EditValueChanged with the same customer does not clear
    ''' the linked line.
    ''' </summary>
    Private OrganizaciaPred As tOrganizacia

    Private ReadOnly Property Rezervacia() As tRezervaciaNakupu
        Get
            Return DirectCast(EditObject, tRezervaciaNakupu)
        End Get
    End Property

    Public Sub New()
        ' Dizajnér používa túto verziu.

        InitializeComponent()
    End Sub

    Public Sub New(app As AplikaciaWin, nakupStav As tKartaStavNakup)
        Me.New(app, VytvorRezervaciu(nakupStav))
    End Sub

    Public Sub New(app As AplikaciaWin, rezervaciaNakupu As tRezervaciaNakupu)
        MyBase.New(VytvorEditDetailParametre(app, rezervaciaNakupu))

        ' Dizajnér používa túto verziu.
        InitializeComponent()

        Nakup = rezervaciaNakupu.Nakup
        ' An object already in the database keeps its stored quantity as the baseline; a new one
        ' starts from 0.
        NovaRezervacia = rezervaciaNakupu.Session.IsNewObject(rezervaciaNakupu)
        RezervovanePred = If(NovaRezervacia, 0D, rezervaciaNakupu.Rezervovane_mj)
        InitProperties()
    End Sub

    Private Shared Function VytvorRezervaciu(nakupStav As tKartaStavNakup) As tRezervaciaNakupu
        If nakupStav Is Nothing Then Throw New ArgumentNullException(NameOf(nakupStav))

        ' Default quantity is the smaller of 1 and the free quantity, so free 0.4 gives 0.4 and
        ' free 5 gives 1.
        Dim uow = nakupStav.Uow
        Dim rezervacia = New tRezervaciaNakupu(uow) With {
            .Nakup = nakupStav,
            .Rezervovane_mj = Math.Min(1D, nakupStav.Volne_mj),
            .DatumRezervacie = Date.Now,
            .Obchodnik = uow.AplikaciaDataSelneRix.AktualnyUzivatelFromUnit(uow),
            .SkupinaOid = Guid.NewGuid()
        }

        Return rezervacia
    End Function

    Private Shared Function VytvorEditDetailParametre(app As AplikaciaWin, rezervaciaNakupu As tRezervaciaNakupu) As EditDetailParametre
        If app Is Nothing Then Throw New ArgumentNullException(NameOf(app))
        If rezervaciaNakupu Is Nothing Then Throw New ArgumentNullException(NameOf(rezervaciaNakupu))

        Dim par As New EditDetailParametre() With {
            .AplikaciaWin = app,
            .Commit = False,
            .EditMod = EditMod.Zmena,
            .EditObject = rezervaciaNakupu,
            .EditObjectType = rezervaciaNakupu.GetType(),
            .Uow = rezervaciaNakupu.Uow,
            .UseMyUow = True
        }
        Return par
    End Function

    Private Sub InitProperties()
        Dim upravujem = Not NovaRezervacia
        ' The same dialog serves both cases; only captions differ between editing and a new
        ' reservation.
        Text = If(upravujem, "Upraviť rezerváciu — ", "Rezervovať nákup — ") & Nakup.Karta.KatalogCisloNazov
        BarStaticItemNadpis.Caption = Text
        ' Only save-and-close stays visible; BarKlikUloz is also routed to it below.
        BarButtonItemNovy.Visibility = BarItemVisibility.Never
        BarButtonItemUloz.Visibility = BarItemVisibility.Never
        BarButtonItemUlozZavri.Caption = If(upravujem, "Uložiť", "Rezervovať")
        UcStyriEditTlacitka1.DveTlacidla = True
        UcStyriEditTlacitka1.cmdUlozit.Text = If(upravujem, "Uložiť", "Rezervovať")
        AcceptButton = UcStyriEditTlacitka1.cmdUlozit
        CancelButton = UcStyriEditTlacitka1.cmdZrusit

        ' Three decimals, so 1.5 is shown as 1.500 in the current culture.
        BCalcEditKusy.SetFormat("n3")
        BCalcEditVolne.SetFormat("n3")
        BCalcEditVolne.Properties.ReadOnly = True
        BCalcEditVolne.TabStop = False
        BTextEditDoklad.Properties.ReadOnly = True
        BTextEditDoklad.TabStop = False

        ' The free quantity is filled once here and not refreshed while the dialog is open.
        BCalcEditVolne.Value = Nakup.Volne_mj
        BTextEditDoklad.Text = DajPopisZdrojovehoDokladu()

        NaviazEditory()
        InitPanels()
    End Sub


    Private Sub NaviazEditory()
        ' Set for the whole binding phase; Finally clears it even when a binding throws.
        Inicializujem = True
        OrganizaciaPred = Rezervacia.Organizacia

        Try
            BindSearchLookUpEdit(BSearchLookUpEditZakaznik, NameOf(tOrganizacia.Nazov), New XPServerCollectionSourceSun(Nakup.Uow, GetType(tOrganizacia)),
                                 "Organizacia!", New String() {NameOf(tOrganizacia.Nazov), NameOf(tOrganizacia.ICO)}, 0)

            Objednavky = New XPServerCollectionSourceSun(Nakup.Uow, GetType(tPolOPF), CriteriaObjednavky(Rezervacia.Organizacia), False)
            BindSearchLookUpEdit(BSearchLookUpEditObjednavka, NameOf(tPolOPF.Nazov), Objednavky, "PolozkaOPF!",
                                 New String() {NameOf(tPolOPF.Nazov), NameOf(tPolOPF.PotrebneDodat_mj), NameOf(tPolOPF.DokladODPFV)}, 0)
            ' With updates set to Never, the lookup never writes PolozkaOPF itself. The handler
            ' assigns it through NastavPolozkuObjednavky, which keeps the filter and the enabled
            ' state in step.
            BSearchLookUpEditObjednavka.DataBindings("EditValue").DataSourceUpdateMode = DataSourceUpdateMode.Never

            BindXpoTextEdit(BCalcEditKusy, NameOf(tRezervaciaNakupu.Rezervovane_mj))
            BindXpoDateEdit(BDateEditPlatnost, NameOf(tRezervaciaNakupu.PlatnostDo))
            ' Format and Parse map Date.MinValue to an empty editor and back. ReadValue re-reads
            ' the bound value so the Format handler applies to it as well.
            With BDateEditPlatnost.DataBindings("EditValue")
                AddHandler .Format, AddressOf FormatPlatnost
                AddHandler .Parse, AddressOf ParsePlatnost
                .ReadValue()
            End With

            BindXpoTextEdit(BMemoEditPoznamka, NameOf(tRezervaciaNakupu.Poznamka))
            NastavDostupnostObjednavok(Rezervacia.Organizacia)
        Finally
            Inicializujem = False
        End Try
    End Sub

    Private Sub FormatPlatnost(sender As Object, e As ConvertEventArgs)
        If TypeOf e.Value Is Date AndAlso CDate(e.Value) = Date.MinValue Then
            e.Value = DBNull.Value
        End If
    End Sub

    Private Sub ParsePlatnost(sender As Object, e As ConvertEventArgs)
        ' Null, DBNull or blank input is stored back as Date.MinValue, the value FormatPlatnost
        ' shows as empty.
        If (e.Value Is Nothing OrElse Convert.IsDBNull(e.Value)) OrElse String.IsNullOrWhiteSpace(Convert.ToString(e.Value)) Then
            e.Value = Date.MinValue
        End If
    End Sub

    Private Function CriteriaObjednavky(organizacia As tOrganizacia) As CriteriaOperator
        ' Without a customer, "1 = 0" matches nothing and the list is empty. Otherwise it keeps
        ' lines of this card whose document belongs to the customer, has OBJ set and still needs a
        ' positive quantity.
        Dim kriterium As CriteriaOperator =
            If(organizacia Is Nothing,
               CriteriaOperator.Parse("1 = 0"),
               CriteriaOperator.Parse(
                   $"{NameOf(tPolOPF.SkladKarta)}.{NameOf(tKarta.Oid)} = ? and
                     {NameOf(tPolOPF.DokladODPFV)}.{NameOf(tDokladFenrevelShop.Organizacia)}.{NameOf(tOrganizacia.Oid)} = ? and
                     {NameOf(tPolOPF.DokladODPFV)}.{NameOf(tDokladOpf.OBJ)} and
                     {NameOf(tPolOPF.PotrebneDodat_mj)} > 0",
                   Nakup.Karta.Oid, organizacia.Oid))
        ' The linked line is ORed in so it stays visible and selectable even after it stops
        ' matching, for example when its outstanding quantity reaches 0.
        If Rezervacia.PolozkaOPF IsNot Nothing Then
            kriterium = CriteriaOperator.Or(kriterium, CriteriaOperator.Parse("Oid = ?", Rezervacia.PolozkaOPF.Oid))
        End If
        Return kriterium
    End Function

    Private Sub NastavPolozkuObjednavky(polozka As tPolOPF, organizacia As tOrganizacia)
        Inicializujem = True
        Try
            ' PolozkaOPF must be set first because CriteriaObjednavky reads it. Because the
            ' binding never writes back, ReadValue then pushes the value to the editor.
            Rezervacia.PolozkaOPF = polozka
            Objednavky.FixedFilterCriteria = CriteriaObjednavky(organizacia)
            BSearchLookUpEditObjednavka.DataBindings("EditValue").ReadValue()
            NastavDostupnostObjednavok(organizacia)
        Finally
            Inicializujem = False
        End Try
    End Sub

    Private Sub NastavDostupnostObjednavok(organizacia As tOrganizacia)
        ' The lookup stays usable with no customer only when a line is already linked, because the
        ' filter then still lists that line.
        BSearchLookUpEditObjednavka.Enabled = organizacia IsNot Nothing OrElse Rezervacia.PolozkaOPF IsNot Nothing
        BSimpleButtonNovaObjednavka.Enabled = MozeVytvoritObjednavku(organizacia)
    End Sub

    Private Function MozeVytvoritObjednavku(organizacia As tOrganizacia) As Boolean
        ' A new order needs a mode other than delete, a chosen customer, no linked line, and some
        ' permission other than Ziadne on the order agenda.
        Return EditMod <> EditMod.Vymazat AndAlso
               organizacia IsNot Nothing AndAlso
               Rezervacia.PolozkaOPF Is Nothing AndAlso
               Nakup.Uow.DajOpravnenieAgendaN(Nothing, GetType(tDokladODPFV)) <> eOpravnenieAgendaUzivatelPZ.Ziadne
    End Function

    Private Sub BSearchLookUpEditZakaznik_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditZakaznik.EditValueChanged
        ' Ignored during binding, before the form is loaded, without an edit object, or before
        ' Objednavky exists.
        If Not (Not Inicializujem AndAlso Loaded AndAlso EditObject IsNot Nothing) OrElse Objednavky Is Nothing Then Return

        Dim organizacia = TryCast(BSearchLookUpEditZakaznik.EditValue, tOrganizacia)
        ' A different customer clears the linked line, since that line belonged to the previous
        ' customer.
        If organizacia Is OrganizaciaPred Then Return
        OrganizaciaPred = organizacia
        NastavPolozkuObjednavky(Nothing, organizacia)
    End Sub

    Private Sub BSearchLookUpEditObjednavka_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditObjednavka.EditValueChanged
        If Not (Not Inicializujem AndAlso Loaded AndAlso EditObject IsNot Nothing) OrElse EditMod = EditMod.Vymazat Then Return

        Dim polozka = TryCast(BSearchLookUpEditObjednavka.EditValue, tPolOPF)
        ' Re-selecting the current line changes nothing, which also stops the re-read inside
        ' NastavPolozkuObjednavky from looping.
        If polozka Is Rezervacia.PolozkaOPF Then Return

        NastavPolozkuObjednavky(polozka, Rezervacia.Organizacia)
        ' Selecting a line needing 12 sets the quantity to 12. Clearing the selection leaves the
        ' quantity unchanged.
        If polozka IsNot Nothing Then BCalcEditKusy.Value = polozka.PotrebneDodat_mj
    End Sub

    Private Sub BSimpleButtonNovaObjednavka_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNovaObjednavka.Click
        Dim organizacia As tOrganizacia = Rezervacia.Organizacia
        If Not MozeVytvoritObjednavku(organizacia) Then Return

        Try
            Dim polItemOid As Guid
            Dim nPolItem As tPolOPF
            Dim nDoklad As tDokladODPFV

            ' The order is saved with Commit True in its own unit of work, independent of the
            ' reservation's unit of work, which is saved later. Using disposes that unit of work
            ' on every path, including a cancelled editor.
            Using uow = New UnitOfWorkSelneRix(Nakup.Uow.AplikaciaData)
                Dim parObjednavky = New EditODPFV.ParametreObjednavkyZRezervacie() With {
                    .AplikaciaWin = AplikaciaWin,
                    .EditMod = EditMod.Novy,
                    .EditObjectType = GetType(tDokladODPFV),
                    .Commit = True,
                    .UseMyUow = True,
                    .Uow = uow,
                    .OrganizaciaOid = organizacia.Oid,
                    .KartaOid = Nakup.Karta.Oid,
                    .MnozstvoVKartovejMJ = BCalcEditKusy.Value
                }

                Using editor = New EditODPFV(parObjednavky)
                    If Not OtvorEditorObjednavky(editor) Then Return
                    ' The saved line's key is read from the parameters, which the editor fills.
                    polItemOid = parObjednavky.PolozkaOid
                End Using
            End Using

            ' The line is reloaded in the reservation's unit of work so the linked object shares
            ' its session. A missing key gives Nothing, which the next check turns into a warning.
            nPolItem = Nakup.Uow.GetObjectByKey(Of tPolOPF)(polItemOid)
            nDoklad = nPolItem?.DokladODPFV
            ' The saved line is checked again against the card, the OBJ flag and the customer; on
            ' a mismatch the reservation stays unlinked.
            If nPolItem?.SkladKarta IsNot Nakup.Karta OrElse nDoklad Is Nothing OrElse Not nDoklad.OBJ OrElse nDoklad.Organizacia IsNot Rezervacia.Organizacia Then
                Info.Vystraha("Objednávka je uložená, ale jej položka už nezodpovedá karte a zákazníkovi rezervácie.")
                Return
            End If

            NastavPolozkuObjednavky(nPolItem, Rezervacia.Organizacia)

        Catch ex As Exception
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only for OK; overriding it changes how the order editor is shown.
    ''' </summary>
    Protected Overridable Function OtvorEditorObjednavky(editor As EditODPFV) As Boolean
        Return editor.ShowDialogSun(Me) = DialogResult.OK
    End Function

    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        SaveStatus = eSaveStatus.NotSaved
        Return MyBase.BeforeSave(TypSave)
    End Function

    ''' <summary>
    ''' Runs before the edit object is saved. For example, a new reservation of 3 sets the baseline
    ''' to 3, and a later edit to 5 calls UpravRezervaciu with 3.
    ''' </summary>
    Private Sub ZapisRezervaciu(sender As Object, e As CancelEventArgs) Handles Me.BeforeEditObjectSaveCancelable
        Try
            If NovaRezervacia Then
                NakupySluzba.Rezervuj(Rezervacia)
            Else
                NakupySluzba.UpravRezervaciu(Rezervacia, RezervovanePred)
            End If
            RezervovanePred = Rezervacia.Rezervovane_mj
            NovaRezervacia = False
        Catch ex As Exception
            ' On failure the state fields stay unchanged, so a retry takes the same path with the
            ' same baseline.
            e.Cancel = True
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    Public Overrides Sub BarKlikUloz()
        BarKlikUlozZavri()
    End Sub

    Private Function DajPopisZdrojovehoDokladu() As String
        ' With no source line, the stored description is used, or the fallback when it is blank.
        If Nakup.ZdrojPolFSOid = Guid.Empty Then
            Return If(String.IsNullOrWhiteSpace(Nakup.ZdrojPopis), DajNahradnyPopisZdrojovehoDokladu(), Nakup.ZdrojPopis)
        Else

            Dim uow As UnitOfWorkSelneRix = Nothing

            Try
                Dim aktualnyUow As UnitOfWorkSelneRix = Nakup.Uow
                Dim rok = aktualnyUow.AplikaciaData.ROT.AppRok.Rok
                ' Year 0 or the current year reuses the reservation's unit of work; any other year
                ' opens a year-specific one.
                uow =
                    If(Nakup.ZdrojRok = 0 OrElse Nakup.ZdrojRok = CDbl(rok),
                       aktualnyUow,
                       DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(aktualnyUow.AplikaciaData, Nakup.ZdrojRok, eAplikaciaTyp.tDokladFS, "1"))

                Dim polFS As tPolFS = uow?.GetObjectByKey(Of tPolFS)(Nakup.ZdrojPolFSOid)
                ' A missing line or a line without a document falls back to the generic
                ' description.
                If polFS?.DokladFS Is Nothing Then
                    Return DajNahradnyPopisZdrojovehoDokladu()
                Else
                    Return DajPopisDokladu(polFS.DokladFS)
                End If

            Catch
                Return DajNahradnyPopisZdrojovehoDokladu()

            Finally
                ' Only the year-specific unit of work is disposed; the shared one belongs to the
                ' reservation.
                If uow IsNot Nothing AndAlso uow IsNot Nakup.Uow Then uow.Dispose()
            End Try
        End If
    End Function

    ''' <summary>
    ''' Uses the first nonzero number, the invoice number and then the receipt number, and adds the
    ''' date and customer when present. CisloFa 0 with Cislo 57 and an organization gives "Príjemka
    ''' č. 57, dátum …, name".
    ''' </summary>
    Private Shared Function DajPopisDokladu(doklad As tDokladFS) As String
        Dim cast As New List(Of String)
        If doklad.CisloFa <> 0 Then
            cast.Add("FD č. " & doklad.CisloFa.ToString())
        ElseIf doklad.Cislo <> 0 Then
            cast.Add("Príjemka č. " & doklad.Cislo.ToString())
        Else
            cast.Add("Príjmový doklad")
        End If
        If doklad.Datum <> Date.MinValue Then cast.Add("dátum " & doklad.Datum.ToString("d"))
        If doklad.Organizacia IsNot Nothing Then cast.Add(doklad.Organizacia.Nazov)
        Return String.Join(", ", cast)
    End Function

    ''' <summary>
    ''' Always starts with "Zdrojový doklad", then adds the year and purchase date only when they
    ''' are set.
    ''' </summary>
    Private Function DajNahradnyPopisZdrojovehoDokladu() As String
        Dim cast As New List(Of String)
        cast.Add("Zdrojový doklad")
        If Nakup.ZdrojRok <> 0 Then cast.Add("rok " & Nakup.ZdrojRok.ToString())
        If Nakup.DatumNakupu <> Date.MinValue Then cast.Add("dátum " & Nakup.DatumNakupu.ToString("d"))
        Return String.Join(", ", cast)
    End Function

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        ' A saved layout from a version other than "1" that hides the new-order item gets it
        ' restored to the right of the order lookup.
        If e.PreviousVersion <> "1" AndAlso BLayoutControlMain.HiddenItems.Contains(LayoutNovaObjednavka) Then
            LayoutNovaObjednavka.RestoreFromCustomization(LayoutObjednavka, InsertType.Right)
        End If
    End Sub
End Class
End Namespace
