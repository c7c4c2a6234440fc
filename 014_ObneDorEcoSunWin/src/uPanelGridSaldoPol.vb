' Shows the items of a ledger balance (tSaldoPol rows, either a charge or a payment) in a grid and
' carries the actions on them. Event handlers decide which edit form opens, block edits or deletes
' that break ledger rules, and route cash payments through the fiscal printer. For a cash payment
' the flow is: check the document, ask for the amount, ask for a return reference if needed, start
' the fiscal device, save a receipt, then hand it to VolajVolbu, which can reject it. Every fiscal
' call is preceded by a device start and a check that selling is possible. Two maintenance
' routines work in their own units of work: one aligns payment dates with their source documents,
' and one adds missing cash journal lines to SHOP closings. Text comparison is case-insensitive,
' so property paths such as "Ucet" match in any letter case.
Option Compare Text

Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Utilita
Imports ObneDor.Fw.Win
Imports ObneDor.Xapi

''' <summary>
''' Implements iFiscalEcoSunForm so that code working with fiscal forms can reach this panel's data
''' context, its fiscal object and its fiscal start routine.
''' </summary>
Public Class uPanelGridSaldoPol
    Implements iFiscalEcoSunForm

    Public JeGridSaldoPolozkove As Boolean = False

    Public Sub New()
        InitializeComponent()
        AddHandler BarButtonItemOpravaShopUzavierkyChybajucaPokladna.ItemClick, AddressOf OpravaShopUzavierkyChybajucaPokladna_part1
    End Sub

    ''' <summary>
    ''' The focused grid row as a tSaldoPol, or Nothing when no row is focused. The CType fails if
    ''' the focused object is of another type.
    ''' </summary>
    Public ReadOnly Property EditSaldoPol As tSaldoPol
        Get
            If (Me.FocusedObject Is Nothing) Then Return Nothing
            Return CType(Me.FocusedObject, tSaldoPol)
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataEcosun Implements iFiscalEcoSunForm.ADE
        Get
            Return oAplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Read again from the shared application data on every access. The start in
    ''' FiscalInicializacia and the later calls made through this property therefore reach whatever
    ''' object that call returns at the time.
    ''' </summary>
    Private ReadOnly Property Fiscal As FiscalEcoSun Implements iFiscalEcoSunForm.Fiscal
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal()
        End Get
    End Property

    ''' <summary>
    ''' Interface entry point. It runs the checks against this panel's own data context.
    ''' </summary>
    Private Function FiscalInicializacia() As Boolean Implements iFiscalEcoSunForm.FiscalInicializacia
        Return FiscalInicializacia(ADE)
    End Function

    ''' <summary>
    ''' Returns True only when three checks pass in this order: the SHOP licence, a successful
    ''' device start, and a printer state that allows selling. Each failure shows its own message
    ''' and returns False, so callers only need to stop.
    ''' </summary>
    Private Function FiscalInicializacia(pADE As AplikaciaDataEcosun) As Boolean
        Dim Err As String = String.Empty

        If pADE.Licencie.AppSHOP = False Then
            Info.Zakaz("Nemáte zapnutý modul SHOP - hotovostný doklad typu 202 vyžaduje zápis do eKasy.")
            Return False
        End If

        ' Start and end of the wait indicator use the same condition, so the indicator is always
        ' closed when it was opened. The result of Start is kept so it can be checked after the
        ' indicator closes.
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, FindForm)
        Dim lOK As Boolean = Fiscal.Start(ADE, False, Err)
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then AplikaciaWin.WaitKolieskoAKratkyTextEnd()

        If lOK = False Then
            Info.Zakaz(Err)
            Return False
        End If
        If Fiscal.JeMoznyPredaj() = False Then
            Info.Vystraha("Fiškálna tlačiareň nie je v stave umožňujúcom predaj!")
            Return False
        End If

        Return True
    End Function

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorSaldo
    End Sub

    ''' <summary>
    ''' Mass change and the SHOP-closing repair button are always shown. The new-charge button
    ''' depends on the JU licence.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        If ADE.Licencie.AppJU Then BarButtonItemNovyPredpis.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else BarButtonItemNovyPredpis.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        BarButtonItemOpravaShopUzavierkyChybajucaPokladna.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub

    Public Overrides Sub HromadnaZmena()
        Dim lframe As New HromadnaZmenaData(Me)
        lframe.ShowDialog()
    End Sub

    Private Sub uPanelGridSaldoPol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer so that no application data is touched at design time.
        If Fw.Base.Systemove.IsDesignMode = True Then Exit Sub

        PridajPolozkyNaHlavnyBar(BarTlacitka, 2)
    End Sub

    Public Sub InicializaciaHotovostneUhrady()
        ' Shown only when the SHOP module is on together with Pu or Ju. For example, Pu=False,
        ' Ju=True, Shop=True shows the button, and Shop=False hides it. The Ctrl+F6 shortcut
        ' checks this same visibility.
        BarButtonItemHotovostnaUhrada.Visibility = IIf((ADE.SpolocneAppData.Moduly.Pu Or ADE.SpolocneAppData.Moduly.Ju) And ADE.SpolocneAppData.Moduly.Shop, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
    End Sub

    ''' <summary>
    ''' Runs before the edit form opens. Setting nespusti to True stops the form. The first two
    ''' checks set the flag without leaving, so later checks still run and can show more warnings.
    ''' </summary>
    Private Sub PredEditForm_PredEditFormCreate(EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        'pomocky
        Dim lUhrada As tDokladPEVE
        Dim lVydajkaNoviny As tDokladVE
        Dim lParametre As MostikParams
        Dim lDoklad As tParagon
        Dim uow As UnitOfWorkEcoSun

        ' Only documents are checked. Any other parent lets the form open unchanged.
        If ParentObject Is Nothing OrElse Not TypeOf ParentObject Is tDoklad Then Exit Sub

        If CType(ParentObject, tDoklad).TypNorritec = eTypNorritec.Zalohy Then
            nespusti = True
            Info.Vystraha("Úhradu je možné pridať len k faktúre/predfaktúre.")
        End If

        If TypeOf ParentObject Is tDokladODPFV Then
            ' If any link in the ?. chain is Nothing, the comparison yields Nothing and the If
            ' treats it as False, so the form is not blocked.
            If CType(ParentObject, tDokladODPFV)?.Typ?.ProtiTypObjFa?.TypPohybu.Kod = 202 Then
                nespusti = True
                Info.Vystraha($"Úhradu nie je možné pridať k predfaktúre typu '{CType(ParentObject, tDokladODPFV).Typ.Kod.ToString}'," _
                    , "pretože je prepojená s hotovostným dokladom typu '202'.")
            End If
        End If

        If TypeOf ParentObject Is tDokladPEVE Then
            lUhrada = CType(ParentObject, tDokladPEVE)

            ' Payments of a daily closing can only be viewed, unless the Efn flag is set.
            If lUhrada.JeUzavierka AndAlso EditMod <> Fw.Win.EditMod.Pohlad AndAlso ADE.SpolocneAppData.Efn = False Then
                Info.Vystraha("Úhrady dennej uzávierky nie je možné meniť.")
                nespusti = True
                Exit Sub
            End If

            ' For a new or Beh mode on an issue document, the document is loaded again into a
            ' fresh unit of work. Later changes, such as overwritten dates, are then saved through
            ' that unit and not through the grid's session.
            If (EditMod = Fw.Win.EditMod.Novy Or EditMod = Fw.Win.EditMod.Beh) AndAlso TypeOf ParentObject Is tDokladVE Then
                uow = New UnitOfWorkEcoSun(ADE)
                lVydajkaNoviny = uow.FindObjectByOid(Of tDokladVE)(ParentObject.Oid, False)
                If lVydajkaNoviny Is Nothing Then
                    nespusti = True
                    Exit Sub
                End If

                ' This branch converts the document into a SHOP receipt instead of opening the
                ' payment form.
                If lVydajkaNoviny.JeDesiatka Then
                    If lVydajkaNoviny.Paragony.Count > 0 Then
                        lDoklad = lVydajkaNoviny.Paragony(0)

                        ' Only the first receipt is checked. A state of "U" means it is already
                        ' closed, so the conversion is refused.
                        If lDoklad.Stav = "U"c Then
                            'Prevod do SHOP v rámci práce s modulom Predaj z novín do SHOP bol vykonaný, nie je možný opätovný prevod!
                            Info.Vystraha("Opätovný prevod do SHOP nie je možný, bloček je už uzatvorený!")
                            nespusti = True
                            Exit Sub
                        End If
                    End If

                    If lVydajkaNoviny.MaUzatvorenyParagonZFoxky Then
                        Info.Vystraha("Opätovný prevod do SHOP nie je možný, bloček bol uzatvorený v starom programe!")
                        nespusti = True
                        Exit Sub
                    End If

                    ' All three dates must equal today. For example, Datum today with DatumV
                    ' yesterday lands in Else, and the user chooses between stopping and
                    ' overwriting all three with Now.
                    If lVydajkaNoviny.Datum.Date = lVydajkaNoviny.DatumDanPln.Date And
                       lVydajkaNoviny.Datum.Date = lVydajkaNoviny.DatumV.Date And
                       lVydajkaNoviny.Datum.Date = Now.Date Then
                    Else
                        If Info.Yn("Prevod do SHOP: Dátumy na doklade sa nezhodujú s aktuálnym dátumom!",
                                   "Prepísať dátumy na aktuálny dátum a pokračovať?") = False Then
                            nespusti = True
                            Exit Sub
                        Else
                            lVydajkaNoviny.Datum = Now
                            lVydajkaNoviny.DatumDanPln = Now
                            lVydajkaNoviny.DatumV = Now
                        End If
                    End If

                    ' The fiscal device must be started and able to sell before the receipt is
                    ' built.
                    If FiscalInicializacia() = False Then
                        nespusti = True
                        Exit Sub

                    End If
                    ' The receipt is built from the document, then the document is saved with any
                    ' overwritten dates before VolajVolbu gets the receipt's Oid.
                    lDoklad = Fiscal.VratParagonFaktura(lVydajkaNoviny)
                    lVydajkaNoviny.SaveAndCommit()

                    Dim lParam = New MostikParams
                    lParam.ParagonOid = lDoklad.Oid
                    lParam.ParentObject = lVydajkaNoviny

                    MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, VolbaFENREVEL.PredajNoviny_Faktura, lParam)

                    ' refresh
                    If ParentPanel IsNot Nothing Then ParentPanel.RefreshGrid()

                    ' nikdy nie preklikne dopredu
                    nespusti = True
                    ' This branch always ends with nespusti True: the form never opens, because
                    ' the conversion was done by the call above.
                    Exit Sub
                End If
            End If

            ' For invoices, VolajVolbu answers in Odpoved whether the object has invoice links.
            ' That answer becomes the block flag directly, and the parent grid is refreshed only
            ' when blocking.
            If lUhrada.JeFA() Then
                Dim lMostikParam = New MostikParams

                lMostikParam.ParentObject = lUhrada
                lMostikParam.Odpoved = False
                lMostikParam.editmode = EditMod

                MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, VolbaFENREVEL.ObjektHasAnyFaConnection, lMostikParam)
                nespusti = lMostikParam.Odpoved

                If nespusti Then
                    If ParentPanel IsNot Nothing Then ParentPanel.RefreshGrid()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses the edit form. An existing item opens the charge or the payment form by its Typ, and
    ''' any other Typ leaves EditForm as it was. A new item always opens the payment form; new
    ''' charges go through the new-charge button, which opens EditSaldoPredpis itself.
    ''' </summary>
    Private Sub uPanelGridKarta_PredEditFormCreate(EDP As [EditDetailParametre]) Handles Me.PredEditFormCreate

        If EDP.EditMod <> EditMod.Novy Then
            If EDP.EditObject Is Nothing Then Exit Sub

            Dim vSaldopol As tSaldoPol = CType(EDP.EditObject, tSaldoPol)

            If vSaldopol.Typ = eSaldoPolTyp.Predpis Then
                EditForm = GetType(EditSaldoPredpis)

            ElseIf vSaldopol.Typ = eSaldoPolTyp.Úhrada Then
                EditForm = GetType(EditSaldoUhrada)
            End If
        ElseIf EDP.EditMod = EditMod.Novy Then
            EditForm = GetType(EditSaldoUhrada)
        End If
    End Sub

    ''' <summary>
    ''' Delete rules: charges are never deleted, and manually entered payments are never deleted. A
    ''' payment with a receipt Oid is deleted only after the user confirms. Any other item is
    ''' deleted without a question.
    ''' </summary>
    Private Sub uPanelGridUzivatel_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        Dim polozka As tSaldoPol = CType(DeleteObject, tSaldoPol)

        If polozka.Typ = eSaldoPolTyp.Predpis Then
            HlaskaMazania.Add("Predpis norritec nie je možné vymazať!")
            CancelDelete = True

        Else
            If polozka.ManualneZadane Then
                HlaskaMazania.Add("Manuálne zadané položky norritec nie je možné vymazať, len vynulovať voľbou (Shift+F4) alebo zmazať hlavičku norritec!")
                CancelDelete = True

            Else
                If polozka.ParagonOid <> Guid.Empty Then
                    ' The splash is closed before the question is asked.
                    AplikaciaWin.SplashClose(False)

                    If Info.Yn("Úhrada bola prevedená do registračnej pokladnice, pokračovať?") = False Then
                        CancelDelete = True
                        Exit Sub

                    Else
                    End If
                Else
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Opens the source document only for balances of agenda -1, -2, InéPohľadávky or InéZaväzky.
    ''' Afterwards the item is reloaded and its row redrawn, so changes made in the opened document
    ''' appear in the grid.
    ''' </summary>
    Private Sub UkazDoklad()
        Dim lParam As MostikParams

        If EditSaldoPol Is Nothing Then Exit Sub

        If EditSaldoPol.Saldo.Agenda = -1 Or EditSaldoPol.Saldo.Agenda = eSaldoAgenda.InéPohľadávky Or EditSaldoPol.Saldo.Agenda = eSaldoAgenda.InéZaväzky Or EditSaldoPol.Saldo.Agenda = -2 Then
            lParam = New MostikParams
            lParam.ParentObject = EditSaldoPol.Saldo
            MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, VolbaFENREVEL.MostikDoklad, lParam)

            EditSaldoPol.DeepReload(False)
            GridView.RefreshRow(GridView.FocusedRowHandle)
        End If
    End Sub

    ''' <summary>
    ''' Takes the Oid, not the object, and loads the item and its receipt into a new unit of work.
    ''' The receipt must exist and be closed ("U") before the fiscal device is started and the
    ''' payment-means change is handed to VolajVolbu.
    ''' </summary>
    Private Sub HotovostnaUhradaParagonZmenaPlatidiel(pSadloPolOid As Guid)
        Dim lParagon As tParagon
        Dim LSaldoPol As tSaldoPol

        Dim uow = New UnitOfWorkEcoSun(ADE)
        LSaldoPol = uow.FindObjectByOid(Of tSaldoPol)(pSadloPolOid, False)
        If LSaldoPol Is Nothing Then Exit Sub

        If LSaldoPol.ParagonOid.IsEmpty Then
            Info.Vystraha("Zmena platidiel je možná len pre úhradu prevedenú do SHOP!")
            Exit Sub
        End If

        lParagon = uow.FindObjectByOid(Of tParagon)(LSaldoPol.ParagonOid, False)
        If lParagon Is Nothing Then
            Info.Vystraha("Zmena platidiel nie je možná, bloček nie je možné nájsť!")
            Exit Sub
        End If

        If lParagon.Stav <> "U"c Then
            Info.Vystraha("Zmena platidiel nie je možná, bloček nie je uzatvorený!")
            Exit Sub
        End If

        If FiscalInicializacia() = False Then Exit Sub

        Dim lParametre As New MostikParams With {.ParagonOid = lParagon.Oid}
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, VolbaFENREVEL.Shop_Zmena_platidiel, lParametre)

    End Sub


    ''' <summary>
    ''' Shared so it can run without this panel; the application, the object, the fiscal object and
    ''' the owner form all come in as parameters. Each check that fails shows a message and returns.
    ''' Nothing is saved before the receipt at the end.
    ''' </summary>
    Public Shared Sub HotovostnaUhradaCezSHOP(pAppWin As AplikaciaWin, pObjekt As XPObjectObneDor, pFiscal As FiscalEcoSun, pMeFindForm As Form)
        ' Lokalne parmetre
        Dim lParagon As tParagon = Nothing
        Dim lDoklad As tDoklad = Nothing
        Dim lSaldo As tSaldo = Nothing

        Dim suma As Decimal
        Dim mnozstvo As Decimal = 1

        Dim lStornoInfo As (Datum As DateTime, Cislo As Integer, Uid As String) = (Date.MinValue, 0, String.Empty)
        Dim uow As UnitOfWorkEcoSun
        Dim AWE As AplikaciaWinEcoSun
        Dim ADE As AplikaciaDataEcosun
        Dim Err As String = String.Empty

        If pObjekt Is Nothing Then Exit Sub

        ' Data context for the current year and month. The payment is always booked in today's
        ' period, whatever period the calling panel shows.
        AWE = CType(DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(pAppWin.AplikaciaData, Now.Year, Now.Month, pAppWin.AplikaciaData.ROT.Aplikacia).odkazAplikaciaWin, AplikaciaWinEcoSun)
        ADE = AWE.AplikaciaData

        ' A cash register for cash payments must be set in the sales parameters.
        If (ADE.Nastavenia.PocitacShop.UhradaPokladna.IsEmpty) Then
            Info.Vystraha("V parametroch predaja nie je zadaná pokladňa pre hotovostné úhrady!")
            Exit Sub
        End If

        ' Accepts an issue document or an advance invoice directly, or a balance whose document is
        ' of one of those two types. Any other object leaves lDoklad as Nothing.
        If lDoklad Is Nothing AndAlso TypeOf pObjekt Is tDokladVE Then lDoklad = CType(pObjekt, tDokladVE)
        If lDoklad Is Nothing AndAlso TypeOf pObjekt Is tDokladODPFV Then lDoklad = CType(pObjekt, tDokladODPFV)
        If lDoklad Is Nothing AndAlso TypeOf pObjekt Is tSaldo Then
            lSaldo = CType(pObjekt, tSaldo)
            If TypeOf lSaldo.Doklad Is tDokladVE Then lDoklad = lSaldo.Doklad
            If TypeOf lSaldo.Doklad Is tDokladODPFV Then lDoklad = lSaldo.Doklad
        End If

        ' Reloaded so that the amounts used below come from the database, not from a stale
        ' session.
        If lDoklad IsNot Nothing Then lDoklad.Reload()
        If lSaldo IsNot Nothing Then lSaldo.Reload()

        ' One check covers three cases: a missing document, a missing type and a missing movement.
        ' The message then tells a missing document apart from a document without a movement.
        If lDoklad?.Typ?.TypPohybu Is Nothing Then
            If lDoklad Is Nothing Then
                Info.Zakaz("Saldo nemá doklad - nie je možné vytvoriť hotovostnú úhradu cez túto funkciu." &
                           " Vytvorte nový záznam úhrady cez F5/biely list a zvoľte formu úhrady ""hotovosť""")
            Else : Info.Zakaz("Doklad norritec nemá typ pohybu - nie je možné vytvoriť hotovostnú úhradu")
            End If

            Exit Sub
        End If

        If lDoklad.Typ.TypPohybu.Kod = 202 Then
            Info.Vystraha("Úhradu dokladu typu ""202"" je možné vykonať len tým, že sa doklad otvorí a opätovne uloží!")
            Exit Sub
        End If

        If lDoklad.Saldo Is Nothing Then
            Info.Vystraha("Doklad nemá saldo!")
            Exit Sub
        End If

        If lDoklad.Typ.ZakazUhradyCezShop Then
            Info.Vystraha("Na type je zakázaná úhrada cez SHOP!")
            Exit Sub
        End If

        ' The open amount is charge minus payment. Charge 100 and payment 100 give 0, and charge
        ' 100 with payment 120 gives -20; both ask before going on. Charge -50 with payment 0
        ' gives -50 and asks nothing, because nothing has been paid yet.
        suma = lDoklad.Saldo.Predpis - lDoklad.Saldo.Uhrada
        If suma = 0 OrElse (suma < 0 AndAlso lDoklad.Saldo.Uhrada <> 0) Then
            If Not Info.Yn("Doklad je uhradený v plnej výške!",
                           "Pokračovať v úhrade cez SHOP?") Then Exit Sub
        End If

        ' The user may edit the amount, shown with format C2. A cancelled dialog or an amount of 0
        ' stops here.
        If Not Info.ZadajCislo("Úhrada cez SHOP", "Úhrada", suma, suma, "C2") Then
            Info.Zakaz("Úhrada nevytvorená")
            Exit Sub
        ElseIf suma = 0 Then
            Info.Zakaz("Suma je 0.00 - úhrada nevytvorená")
            Exit Sub
        End If

        ' Asks for the return reference only for a credit note or a negative amount. False keeps
        ' the sign of suma, so a negative amount reaches the receipt as entered.
        lStornoInfo = DajStornoInfoPriHotovostnychUhradach(AWE, lDoklad, mnozstvo, suma, False)


        ' Same start sequence as FiscalInicializacia, but run on pFiscal with the current-period
        ' context and without the SHOP licence check.
        If pFiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, pMeFindForm)
        Dim lOK As Boolean = pFiscal.Start(ADE, False, Err)
        If pFiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then AplikaciaWin.WaitKolieskoAKratkyTextEnd()

        If lOK = False Then
            Info.Zakaz(Err)
            Exit Sub
        End If
        If pFiscal.JeMoznyPredaj() = False Then
            Info.Vystraha("Fiškálna tlačiareň nie je v stave umožňujúcom predaj!")
            Exit Sub
        End If

        ' The receipt is committed before VolajVolbu, so the Oid passed in already exists in the
        ' database.
        uow = New UnitOfWorkEcoSun(ADE)
        lParagon = pFiscal.VratParagonUhradaDokladuHotovostna(uow, lDoklad, suma, mnozstvo, lStornoInfo)

        If lParagon Is Nothing Then Exit Sub
        lParagon.SaveAndCommit()

        Dim lParam = New MostikParams With {
            .ParagonOid = lParagon.Oid, .ParentObject = lDoklad, .Odpoved = False}
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(AWE, VolbaFENREVEL.PredajUhrada, lParam)

        ' Odpoved stays False unless the call confirms the sale. An unconfirmed receipt is
        ' reloaded and deleted again, so no orphan receipt remains.
        If lParam.Odpoved = False Then
            lParagon.DeepReload(False)
            lParagon.Delete()
            lParagon.SaveAndCommit()
        Else
            ' With the Kaktus flag, orders linked to the document that have a source order are
            ' marked as done. The cast requires the document to be a tDokladFS.
            If ADE.SpolocneAppData.Kaktus Then
                For Each objednavka As tDokladOPF2FS In CType(lDoklad, tDokladFS).Objednavky
                    Dim objednavkaObj As tDokladOPF = objednavka.Objednavka
                    If objednavkaObj?.ZdrojDokladOpf IsNot Nothing Then
                        objednavkaObj.StavOBJ = tDokladOPF.eStavObjednavky.Vybavena
                        objednavkaObj.SaveAndCommit()
                    End If
                Next
            End If

        End If
    End Sub


    ''' <summary>
    ''' Pays the parent object of this panel, then refreshes the parent grid so the new payment
    ''' shows.
    ''' </summary>
    Private Sub HotovostnaUhrada()

        HotovostnaUhradaCezSHOP(oAplikaciaWin, ParentObject, Fiscal, FindForm)

        If ParentPanel IsNot Nothing Then ParentPanel.RefreshGrid()

    End Sub

    ''' <summary>
    ''' Opens the return-reference dialog with empty fields. Only fields the user filled are copied,
    ''' and a cancelled dialog returns the defaults. For example, entering only number 15 gives
    ''' (MinValue, 15, "").
    ''' </summary>
    Public Shared Function DajStornoInfoPriHotovostnychUhradach(AWE As AplikaciaWinEcoSun) As (Datum As DateTime, Cislo As Integer, Uid As String)
        Dim pDatum As DateTime = DateTime.MinValue
        Dim pCislo As Integer = 0
        Dim pUid As String = String.Empty

        Dim lFormVratenie = New ShopPredajReferenciaVratenie(AWE, Form.ActiveForm, pDatum, pCislo, pUid, True, False)
        Dim lStornoInfo As (Datum As DateTime, Cislo As Integer, Uid As String) = (Date.MinValue, 0, String.Empty)

        If lFormVratenie.ShowDialog() = DialogResult.OK Then
            If lFormVratenie.Datum <> Date.MinValue Then lStornoInfo.Datum = lFormVratenie.Datum
            If lFormVratenie.Cislo <> 0 Then lStornoInfo.Cislo = lFormVratenie.Cislo
            If lFormVratenie.Uid.IsNotEmpty Then lStornoInfo.Uid = lFormVratenie.Uid

        End If

        Return lStornoInfo
    End Function

    ''' <summary>
    ''' The source is the balance's document, or the balance itself when it has none. The amount is
    ''' the item's payment. Because the sign is not flipped, the changes to the local amount and
    ''' quantity made through ByRef are dropped.
    ''' </summary>
    Public Shared Function DajStornoInfoPriHotovostnychUhradach(AWE As AplikaciaWinEcoSun, uhrada As tSaldoPol) As (Datum As DateTime, Cislo As Integer, Uid As String)
        Dim zdroj As XPObjectObneDor = uhrada.Saldo.Doklad
        If zdroj Is Nothing Then zdroj = uhrada.Saldo
        Dim suma As Decimal = uhrada.Uhrada
        Dim mnozstvo As Decimal = 1
        Return DajStornoInfoPriHotovostnychUhradach(AWE, zdroj, mnozstvo, suma, False)
    End Function

    ''' <summary>
    ''' Asks for a return reference only for a credit note (Dobropis) or a negative amount. In every
    ''' other case it returns the default tuple without showing anything. mnozstvo and suma are
    ''' ByRef so that the sign flip at the end reaches the caller.
    ''' </summary>
    Public Shared Function DajStornoInfoPriHotovostnychUhradach(AWE As AplikaciaWinEcoSun, zdroj As XPObjectObneDor, ByRef mnozstvo As Decimal, ByRef suma As Decimal, akTrebaPrehodZnamienkaSum As Boolean) As (Datum As DateTime, Cislo As Integer, Uid As String)
        Dim lDoplnitStornoInfo As Boolean = False
        If TypeOf zdroj Is tDoklad Then
            lDoplnitStornoInfo = CType(zdroj, tDoklad).Dobropis OrElse suma < 0

        ElseIf TypeOf zdroj Is tSaldo Then
            lDoplnitStornoInfo = CType(zdroj, tSaldo).Dobropis OrElse suma < 0

        End If


        Dim lStornoInfo As (Datum As DateTime, Cislo As Integer, Uid As String) = (Date.MinValue, 0, String.Empty)

        If lDoplnitStornoInfo Then
            Dim queryDoklad As tDokladVE = Nothing
            Dim queryDokladOdpfv As tDokladODPFV = Nothing
            Dim paragonProtiDoklad As tParagon = Nothing

            'ak dokladVE ma povodne cislo, skusam najst tDokladVE podla povodneho cisla
            If TypeOf zdroj Is tDokladVE Then
                Dim dokladVE As tDokladVE = CType(zdroj, tDokladVE)
                If dokladVE.CisloPovodnejFA.IsNotEmpty AndAlso Long.TryParse(dokladVE.CisloPovodnejFA, Nothing) Then
                    queryDoklad = New XPQuery(Of tDokladVE)(zdroj.Uow).Where(Function(x) x.CisloFa = CLng(dokladVE.CisloPovodnejFA)).FirstOrDefault

                    If queryDoklad IsNot Nothing Then
                        'ak najdem protidoklad, skusam najst paragon jeho uzavierky
                        paragonProtiDoklad = New XPQuery(Of tParagon)(zdroj.Uow).Where(Function(x) x.DokladUzavierky Is queryDoklad).FirstOrDefault

                    End If
                End If


            ElseIf TypeOf zdroj Is tDokladODPFV Then
                Dim dokladODPFV As tDokladODPFV = CType(zdroj, tDokladODPFV)
                ' For an advance invoice the original order number is looked up the same way, but
                ' no receipt is searched for.
                If dokladODPFV.CisloPovodnejOBJ.IsNotEmpty AndAlso Long.TryParse(dokladODPFV.CisloPovodnejOBJ, Nothing) Then
                    queryDokladOdpfv = New XPQuery(Of tDokladODPFV)(zdroj.Uow).Where(Function(x) x.CisloOBJ = CLng(dokladODPFV.CisloPovodnejOBJ)).FirstOrDefault
                End If
            End If


            Dim storno_datum As DateTime = DateTime.MinValue, storno_cislo As Long = 0, storno_uid As String = String.Empty
            ' Prefill order: the receipt (date, number and Uid) comes first, then the original
            ' invoice (date and CisloFa without Uid), then the original order. If none was found,
            ' the dialog opens empty.
            If paragonProtiDoklad IsNot Nothing Then
                storno_datum = CType(paragonProtiDoklad, tDokladFenrevelShop).Datum
                storno_cislo = paragonProtiDoklad.CisloDokladu
                storno_uid = paragonProtiDoklad.Uid

            ElseIf queryDoklad IsNot Nothing Then
                storno_datum = CType(queryDoklad, tDokladFenrevelShop).Datum
                storno_cislo = CType(queryDoklad, tDokladFS).CisloFa
                storno_uid = String.Empty

            ElseIf queryDokladOdpfv IsNot Nothing Then
                'ak query doklad bola preddokladova faktura, vtedy doplnit o jej cislo do nasledujuceho dialogu
                storno_datum = CType(queryDokladOdpfv, tDokladFenrevelShop).Datum
                storno_cislo = CType(queryDokladOdpfv, tDokladOPF).CisloOBJ
                storno_uid = String.Empty

            End If

            Dim lFormVratenie = New ShopPredajReferenciaVratenie(AWE, Form.ActiveForm, storno_datum, storno_cislo, storno_uid, True, False)

            If lFormVratenie.ShowDialog() = DialogResult.OK Then
                If lFormVratenie.Datum <> Date.MinValue Then lStornoInfo.Datum = lFormVratenie.Datum
                If lFormVratenie.Cislo <> 0 Then lStornoInfo.Cislo = lFormVratenie.Cislo
                If lFormVratenie.Uid.IsNotEmpty Then lStornoInfo.Uid = lFormVratenie.Uid

            End If

            ' With the flag set, a negative amount becomes positive and the quantity turns
            ' negative. For example, suma -30 and mnozstvo 1 become 30 and -1. The callers in this
            ' file pass False.
            If suma < 0 AndAlso akTrebaPrehodZnamienkaSum Then
                suma *= -1
                mnozstvo *= -1
            End If
        End If

        Return lStornoInfo
    End Function


    Private Sub BarButtonItemPrvDokl_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrvDokl.ItemClick
        UkazDoklad()
    End Sub

    ''' <summary>
    ''' Each shortcut checks the same visibility or enabled state as its bar button, so a key can
    ''' only do what the matching button allows.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F6 'Ctrl-F6
                    If BarButtonItemHotovostnaUhrada.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then HotovostnaUhrada()

                Case Keys.Q 'Ctrl-Q
                    If BarButtonItemServisOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then SpolFunES.ServisnaOpravaDokladu(Me.FocusedObject, Me.oAplikaciaWin, Me)

            End Select

        ElseIf Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F7 'F7 - povodny doklad
                    If BarButtonItemPrvDokl.Enabled Then UkazDoklad()

            End Select

        ElseIf Not e.Control And Not e.Alt And e.Shift Then
            Select Case e.KeyCode

                Case Keys.F6 'Shift+F6 - hlavicka saldo
                    If BarButtonItemSaldo.Enabled Then urobUhraduSaldo(eAkeSaldo.Saldo)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Needs a focused item, because its balance is passed on. After the balance action the parent
    ''' grid is refreshed.
    ''' </summary>
    Private Sub urobUhraduSaldo(CoRobit As eAkeSaldo)
        uPanelGridSaldo.UhraduSaldo(CoRobit, Me.oAplikaciaWin, Nothing, Me.ObjectType, EditSaldoPol.Saldo)
        If Not IsNothing(ParentPanel) Then ParentPanel.RefreshGrid()
    End Sub
    ''' <summary>
    ''' Opens the payment orders of the focused item's balance, then reloads this grid.
    ''' </summary>
    Private Sub BarButtonItemPrikNauhr_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrikNauhr.ItemClick
        If EditSaldoPol?.Saldo IsNot Nothing Then
            Dim lGrid As New GridPrikazyNaUhradu(Me.oAplikaciaWin, EditSaldoPol.Saldo.Oid)
            lGrid.ShowDialog()

            Me.RefreshGrid()
        End If
    End Sub

    Private Sub BarButtonItemSaldo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSaldo.ItemClick
        urobUhraduSaldo(eAkeSaldo.Saldo)
    End Sub

    ''' <summary>
    ''' Ignores the type passed in and always uses the filter model of this panel.
    ''' </summary>
    Public Overrides Sub inicializeAccordinFP(lFilteringModel As Type)
        MyBase.inicializeAccordinFP(GetType(uPanelGridSaldoPol.FilteringModelSaldoPol))
    End Sub

    ''' <summary>
    ''' Raised while the filter UI writes its criteria into the data source and lowered right after,
    ''' so it is nonzero only during that assignment.
    ''' </summary>
    Private criteriaChangedFromFilteringUI As Integer = 0
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    Private Sub filteringUIContext_FilterCriteriaChanged(sender As Object, e As FilterCriteriaChangedEventArgs) Handles filteringUIContext.FilterCriteriaChanged
        criteriaChangedFromFilteringUI += 1
        ' The criteria from the filter panel become the data source's fixed filter, which the
        ' range queries below also use.
        If Not IsNothing(DataSource) Then DataSource.FixedFilterCriteria = e.FilterCriteria
        criteriaChangedFromFilteringUI -= 1
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' Only the account field gets lookup data, the analytic accounts loaded in this panel's
    ''' session.
    ''' </summary>
    Sub filteringUIContext_QueryLookupData(sender As Object, e As QueryLookupDataEventArgs) Handles filteringUIContext.QueryLookupData
        If e.PropertyPath = "Ucet" Then
            e.Result.DataSource = New XPCollectionSun(Of tUcetAnalytika)(Uow)
        End If
    End Sub

#Enable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' Slider bounds for amount and date are computed with min and max aggregates under the current
    ''' fixed filter. For example, visible payments of 5 to 900 give a range of 5 to 900, not the
    ''' whole table.
    ''' </summary>
    Sub filteringUIContext_QueryRangeData(sender As Object, e As QueryRangeDataEventArgs) Handles filteringUIContext.QueryRangeData
        If e.PropertyPath = "Uhrada" Then
            e.Result.Minimum = Uow.Evaluate(Of tSaldoPol)(CriteriaOperator.Parse("min(Uhrada)"), DataSource.FixedFilterCriteria)
            e.Result.Maximum = Uow.Evaluate(Of tSaldoPol)(CriteriaOperator.Parse("max(Uhrada)"), DataSource.FixedFilterCriteria)
        End If
        If e.PropertyPath = "Datum" Then
            e.Result.Minimum = Uow.Evaluate(Of tSaldoPol)(CriteriaOperator.Parse("min(Datum)"), DataSource.FixedFilterCriteria)
            e.Result.Maximum = Uow.Evaluate(Of tSaldoPol)(CriteriaOperator.Parse("max(Datum)"), DataSource.FixedFilterCriteria)
        End If
    End Sub


    ''' <summary>
    ''' Fields of the side filter panel, all grouped under one heading. The property names must
    ''' match the paths checked in QueryLookupData and QueryRangeData.
    ''' </summary>
    Public Class FilteringModelSaldoPol
        Inherits bFilteringModel

        Private Const Main = "Hlavné parametre"

        <Display(GroupName:=Main)>
        <FilterLookup(10, ValueMember:="Oid", DisplayMember:="Ucet", EditorType:=LookupUIEditorType.ComboBox)>
        Public Property Typ As Guid

        <Display(GroupName:=Main)>
        <FilterRange(0, 170000)>
        <DataType(DataType.Currency)>
        Public Property Uhrada As Decimal

        <Display(GroupName:=Main)>
        <DataType(DataType.Date)>
        <ComponentModel.DataAnnotations.DisplayFormat(ApplyFormatInEditMode:=True, DataFormatString:="dd.MM.yyyy", ConvertEmptyStringToNull:=True)>
        Public Property Datum As Date
    End Class

    ''' <summary>
    ''' Shows the contacts of the focused item.
    ''' </summary>
    Private Sub BarButtonItemKontacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKontacia.ItemClick
        Dim lGrid As New GridKontacia(Me.oAplikaciaWin, Me.FocusedObject, CType(Me.FocusedObject, tSaldoPol).GetKontacie)
        lGrid.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only a committed and saved edit reloads the parent object and redraws its focused row, so
    ''' the parent's totals follow the change.
    ''' </summary>
    Public Overrides Sub PoUkonceniEditDetail(lcomit As Boolean, lSaveStatus As eSaveStatus, ledit As EditMod, lUkoncovaciTag As eUkoncovaciaTag)
        If lcomit And lSaveStatus = eSaveStatus.Ulozene Then
            If ParentPanel IsNot Nothing AndAlso ParentObject IsNot Nothing Then
                ParentObject.DeepReload(False)
                ParentPanel.GridView.RefreshRow(ParentPanel.GridView.FocusedRowHandle)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the Oid so the called method loads its own copies.
    ''' </summary>
    Private Sub BarButtonItemPrevodSHOPZmenaPlatidiel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrevodSHOPZmenaPlatidiel.ItemClick
        If EditSaldoPol IsNot Nothing Then HotovostnaUhradaParagonZmenaPlatidiel(EditSaldoPol.Oid)
    End Sub

    Private Sub BarButtonItemHotovostnaUhrada_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHotovostnaUhrada.ItemClick
        Me.HotovostnaUhrada()
    End Sub

    Private Sub BarButtonItemServisOprava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemServisOprava.ItemClick
        SpolFunES.ServisnaOpravaDokladu(Me.FocusedObject, Me.oAplikaciaWin, Me)
    End Sub

    Private Sub BarButtonItemPocStavVysporiadaniaZaloh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPocStavVysporiadaniaZaloh.ItemClick
        PociatocnyStavVysporiadaniaZaloh()
    End Sub

    ''' <summary>
    ''' The dialog edits the focused item in the grid's session. Only OK commits that session and
    ''' reloads the grid, with the wait cursor shown in between.
    ''' </summary>
    Private Sub PociatocnyStavVysporiadaniaZaloh()
        If Me.FocusedObject Is Nothing Then Exit Sub
        Dim fSaldo = CType(Me.FocusedObject, tSaldoPol)

        Dim lFormPrcentaCoSkoncZaObdobie = New FormPocStavVysporiadaniaZaloh(Me.oAplikaciaWin, fSaldo)
        If lFormPrcentaCoSkoncZaObdobie.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            fSaldo.Uow.CommitChanges()
            RefreshGrid()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub uPanelGridSaldoPol_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles Me.FocusedRowChanged
        NastavViditelnostPocStavuVysporiadaniaZaloh()
    End Sub

    Private Sub uPanelGridSaldoPol_GridRowCountChanged() Handles Me.GridRowCountChanged
        NastavViditelnostPocStavuVysporiadaniaZaloh()
    End Sub

    ''' <summary>
    ''' The button shows only under an order parent with a focused row. It runs on focus change and
    ''' on row count change, so an empty grid hides it.
    ''' </summary>
    Private Sub NastavViditelnostPocStavuVysporiadaniaZaloh()
        If Me.ParentObject IsNot Nothing AndAlso
                TypeOf Me.ParentObject Is tDokladOPF AndAlso
                Me.FocusedObject IsNot Nothing Then
            Me.BarButtonItemPocStavVysporiadaniaZaloh.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.BarButtonItemPocStavVysporiadaniaZaloh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    Private Sub BarButtonItemOpravitDatumy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOpravitDatumy.ItemClick
        OpravDatumy()
    End Sub

    ''' <summary>
    ''' Runs in two passes. The first pass (pLenInfo True) only collects messages, shows them sorted
    ''' and asks. A yes runs the method again with False in a new unit of work, which changes the
    ''' dates, writes them to the log and commits. The first pass's session is never committed.
    ''' </summary>
    Private Sub OpravDatumy(Optional pLenInfo As Boolean = True)
        Using uow As New UnitOfWorkEcoSun(Me.ADE)
            Dim writer As New System.IO.StringWriter
            writer.WriteLine($"--- Začiatok: {Now}")

            If pLenInfo Then
                writer.WriteLine("LenInfo=true")
            Else
                writer.WriteLine("LenInfo=false")
            End If

            Info.Cakaj(True, "Načítavam položky norritec")

            ' Preselects items whose date falls on the balance date, with a nonzero payment and a
            ' source table. The loop checks these conditions again per item.
            Dim lista As List(Of tSaldoPol) = (From sp As tSaldoPol In New XPQuery(Of tSaldoPol)(uow) Where sp.Saldo.Datum.Date = sp.Datum.Date And sp.Uhrada <> 0 And Not String.IsNullOrEmpty(sp.Tabulka)
                                                Select sp).ToList
            Info.Cakaj(False, "Pracujem")
            Dim maxKroky As Integer = lista.Count
            Dim vykonane As Integer = 0

            AplikaciaWin.ProgressBarInit("Oprava dátumov", maxKroky)
            Dim vystupText As String() = {}
            Dim text As String = String.Empty
            Dim tv As String = My.Application.Info.AssemblyName

            For Each sp In lista
                vykonane += 1
                AplikaciaWin.ProgressBarUpdate($"{vykonane}/{maxKroky}", vykonane, True)
                text = String.Empty

                ' Cancelling stops the loop and resets the flag. In the correcting pass, dates
                ' changed before the cancel are still committed below.
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    Exit For
                End If

                If sp.Uhrada = 0 Then Continue For
                If sp.Datum.Date <> sp.Saldo.Datum.Date Then Continue For
                ' Both the table and the source Oid are needed, because the source object is
                ' resolved from them.
                If Not String.IsNullOrEmpty(sp.Tabulka) And sp.OidZdroj.IsNotEmpty Then
                    Dim CoZakladom As XPObjectObneDor = sp.Zdroj
                    If CoZakladom IsNot Nothing Then
                        ' Matches the exact runtime type, so a subclass of a listed type falls to
                        ' Case Else and is left alone. For example, item date 1.3 with a bank line
                        ' dated 28.2 is set to 28.2.
                        Select Case CoZakladom.GetType
                            Case GetType(tBankovyDokladPol)
                                Dim zd = CType(CoZakladom, tBankovyDokladPol)
                                If sp.Datum.Date <> zd.Datum.Date Then
                                    text = $"Doklad {sp.Saldo.CisloDokladu} {sp.Saldo.Organizacia?.Nazov} - na úhrade z banky {sp.CisloDokladu} prepísaný dátum z {sp.Datum.ToShortDateString} na {zd.Datum.ToShortDateString}"
                                    If Not pLenInfo Then
                                        writer.WriteLine(text)
                                        sp.Datum = zd.Datum
                                    End If
                                End If

                            Case GetType(tPokladnicnyDokladPol)
                                Dim zd = CType(CoZakladom, tPokladnicnyDokladPol)
                                If sp.Datum.Date <> zd.Datum.Date Then
                                    text = $"Doklad {sp.Saldo.CisloDokladu} {sp.Saldo.Organizacia?.Nazov} - na úhrade z pokladne {sp.CisloDokladu} prepísaný dátum z {sp.Datum.ToShortDateString} na {zd.Datum.ToShortDateString}"
                                    If Not pLenInfo Then
                                        writer.WriteLine(text)
                                        sp.Datum = zd.Datum
                                    End If
                                End If

                            ' For receipts the check compares the receipt's Datum, but the value
                            ' written is its closing date.
                            Case GetType(tParagon)
                                Dim zd = CType(CoZakladom, tParagon)
                                If sp.Datum.Date <> zd.Datum.Date Then
                                    text = $"Doklad {sp.Saldo.CisloDokladu} {sp.Saldo.Organizacia?.Nazov} - na úhrade z paragonu {sp.CisloDokladu} prepísaný dátum z {sp.Datum.ToShortDateString} na {zd.DatumUzatvorenia.ToShortDateString}"
                                    If Not pLenInfo Then
                                        writer.WriteLine(text)
                                        sp.Datum = zd.DatumUzatvorenia
                                    End If
                                End If

                            Case GetType(tDennaUzavierka)
                                Dim zd = CType(CoZakladom, tDennaUzavierka)
                                If sp.Datum.Date <> zd.Datum.Date Then
                                    text = $"Doklad {sp.Saldo.CisloDokladu} {sp.Saldo.Organizacia?.Nazov} - na úhrade z uzávierky {sp.CisloDokladu} prepísaný dátum z {sp.Datum.ToShortDateString} na {zd.Datum.ToShortDateString}"
                                    If Not pLenInfo Then
                                        writer.WriteLine(text)
                                        sp.Datum = zd.Datum
                                    End If
                                End If

                            Case GetType(tJednostrannyZapocet)
                                Dim zd = CType(CoZakladom, tJednostrannyZapocet)
                                If sp.Datum.Date <> zd.Datum.Date Then
                                    text = $"Doklad {sp.Saldo.CisloDokladu} {sp.Saldo.Organizacia?.Nazov} - na úhrade z jednostranného zápočtu {sp.CisloDokladu} prepísaný dátum z {sp.Datum.ToShortDateString} na {zd.Datum.ToShortDateString}"
                                    If Not pLenInfo Then
                                        writer.WriteLine(text)
                                        sp.Datum = zd.Datum
                                    End If
                                End If

                            Case GetType(tVzajomnyZapocet)
                                Dim zd = CType(CoZakladom, tVzajomnyZapocet)
                                If sp.Datum.Date <> zd.Datum.Date Then
                                    text = $"Doklad {sp.Saldo.CisloDokladu} {sp.Saldo.Organizacia?.Nazov} - na úhrade z vzájomného zápočtu {sp.CisloDokladu} prepísaný dátum z {sp.Datum.ToShortDateString} na {zd.Datum.ToShortDateString}"
                                    If Not pLenInfo Then
                                        writer.WriteLine(text)
                                        sp.Datum = zd.Datum
                                    End If
                                End If

                            ' danove veci ignorujeme
                            Case GetType(tDennik)
                                Dim zd = CType(CoZakladom, tDennik)
                                If sp.Datum.Date <> zd.Datum.Date Then
                                    text = $"Doklad {sp.Saldo.CisloDokladu} {sp.Saldo.Organizacia?.Nazov} - na úhrade z denníka {sp.CisloDokladu} prepísaný dátum z {sp.Datum.ToShortDateString} na {zd.Datum.ToShortDateString}"
                                    If Not pLenInfo Then
                                        writer.WriteLine(text)
                                        sp.Datum = zd.Datum
                                    End If
                                End If

                            Case Else
                        End Select

                    Else
                    End If

                Else
                End If

                ' Messages are gathered only in the first pass. The correcting pass writes them to
                ' the log instead.
                If pLenInfo Then
                    If text.IsNotEmpty Then vystupText.Add(text)
                End If
            Next

            AplikaciaWin.ProgressBarClose()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            writer.WriteLine($"--- Koniec: {Now}")
            ' The log is written in both passes, with start and end times, to oprava_datumov.log
            ' in the log folder.
            Subory.StrToFile(writer.ToString, System.IO.Path.Combine(ADE.Cesty.LogDir, "oprava_datumov.log"), True, "")

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            Dim opravit As Boolean = False
            If pLenInfo Then
                Info.ZobrazitText("info", Join((From f In vystupText Order By f).ToArray, vbCrLf), True, True)
                opravit = Info.Yn("Opraviť doklady?")
            End If

            ' A yes in the first pass runs the correcting pass. Only the correcting pass reaches
            ' the commit.
            If opravit Then
                OpravDatumy(False)
            Else
                If Not pLenInfo Then
                    AplikaciaWin.ProgressBarInit("Ukladám opravené...", 10)
                    AplikaciaWin.ProgressBarUpdate(String.Empty, 9)
                    uow.CommitChanges()
                    AplikaciaWin.ProgressBarClose()
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Creates a charge in a separate unit of work that owns the balance copy. The form commits
    ''' through that unit (Commit and UseMyUow), and the parent grid is refreshed afterwards.
    ''' </summary>
    Private Sub BarButtonItemNovyPredpis_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNovyPredpis.ItemClick
        If Me.ParentObject Is Nothing Then Exit Sub

        Using uow As New UnitOfWorkEcoSun(Me.ADE)
            Dim saldo As tSaldo = uow.GetObjectByOid(Of tSaldo)(ParentObject)
            Dim params As New Fw.Win.EditDetailParametre
            params.EditMod = EditMod.Novy
            params.EditObjectType = GetType(tSaldoPol)
            params.Commit = True
            params.AplikaciaWin = Me.oAplikaciaWin
            params.Uow = uow
            params.UseMyUow = True
            params.ParentObject = saldo

            Dim form As New EditSaldoPredpis(params)
            form.ShowDialog()

            Me.ParentPanel?.RefreshGrid()
        End Using
    End Sub

    ''' <summary>
    ''' "Vytvoriť ku SHOP uzávierkám PDP": every SHOP closing (issue document of movement 204) whose ledger has a
    ''' payment without its cash journal line gets the lines through part 2; all are committed together.
    ''' </summary>
    Private Sub OpravaShopUzavierkyChybajucaPokladna_part1(sender As Object, e As ItemClickEventArgs)
        Using uow As New UnitOfWorkEcoSun(Me.ADE)
            ' The movement code and the non-null balance are filtered by the query. The check for
            ' a payment without a cash journal line runs in memory after ToList, because it looks
            ' into each balance's item collection.
            Dim uzavierky As List(Of tDokladVE) = (From d In New XPQuery(Of tDokladVE)(uow)
                                                  Where d.Typ.TypPohybu.Kod = 204 AndAlso d.Saldo IsNot Nothing
                                                  Select d).ToList().
                Where(Function(d) d.Saldo.Polozky.Cast(Of tSaldoPol).Any(Function(sp) sp.Uhrada <> 0 AndAlso sp.OidPenaznyDennikPol.Equals(Guid.Empty))).ToList()
            If uzavierky.Count = 0 Then
                Info.Oznam("Všetky SHOP uzávierky majú pokladničné doklady.")
                Exit Sub
            End If
            If Not Info.Yn($"SHOP uzávierky bez pokladničného dokladu: {uzavierky.Count}", "Vytvoriť pokladničné doklady?") Then Exit Sub

            AplikaciaWin.ProgressBarInit("Vytváram pokladničné doklady k SHOP uzávierkam", uzavierky.Count)
            Dim vykonane As Integer = 0
            For Each hlavicka In uzavierky
                vykonane += 1
                AplikaciaWin.ProgressBarUpdate($"{vykonane}/{uzavierky.Count}", vykonane)
                OpravaShopUzavierkyChybajucaPokladna_part2(hlavicka)
            Next
            ' One commit for all closings. An exception in part 2 or part 3 leaves the Using block
            ' before this line, so no closing is saved.
            uow.CommitChanges()
            AplikaciaWin.ProgressBarClose()
        End Using
        ' Refreshed after the unit of work is disposed, so the grid reads the committed data.
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Clears PD before the payment means of the closing are computed. Charges are handled first
    ''' and payments second, and each goes to part 3 once per payment kind.
    ''' </summary>
    Private Sub OpravaShopUzavierkyChybajucaPokladna_part2(hlavicka As tDokladVE)
        Fiscal.PD = Nothing
        Dim zoznamPlatby = Fiscal.VratZoznamPlatidiel(hlavicka, False)

        Dim n = hlavicka.Saldo.Polozky.Cast(Of tSaldoPol).ToList

        For Each predpisy In (From x As tSaldoPol In n Where x.Predpis <> 0 Group By DruhPlatidla = x.DruhPlatidla Into Group)
            ' Each payment kind may have only one charge item. Two cash charges on one closing
            ' throw and stop the whole run.
            If predpisy.Group.Count <> 1 Then Throw New Exception("predpisy.Group.Count <> 1")
            OpravaShopUzavierkyChybajucaPokladna_part3(hlavicka, hlavicka.Saldo, zoznamPlatby, eSaldoPolTyp.Predpis, predpisy.Group.First)
        Next

        For Each uhrady In (From x As tSaldoPol In n Where x.Uhrada <> 0 Group By DruhPlatidla = x.DruhPlatidla Into Group)
            ' The same rule holds for payment items.
            If uhrady.Group.Count <> 1 Then Throw New Exception("uhrady.Group.Count <> 1")
            OpravaShopUzavierkyChybajucaPokladna_part3(hlavicka, hlavicka.Saldo, zoznamPlatby, eSaldoPolTyp.Úhrada, uhrady.Group.First)
        Next

        'nastav cislo dokladu
        hlavicka.Saldo.CisloDokladu = hlavicka.CisloFa
        ' The closing's invoice number also becomes the balance number, the variable symbol and
        ' the number of every item. For example, CisloFa 1057 gives VarSymbol "1057".
        hlavicka.Saldo.VarSymbol = hlavicka.CisloFa.ToString

        For Each salPol As tSaldoPol In hlavicka.Saldo.Polozky
            salPol.CisloDokladu = hlavicka.CisloFa
        Next
    End Sub

    ''' <summary>
    ''' Works only with the JU licence and throws otherwise, which stops the run in part 1. The JU
    ''' cash register is loaded in the balance's session, and its receipt document kind is set on
    ''' the item.
    ''' </summary>
    Private Sub OpravaShopUzavierkyChybajucaPokladna_part3(Hlavicka As tDoklad, Saldo As tSaldo, ZoznamPlatby As Dictionary(Of FiscalEcoSun.PlatidloDruhUcet, Decimal), SaldoTyp As eSaldoPolTyp, saldoPol As tSaldoPol)
        Dim pokladna As tPokladna = Nothing
        Dim PenDenUr As tAgendaPenaznyDennik = Nothing

        If ADE.Licencie.AppJU Then
            PenDenUr = Fiscal.VratPokladnuJU(Saldo.Uow, False)
        Else
            Throw New Exception("not ju")
        End If

        If ADE.Licencie.AppJU Then
            If PenDenUr IsNot Nothing Then
                saldoPol.DruhDokladu = PenDenUr.PrijemDruhDokladu
            Else : Throw New Exception("agenda p d is nothing")
            End If
        Else : Throw New Exception("not ju 2")
        End If

        If ADE.Licencie.AppJU Then
            If PenDenUr IsNot Nothing Then
                If SaldoTyp = eSaldoPolTyp.Úhrada Then
                    ' Only payments get a cash journal line. Its Oid is stored on the item, so the
                    ' closing no longer matches part 1's filter on a later run. The payment means
                    ' entry must match the item's payment kind, otherwise First throws.
                    saldoPol.OidPenaznyDennikPol = Fiscal.VratFakturaSaldoPridatPokladnicnyDokladJU(Hlavicka, PenDenUr, ZoznamPlatby, Saldo, saldoPol, saldoPol.Uhrada, saldoPol.DruhPlatidla = eDruhPlatidla.Hotovost, ZoznamPlatby.Where(Function(x) x.Key.Druh = saldoPol.DruhPlatidla).Select(Function(x) x.Key).First())
                End If
            End If
        Else
            Throw New Exception("not ju 3")
        End If

    End Sub
End Class
