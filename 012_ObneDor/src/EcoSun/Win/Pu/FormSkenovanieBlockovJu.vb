' Reads a receipt ID that is typed or scanned into the form, fetches the receipt asynchronously
' through the API client and shows it, then on OK turns it into a cash-journal document with line
' rows inside the form's unit of work. Pressing Enter in the ID editor calls NacitajBlocek, whose
' continuation runs PridajPrijmovyDoklad on the UI thread and stores the receipt in
' nacitanyBlocek. The OK handler passes that receipt and the chosen agenda to
' VytvorPenaznyDennikDoklad, which creates and validates the records in a transaction and then
' commits or rolls back. All editors are bound to the shared formData object, and
' mozemNacitatBlocek blocks a second load while one is still running.
Imports System.Runtime.CompilerServices
Imports System.Threading.Tasks
Imports System.Text.RegularExpressions
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data.Pu
Imports System.ComponentModel

Namespace EcoSun.Win.Pu
''' <summary>
''' Dialog opened over a grid panel; that panel is refreshed after each document is created.
''' </summary>
Public Class FormSkenovanieBlockovJu
    Inherits bXtraForm

    ''' <summary>
    ''' One API client per form instance, used for every receipt lookup made while the dialog is
    ''' open.
    ''' </summary>
    Private ReadOnly apiClient As FinancnaSpravaEkasaApiClient = New FinancnaSpravaEkasaApiClient()
    Private ReadOnly dataPanelGrid As uPanelGrid
    Private ReadOnly uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Binding source for every editor on the form; only BlocekId and BlocekText raise
    ''' PropertyChanged, so only those two refresh their editors when set from code.
    ''' </summary>
    Private ReadOnly formData As New Data()
    ''' <summary>
    ''' False while a receipt request is pending; ProcessCmdKey checks it, so pressing Enter again
    ''' during a request starts no second one.
    ''' </summary>
    Private mozemNacitatBlocek As Boolean = True
    ''' <summary>
    ''' Last successfully loaded receipt; it is set back to Nothing after a failed load and after
    ''' OK, and the OK button stays disabled while it is Nothing.
    ''' </summary>
    Private nacitanyBlocek As ReceiptData = Nothing

    Public Sub New(lAplikaciaWin As AplikaciaWin, panelGrid As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()

        '' Set up
        Me.dataPanelGrid = panelGrid
        ' The form's own unit of work; the agenda lookup, the records created on OK and the
        ' optional edit dialog all share it.
        uow = New UnitOfWorkEcoSun(AplikaciaData)

        ' The agenda lookup lists only records whose Kod equals 1.
        BindXpoLookup(BLookUpEditAgenda, "Nazov", New XPCollectionSun(Of tAgendaPenaznyDennik)(uow, New BinaryOperator("Kod", 1)), "Agenda", New String() {"Nazov"}, formData, 0)
        BindXpoTextEdit(BTextEditBlocekID, "BlocekId", formData, Nothing, True)
        BindXpoTextEdit(BMemoEditBlocek, "BlocekText", formData, Nothing, True)
        BindRadioGroupWithEnum(BRadioGroupTypPD, GetType(TypPokladnicnehoDokladu), "TypPokladnicnehoDokladu", formData)
        BindXpoCheckEdit(BCheckEditZalozitOrganizaciu, "ZalozitOrganizaciu", formData)
        BindXpoCheckEdit(BCheckEditOtvoritPD, "OtvoritVytvorenyPokladnicnyDoklad", formData)
    End Sub

    '' Nastav textbox ako vybraty, aby nebolo treba klikat do nej pre zadanie kodu
    Private Sub OnFormShown(sender As Object, e As EventArgs) Handles Me.Shown
        BTextEditBlocekID.Focus()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Zachytenie stlacenia ENTER (VK_RETURN)
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Handles Enter only while the ID editor is active and no load is pending; msg is cleared
        ' before it is passed on to the base handler.
        If keyData = Keys.Enter And BTextEditBlocekID.IsEditorActive And mozemNacitatBlocek Then
            NacitajBlocek()
            msg = Nothing
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Nastav, či je možné vytvoriť PD
    ''' </summary>
    Private Sub NastavStatusPreVytvoritPD()
        ' OK needs both a loaded receipt and a selected agenda; it is recomputed on every agenda
        ' change.
        BSimpleButtonOK.Enabled = (nacitanyBlocek IsNot Nothing) AndAlso (formData.Agenda IsNot Nothing)
    End Sub

    Private Sub OnPokladnaEditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditAgenda.EditValueChanged
        NastavStatusPreVytvoritPD()
    End Sub

    Private Sub NastavNacitavamStatus(nacitavam As Boolean)
        mozemNacitatBlocek = Not nacitavam
        ' Same rule as NastavStatusPreVytvoritPD, with the added condition that OK stays disabled
        ' while a load is running.
        BSimpleButtonOK.Enabled = Not nacitavam AndAlso nacitanyBlocek IsNot Nothing AndAlso formData.Agenda IsNot Nothing
    End Sub

    Private Sub PridajPrijmovyDoklad(result As DataResult(Of ReceiptData))
        ' On success the memo shows the receipt's ToString text; on failure the receipt is cleared
        ' so OK disables, and the memo shows the API message or a fallback text when that message
        ' is empty.
        If result.HaveData Then
            '' Zobraz bloček v textboxe
            nacitanyBlocek = result.Data
            formData.BlocekText = nacitanyBlocek.ToString()
        Else
            nacitanyBlocek = Nothing
            formData.BlocekText = If(String.IsNullOrEmpty(result.ErrorMessage), "Neplatný bloček!", result.ErrorMessage)
        End If

        ' Re-enables loading and recomputes OK once the result has been applied.
        NastavNacitavamStatus(False)
    End Sub

    ''' <summary>
    ''' Nacitaj bloček
    ''' </summary>
    Private Sub NacitajBlocek()
        ' Marks the form as loading before the ID is read, so an Enter pressed meanwhile is
        ' ignored.
        NastavNacitavamStatus(True)
        ' The value here has already passed through the BlocekId setter's character replacements.
        Dim blocekId As String = formData.BlocekId

        If Not String.IsNullOrEmpty(blocekId) Then
            ' The continuation is scheduled on the synchronization context captured here, so
            ' PridajPrijmovyDoklad updates controls on the UI thread.
            apiClient.DajPrijmovyDoklad(blocekId).ContinueWith(
                Sub(task)
                    PridajPrijmovyDoklad(task.Result)
                End Sub,
                TaskScheduler.FromCurrentSynchronizationContext()
            )
        Else
            ' An empty ID has nothing to fetch, so the loading state is reset at once.
            NastavNacitavamStatus(False)
        End If
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        Try
            Dim Agenda = formData.Agenda
            ' The radio choice becomes a Boolean: True for a summary document, False for one row
            ' per receipt item.
            Dim result As DataResult(Of tPenaznyDennikDoklad) = VytvorPenaznyDennikDoklad(uow, nacitanyBlocek, Agenda, formData.TypPokladnicnehoDokladu = TypPokladnicnehoDokladu.Sumarny, formData.ZalozitOrganizaciu)

            If result.HaveData Then
                ' Refreshes the grid so the new document shows up in it.
                dataPanelGrid.RefreshGrid()

                If formData.OtvoritVytvorenyPokladnicnyDoklad Then
                    ' Opens the created document for editing on this same unit of work, with
                    ' commit enabled.
                    Dim ed As New EditDetailParametre With {.EditObject = result.Data, .AplikaciaWin = AplikaciaWin,
                        .EditMod = ObneDor.Fw.Win.EditMod.ZmenaZaznamu,
                        .EditObjectType = GetType(tPenaznyDennikDoklad), .Commit = True, .Uow = uow, .UseMyUow = True}

                    Dim fedituser = New EditPenaznyDennik(ed)
                    fedituser.ShowDialogSun(Me)
                End If
            Else
                Info.Vystraha(result.ErrorMessage)
            End If

            '' Vycisti data 
            formData.BlocekId = String.Empty
            formData.BlocekText = String.Empty
            nacitanyBlocek = Nothing
            NastavStatusPreVytvoritPD()

            '' Vrat ID do inputboxu a focus nan
            BTextEditBlocekID.Focus()
        Catch e1 As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Creates a cash document for the receipt unless one with the same receipt ID already exists.
    ''' It returns the document, or an error result carrying either the validation messages or the
    ''' exception text.
    ''' </summary>
    Public Function VytvorPenaznyDennikDoklad(uow As UnitOfWorkEcoSun, blocek As ReceiptData, Agenda As tAgendaPenaznyDennik, sumarnyPokladnicnyDoklad As Boolean, zalozitOrganizaciu As Boolean) As DataResult(Of tPenaznyDennikDoklad)
        Try
            '' Najprv overi, ci uz PD existuje
            Dim uzExistuje As tPenaznyDennikDoklad = uow.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse($"{NameOf(tPenaznyDennikDoklad.IdBlocku)} = ?", blocek.ReceiptId))

            If uzExistuje Is Nothing Then
                '' Najdi alebo vytvor organizaciu 
                uow.BeginTransaction()
                ' The organization is matched by ICO; when none is found and creation is off,
                ' organizacia stays Nothing and the rows get no organization.
                Dim organizacia As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", blocek.Ico))

                If organizacia Is Nothing AndAlso zalozitOrganizaciu Then
                    Dim blorg As OrganizationData = blocek.Organization
                    organizacia = New tOrganizacia(uow) With {
                        .Nazov = blorg.Name,
                        .ICO = blorg.Ico,
                        .ICDPH = blorg.IcDph,
                        .DIC = blorg.Dic
                    }

                    ' The address is created in the unit of work and linked to the new
                    ' organization, so it is saved with the commit even though the variable is not
                    ' read again.
                    Dim blStreet As New tAdresa(uow) With {
                        .Organizacia = organizacia,
                        .Ulica = blorg.StreetName,
                        .Supisne = blorg.BuildingNumber,
                        .Mesto = blorg.Municipality,
                        .PSC = blorg.PostalCode
                    }
                End If

                '' Vytvor pokladničný doklad
                '' ========================

                Dim druhDokladu = Agenda.VydajDruhDokladu

                '' Vytvor riadok 
                '' ================

                Dim pd As New tPenaznyDennikDoklad(uow) With {
                    .Vydaj = Convert.ToDecimal(blocek.TotalPrice),
                    .AgendaDennik = Agenda,
                    .Zaradeny = True,
                    .Datum = DateTime.Parse(blocek.IssueDate),
                    .PV = ePoklPohyb.Príjem
                }

                Dim druhUctDokladu = uow.GetObjectByKey(Of tDruhUctDokladu)(druhDokladu.Oid)
                ' The flag is switched on only for the DruhDokladu assignment and switched off
                ' right after it.
                pd.AplikacnaLogikaVypnuta = True
                pd.DruhDokladu = druhDokladu
                pd.AplikacnaLogikaVypnuta = False

                ' The document number is taken from DajMaxCisloDokladu for Príjem after the
                ' document kind has been assigned.
                Dim cislo = pd.DajMaxCisloDokladu(ePoklPohyb.Príjem)
                pd.CisloDokladu = cislo
                pd.IdBlocku = blocek.ReceiptId
                pd.PoradoveCisloBlocku = blocek.ReceiptNumber
                pd.DkpBlocku = blocek.CashRegisterCode

                ' Per-call cache of VAT rate records keyed by percentage; a miss is cached too, so
                ' a rate with no record is queried only once.
                Dim dphSadzbyMap As New Dictionary(Of Decimal, tDphSadzba)

                Dim DajDphSadzbu = Function(dph As Decimal) As tDphSadzba
                                       Dim dphSadzba As tDphSadzba = Nothing
                                       If Not dphSadzbyMap.TryGetValue(dph, dphSadzba) Then
                                           dphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", dph))
                                           dphSadzbyMap.Add(dph, dphSadzba)
                                       End If
                                       Return dphSadzba
                                   End Function

                ' Summary mode: one row holds the whole receipt, with a tax base filled for each
                ' VAT type found.
                If sumarnyPokladnicnyDoklad Then
                    '' Vytvor polozky samostatne pre kazde DPH, aby boli ciselne polozky k sebe
                    '' Nechcem aby sa mi zakladZnizena dostala ako podriadeny Znizena2
                    Dim polozkyBlocku As IOrderedEnumerable(Of IGrouping(Of Decimal, ReceiptItemData)) =
                        blocek.Items.GroupBy(Function(i) i.VatRate).OrderByDescending(Function(g) g.Key)

                    '' Poznámka z názvov položiek bločku
                    Dim nazvyPoloziek As String = String.Join(", ", blocek.Items.Select(Function(i) i.Name))
                    ' Collapses whitespace runs and normalizes the separators, for example "Chlieb
                    ' biely ,Mlieko" becomes "Chlieb biely, Mlieko"; the note is then cut to 100
                    ' characters.
                    Dim poznamkaText As String = Regex.Replace(nazvyPoloziek, "\s{2,}", " ")
                    poznamkaText = Regex.Replace(poznamkaText, "\s*,\s*", ", ")
                    poznamkaText = poznamkaText.Trim()

                    '' Riadok polozka 
                    Dim pdPoz = New tPenaznyDennik(uow) With {
                        .DennikDoklad = pd,
                        .Vydaj = Convert.ToDecimal(blocek.TotalPrice),
                        .Organizacia = organizacia,
                        .Poznamka = If(poznamkaText.Length > 100, poznamkaText.Substring(0, 100), poznamkaText),
                        .Datum = DateTime.Parse(blocek.CreateDate)
                    }

                    ' All four bases start at zero, so VAT types that are absent from the receipt
                    ' stay 0.
                    pdPoz.ZakladZakladna = 0D
                    pdPoz.ZakladZnizena = 0D
                    pdPoz.ZakladZnizena2 = 0D
                    pdPoz.ZakladNulova = 0D

                    ' Groups run from the highest rate down; if two rates map to the same VAT type
                    ' and level, the later, lower rate overwrites the fields.
                    For Each bDph In polozkyBlocku
                        Dim dph = bDph.Key
                        ' The group's price sum is passed to DajCenaBezDph with its rate to get
                        ' the base stored for that VAT type.
                        Dim spoluBezDph As Decimal = bDph.Sum(Function(i) i.Price)
                        Dim zaklad As Decimal = PokladnicnyDokladExtensions.DajCenaBezDph(spoluBezDph, dph)
                        Dim dphSadzba = DajDphSadzbu(dph)
                        Dim blPoleznka = bDph.Select(Function(i) i.Name).FirstOrDefault()

                        ' A rate with no matching record leaves dphSadzba as Nothing; reading
                        ' TypDph then throws, and the Catch rolls back and returns the message.
                        Select Case dphSadzba.TypDph
                            Case eDphTyp.Základná
                                pdPoz.DphSadzbaZakladna = dphSadzba
                                pdPoz.ZakladZakladna = zaklad
                            Case eDphTyp.Znížená
                                If dphSadzba.Uroven = eDphUroven.Prvá Then
                                    pdPoz.DphSadzbaZnizena = dphSadzba
                                    pdPoz.ZakladZnizena = zaklad
                                Else
                                    pdPoz.DphSadzbaZnizena2 = dphSadzba
                                    pdPoz.ZakladZnizena2 = zaklad
                                End If
                            Case eDphTyp.Nulová
                                pdPoz.DphSadzbaNulova = dphSadzba
                                ' For the zero rate the base falls back to the group sum when the
                                ' computed base is 0.
                                pdPoz.ZakladNulova = If(zaklad <> 0, zaklad, If(spoluBezDph <> 0, spoluBezDph, 0))
                        End Select
                    Next

                    '' Vyrovnanie celkove DPH
                    Dim rozdiel = blocek.TotalPrice - blocek.Items.Sum(Function(i) i.Price)
                    ' Any gap between the receipt total and the item sum goes into the zero-rate
                    ' base; for example, a total of 10.00 with items summing to 9.98 adds 0.02.
                    If rozdiel <> 0 Then
                        pdPoz.ZakladNulova += rozdiel
                    End If
                Else
                    '' Na kazdu polozku Bločku jeden riadok
                    For Each poz As ReceiptItemData In blocek.Items
                        Dim spoluBezDph As Decimal = poz.Price
                        Dim zaklad As Decimal = PokladnicnyDokladExtensions.DajCenaBezDph(spoluBezDph, poz.VatRate)
                        Dim dphSadzba = DajDphSadzbu(poz.VatRate)

                        '' Riadok položka
                        Dim pdPoz = New tPenaznyDennik(uow) With {
                            .DennikDoklad = pd,
                            .Vydaj = Convert.ToDecimal(poz.Price),
                            .Organizacia = organizacia,
                            .Poznamka = poz.Name,
                            .Datum = DateTime.Parse(blocek.CreateDate)
                        }

                        ' The bases are zeroed for each row, because only the branch chosen below
                        ' fills one of the fields.
                        pdPoz.ZakladZakladna = 0D
                        pdPoz.ZakladZnizena = 0D
                        pdPoz.ZakladZnizena2 = 0D
                        pdPoz.ZakladNulova = 0D

                        Select Case dphSadzba.TypDph
                            Case eDphTyp.Základná
                                pdPoz.DphSadzbaZakladna = dphSadzba
                                pdPoz.SpoluZakladna = poz.Price
                            Case eDphTyp.Znížená
                                If dphSadzba.Uroven = eDphUroven.Prvá Then
                                    pdPoz.DphSadzbaZnizena = dphSadzba
                                    pdPoz.SpoluZnizena = poz.Price
                                Else
                                    pdPoz.DphSadzbaZnizena2 = dphSadzba
                                    pdPoz.SpoluZnizena2 = poz.Price
                                End If
                            Case eDphTyp.Nulová
                                pdPoz.DphSadzbaZakladna = dphSadzba
                                ' Zero-rate items store a base, falling back to the item price
                                ' when the computed base is 0.
                                pdPoz.ZakladNulova = If(zaklad <> 0, zaklad, If(spoluBezDph <> 0, spoluBezDph, 0))
                        End Select
                    Next

                    '' Vyrovnanie celkove DPH
                    Dim rozdiel = blocek.TotalPrice - blocek.Items.Sum(Function(i) i.Price)
                    ' Here the difference becomes its own row at the 0% rate, with the difference
                    ' as its amount, and no organization or date is set on it.
                    If rozdiel <> 0 Then
                        Dim dphSadzba = DajDphSadzbu(0)
                        Dim pdVyrov = New tPenaznyDennik(uow) With {
                                .DennikDoklad = pd,
                                .Poznamka = "centové vyrovnanie",
                                .Vydaj = CType(rozdiel, Decimal)
                        }

                        pdVyrov.DphSadzbaNulova = dphSadzba
                    End If
                End If

                ' The validation messages are copied before the commit or rollback, so they can be
                ' joined into the error result.
                Dim uspech As Boolean = uow.Validacia(0, Nothing, False)
                Dim chyby As List(Of String) = uow.ZoznamValidacnychSprav.ToList()

                If uspech Then
                    uow.CommitTransaction()
                Else
                    uow.RollbackTransaction()
                End If

                ' The returned document is what the caller refreshes the grid for and optionally
                ' opens for editing.
                If uspech Then
                    Return DataResult(Of tPenaznyDennikDoklad).Create(pd)
                Else
                    Return DataResult(Of tPenaznyDennikDoklad).CreateWithErrorMessage(String.Join(Environment.NewLine, chyby))
                End If
            Else
                ' Duplicate receipt: nothing is created and no transaction was started.
                Return DataResult(Of tPenaznyDennikDoklad).CreateWithErrorMessage("Pokladničný doklad už existuje!")
            End If
        Catch ex As Exception
            ' Any exception rolls back and is reported through the result instead of being
            ' rethrown.
            uow.RollbackTransaction()
            Return DataResult(Of tPenaznyDennikDoklad).CreateWithErrorMessage(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Bound to the radio group; Sumarny is 0 and is the default for a new Data instance.
    ''' </summary>
    Private Enum TypPokladnicnehoDokladu
        <Description("Sumárny PD")>
        Sumarny = 0

        <Description("Položkový PD")>
        Polozkovy
    End Enum

    ''' <summary>
    ''' Pomocná trieda pre volby formulára
    ''' </summary>
    Private Class Data
        Implements INotifyPropertyChanged

        Private _blocekId As String
        Private _blocekText As String
        ''' <summary>
        ''' Character pairs applied to every value assigned to BlocekId; each first character is
        ''' replaced by the second.
        ''' </summary>
        Private allReplaceData As (Char, Char)() = New (Char, Char)() {("+"c, "1"c), ("ľ"c, "2"c), ("š"c, "3"c), ("č"c, "4"c), ("ť"c, "5"c), ("ž"c, "6"c), ("ý"c, "7"c), ("á"c, "8"c), ("í"c, "9"c), ("é"c, "0"c), ("="c, "-"c), ("/"c, "-"c)}

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Public Property Agenda As tAgendaPenaznyDennik

        Public Property BlocekId As String
            Get
                Return _blocekId
            End Get

            Set
                ' Nahrad diakritiku vychren (kvoli tomu ze skener cita skokom)
                For Each rep In allReplaceData
                    ' The replacements run in array order on the whole string before it is stored.
                    Value = Value.Replace(rep.Item1, rep.Item2)
                Next

                _blocekId = Value
                ' Raises PropertyChanged so the bound ID editor shows the replaced text.
                NotifyPropertyChanged()
            End Set
        End Property

        Public Property BlocekText As String
            Get
                Return _blocekText
            End Get

            Set
                ' Raises PropertyChanged so the memo shows the receipt text or error set from
                ' code.
                _blocekText = Value
                NotifyPropertyChanged()
            End Set
        End Property

        ''' <summary>
        ''' The remaining properties are plain auto-properties, so changes to them reach the form
        ''' only through the editor bindings and raise no notification.
        ''' </summary>
        Public Property TypPokladnicnehoDokladu As TypPokladnicnehoDokladu

        Public Property ZalozitOrganizaciu As Boolean

        Public Property OtvoritVytvorenyPokladnicnyDoklad As Boolean

        ''' <summary>
        ''' CallerMemberName fills in the calling property's name, so the setters pass no argument.
        ''' </summary>
        Private Sub NotifyPropertyChanged(<CallerMemberName> Optional propertyName As String = Nothing)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Class
End Namespace
