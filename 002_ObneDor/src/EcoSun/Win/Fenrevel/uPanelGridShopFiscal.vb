' Drives a fiscal cash device from a grid panel through the shared Fiscal object. It offers the
' opening cash deposit of the day and runs gate checks before a sale or a daily closure. It also
' prints running, interval and per-group reports, switches training and demo modes, and prints a
' payment-terminal subtotal. Most actions first call FiscalInicializacia, which starts the device
' and shows any start error, and only then talk to it, wrapping printer work between
' WaitForStartApp(True, ...) and a matching WaitForStartApp(False, ...). PoInit runs
' DataInicializacia before DesignInicializacia because the status caption reads the register that
' the first one loads.
Option Compare Text
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridShopFiscal
#Region " Deklaracia objektov "
    ''' <summary>
    ''' Casts the inherited oAplikaciaData on every access; DirectCast throws InvalidCastException
    ''' if that object is of another type. AWE below does the same for oAplikaciaWin.
    ''' </summary>
    Friend ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return DirectCast(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    Friend ReadOnly Property AWE() As AplikaciaWinEcoSun
        Get
            Return DirectCast(oAplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    ''' <summary>
    ''' Looked up anew on every access with False as argument, so the panel keeps no reference of
    ''' its own; after Fiscal.Dispose the next access goes through Fiscal(False) again.
    ''' </summary>
    Friend ReadOnly Property Fiscal() As FiscalEcoSun
        Get
            Return Me.ADE.SpolocneAppDataEcoSun.Fiscal(False)
        End Get
    End Property
    Friend ReadOnly Property FiskalPokladna() As tFiskalPokladna
        Get
            Return _FiskalPokladna
        End Get
    End Property
    ''' <summary>
    ''' Set only by DataInicializacia; it is Nothing when VratAktualnaFiskalPokladna returns
    ''' Nothing, which DesignInicializacia shows as a red error caption.
    ''' </summary>
    Private _FiskalPokladna As tFiskalPokladna
#End Region

    ''' <summary>
    ''' Offers the opening deposit only when the company setting is on, no business day is open and
    ''' the device allows sales. The drawer record is committed before the printer is touched, so a
    ''' record exists even if printing fails. A zero amount is closed at once without printing.
    ''' Otherwise the record gets the device's receipt and closure numbers on success, or state E on
    ''' failure.
    ''' </summary>
    Public Shared Sub UvodnyDennyVklad(pAWE As AplikaciaWinEcoSun, pParentForm As Form)
        If pAWE.AplikaciaDataEcoSun.Nastavenia.GlobalShop.DennyVklad = False Then Exit Sub    '⇒ ak je zaškrtnutý globálne v nastaveniach firmy
        ' A deposit or receipt in state U without a daily-closure document makes this return
        ' early. A failed deposit left in state E does not count, so the next call prompts again.
        If JeOtvorenyObchodnyDen(pAWE.AplikaciaDataEcoSun) Then Exit Sub
        If Not pAWE.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal(False).JeMoznyPredaj() Then Exit Sub
        Using UoW As New UnitOfWorkEcoSun(pAWE.AplikaciaDataEcoSun)
            ' The suggested amount is computed in the same unit of work that later creates the
            ' drawer record.
            Dim PonukanaVyslednaSuma As Decimal = pAWE.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal(False).VratPonukanuSumuPreUvodnyDennyVklad(UoW)
            Dim frm As New ShopUvodnyDennyVklad(pAWE, pParentForm, PonukanaVyslednaSuma)
            ' Cancelling the dialog writes nothing, because the record is created only after OK.
            If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            Dim Zasuvka As tZasuvka = pAWE.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal(False).VratZasuvkuNovu(UoW, tZasuvka.eZasuvkaPohyb.VKLAD, frm.Vklad)
            Zasuvka.Poznamka = $"Úvodný denný vklad: {frm.Vklad:C2}"
            ' This first commit persists the record before any device call.
            UoW.CommitChanges()
            ' Example: Vklad = 0 sets state U and the current time and never calls ZasuvkaVklad.
            ' Vklad = 50 prints through ZasuvkaVklad and then copies Paragon_Cislo and
            ' Paragon_CisloDU into the record.
            If frm.Vklad = 0 Then
                Zasuvka.Stav = "U"c
                Zasuvka.DatumUzatvorenia = Now
                UoW.CommitChanges()
            Else
                SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP",,, False)
                Dim VkladOK As Boolean = pAWE.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal(False).ZasuvkaVklad(frm.Vklad, "Úvodný denný vklad")
                SpolFun.WaitForStartApp(False, "PS", "ČP",,, False)
                If VkladOK Then
                    ' The numbers are read right after ZasuvkaVklad, before any other device call
                    ' in this method.
                    Zasuvka.CisloDokladu = pAWE.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal(False).Paragon_Cislo
                    Zasuvka.CisloUzavierky = pAWE.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal(False).Paragon_CisloDU
                    Zasuvka.Stav = "U"c
                    Zasuvka.DatumUzatvorenia = Now
                Else
                    ' State E keeps the failed attempt on record, but JeOtvorenyObchodnyDen counts
                    ' only state U deposits.
                    Zasuvka.Stav = "E"c
                    Info.Vystraha("Úvodný denný vklad zlyhal!")
                End If
                ' One commit saves either outcome of the printer call.
                UoW.CommitChanges()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' True when, for the current DKP, a deposit movement or a receipt is in state U and has no
    ''' daily-closure document. Through OrElse, the receipt query runs only when the deposit query
    ''' finds nothing. The unit of work is disposed when Using exits after the Return value is
    ''' computed.
    ''' </summary>
    Public Shared Function JeOtvorenyObchodnyDen(pADE As AplikaciaDataEcosun) As Boolean
        Using UoW As New UnitOfWorkEcoSun(pADE)
            Return (From zas In New XPQuery(Of tZasuvka)(UoW)
                   Where zas.DruhPohybu = tZasuvka.eZasuvkaPohyb.VKLAD _
                   AndAlso zas.DKP = pADE.SpolocneAppDataEcoSun.Fiscal(False).DKP _
                   AndAlso zas.Stav = "U"c _
                   AndAlso Not zas.DokladDennejUzavierkyExistuje()).Any OrElse
               (From par In New XPQuery(Of tParagon)(UoW)
                   Where par.DKP = pADE.SpolocneAppDataEcoSun.Fiscal(False).DKP _
                   AndAlso par.Stav = "U"c _
                   AndAlso Not par.DokladDennejUzavierkyExistuje()).Any
        End Using
    End Function
    ''' <summary>
    ''' Uses the same deposit filter as the first half of JeOtvorenyObchodnyDen, adding Prijem = 0,
    ''' so it finds a deposit with zero income that still has no daily-closure document.
    ''' </summary>
    Private Shared Function ExistujeNulovyUvodnyDennyVklad(pADE As AplikaciaDataEcosun) As Boolean
        Using UoW As New UnitOfWorkEcoSun(pADE)
            Return (From zas In New XPQuery(Of tZasuvka)(UoW)
                    Where zas.DKP = pADE.SpolocneAppDataEcoSun.Fiscal(False).DKP _
                    AndAlso zas.Stav = "U"c _
                    AndAlso Not zas.DokladDennejUzavierkyExistuje _
                    AndAlso zas.DruhPohybu = tZasuvka.eZasuvkaPohyb.VKLAD _
                    AndAlso zas.Prijem = 0).Any
        End Using
    End Function

    ''' <summary>
    ''' True when VratPlatidloHotovost yields a payment type. If that object is flagged NovyZaznam
    ''' it is committed here so it persists; otherwise nothing is written. Nothing means no type was
    ''' found, and the callers show a blocking message.
    ''' </summary>
    Private Function KontrolaCiselnikaNaHotovost() As Boolean
        Using UoW As New UnitOfWorkEcoSun(ADE)
            Dim plat As tDruhPlatidla = Fiscal.VratPlatidloHotovost(UoW)
            If plat Is Nothing Then
                Return False
            Else
                If plat.NovyZaznam Then UoW.CommitChanges()
                Return True
            End If
        End Using
    End Function
    ''' <summary>
    ''' Same pattern as the cash check, for the payment type returned by
    ''' VratPlatidloCentoveVyrovnanie.
    ''' </summary>
    Private Function KontrolaCiselnikaNaCentoveVyrovnanie() As Boolean
        Using UoW As New UnitOfWorkEcoSun(ADE)
            Dim plat As tDruhPlatidla = Fiscal.VratPlatidloCentoveVyrovnanie(UoW)
            If plat Is Nothing Then
                Return False
            Else
                If plat.NovyZaznam Then UoW.CommitChanges()
                Return True
            End If
        End Using
    End Function
    ''' <summary>
    ''' Returns False as soon as any open form is an EditShopPredaj or EditShopZasuvka window; both
    ''' mode toggles refuse to switch while such a window is open.
    ''' </summary>
    Private Function KontrolaZmenyRezimu() As Boolean
        Dim bRes As Boolean = True
        For Each frm As Form In Application.OpenForms
            If TypeOf frm Is EditShopPredaj Or TypeOf frm Is EditShopZasuvka Then
                bRes = False
                Exit For
            End If
        Next
        Return bRes
    End Function
    ''' <summary>
    ''' Counts warehouses matching VratCriteriaPovoleneSklady. With an empty allowed list that
    ''' criteria is Nothing, so the collection is unfiltered and any warehouse counts.
    ''' </summary>
    Private Function KontrolaSkladov() As Boolean
        Using UoW As New UnitOfWorkEcoSun(ADE)
            Dim XPCol As New XPCollectionSun(Of tSklad)(UoW, VratCriteriaPovoleneSklady)
            Return XPCol.Count > 0
        End Using
    End Function

    ''' <summary>
    ''' Starts the device through Fiscal.Start. On success it shows a start text on the display and,
    ''' if asked, offers the opening deposit. On failure it shows the text that Start put into ERR.
    ''' In service mode the result is forced to True, so callers go on even after a failed start.
    ''' </summary>
    Friend Function FiscalInicializacia(Optional pVyzadovatUvodnyVklad As Boolean = False) As Boolean
        Dim bRes As Boolean
        Dim ERR As String = String.Empty
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm)
        End If
        bRes = Fiscal.Start(ADE, False, ERR)
        ' The same setting is read again so the end call mirrors the start call above.
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If
        If bRes Then
            Fiscal.DisplayText("EcoSun.NET", "Štart...")
            If pVyzadovatUvodnyVklad Then UvodnyDennyVklad(AWE, Me.FindForm)
        Else
            Info.Zakaz(ERR)
        End If
        If Systemove.ServisnyMod Then bRes = True
        Return bRes
    End Function
    ''' <summary>
    ''' Runs the checks in a fixed order and shows only the message of the first one that fails;
    ''' each later check is guarded by bRes AndAlso. Example: if the selected year differs from
    ''' today's year, the payment-type and warehouse checks do not run. Those checks can commit new
    ''' payment types.
    ''' </summary>
    Friend Function VratJeMoznyPredaj() As Boolean
        Dim bRes As Boolean = True
        If Not Fiscal.JeMoznyPredaj Then
            Info.Zakaz("Fiškálna tlačiareň nie je v stave umožnujúci predaj!")
            bRes = False
        End If
        ' A calendar accounting year compares only the year number. A non-calendar year asks
        ' ObsahujeDatum whether today falls inside it.
        If ADE.ROT.AppRok.JeKalendarny Then
            If bRes AndAlso ADE.ROT.AppRok.Rok.ToInteger <> Year(Now) Then
                Info.Zakaz("V zmenenom roku nie je možný predaj!")
                bRes = False
            End If
        Else
            If bRes AndAlso Not ADE.ROT.AppRok.ObsahujeDatum(Today) Then
                Info.Zakaz("V zmenenom roku nie je možný predaj!")
                bRes = False
            End If
        End If
        If bRes AndAlso Not KontrolaCiselnikaNaHotovost() Then
            Info.Zakaz("V číselníku druhov platieb musí byť definovaný jeden druh HOTOVOSŤ!")
            bRes = False
        End If
        If bRes AndAlso Not KontrolaCiselnikaNaCentoveVyrovnanie() Then
            Info.Zakaz("V číselníku druhov platieb musí byť definovaný jeden druh CENTOVÉ VYROVNANIE!")
            bRes = False
        End If
        If bRes AndAlso Not KontrolaSkladov() Then
            Info.Zakaz("Zoznam skladov je prázdny!")
            bRes = False
        End If
        ' Service mode overrides every failed check above, although their messages have already
        ' been shown.
        If Systemove.ServisnyMod Then bRes = True
        Return bRes
    End Function
    ''' <summary>
    ''' Only the two payment-type checks apply here. There is no device, year or warehouse check and
    ''' no service-mode override.
    ''' </summary>
    Friend Function VratJeMoznaDennaUzavierka() As Boolean
        Dim bRes As Boolean = True
        If bRes AndAlso Not KontrolaCiselnikaNaHotovost() Then
            Info.Zakaz("V číselníku druhov platieb musí byť definovaný jeden druh HOTOVOSŤ!")
            bRes = False
        End If
        If bRes AndAlso Not KontrolaCiselnikaNaCentoveVyrovnanie() Then
            Info.Zakaz("V číselníku druhov platieb musí byť definovaný jeden druh CENTOVÉ VYROVNANIE!")
            bRes = False
        End If
        Return bRes
    End Function

    ''' <summary>
    ''' Loads the current register and fills the DKP filter combo from the panel's unit of work,
    ''' then selects the register's DKP, or the text Všetky when no register is set. Items are
    ''' appended, not replaced, so each call adds the list again.
    ''' </summary>
    Friend Overridable Sub DataInicializacia()
        _FiskalPokladna = FiscalEcoSun.VratAktualnaFiskalPokladna(ADE)
        Dim DKPFilter As String
        If Me.FiskalPokladna IsNot Nothing Then
            DKPFilter = Me.FiskalPokladna.DKP
        Else
            DKPFilter = "Všetky"
        End If
        Dim vZoznamAktivnychDKP As List(Of String) = FiscalEcoSun.VratZoznamAktivnychDKP(DirectCast(Me.Uow, UnitOfWorkEcoSun), DKPFilter)
        For Each DKP As String In vZoznamAktivnychDKP
            Me.RepositoryItemComboBoxBlockyDKPFilter.Items.Add(DKP)
        Next
        Me.BarEditItemBlockyDKPFilter.EditValue = DKPFilter
    End Sub
    ''' <summary>
    ''' Must run after DataInicializacia, since it reads the register that method stored.
    ''' </summary>
    Friend Overridable Sub DesignInicializacia()
        If Me.FiskalPokladna IsNot Nothing Then
            Me.BarStaticItemDKP.Caption = $"DKP: {Me.FiskalPokladna.DKP}"
        Else
            Me.BarStaticItemDKP.Caption = "DKP: Chybné nastavenie!"
            Me.BarStaticItemDKP.ItemAppearance.Normal.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Asks for a password in ShopPredajHeslo and loads the users whose Heslo equals it. The right
    ''' is granted only when exactly one user matches and that user has pOpravnenie as POVOLENY.
    ''' Zero matches, a password shared by two users, or a cancelled dialog all return False.
    ''' </summary>
    Public Shared Function VeduciHeslo(pAWE As AplikaciaWinEcoSun, pForm As Form, pOpravnenie As String) As Boolean
        Dim bRes As Boolean = False
        Dim frm As New ShopPredajHeslo(pAWE, pForm)
        If frm.ShowDialog = DialogResult.OK Then
            Dim vRes As List(Of tUzivatel)
            Using UoW = New UnitOfWorkEcoSun(pAWE.AplikaciaDataEcoSun)
                vRes = (From uziv As tUzivatel In New XPQuery(Of tUzivatel)(UoW)
                       Where uziv.Heslo = frm.Heslo).ToList
            End Using
            If vRes.Count = 1 AndAlso vRes.FirstOrDefault.Pristup(pOpravnenie) = ePristup.POVOLENY Then bRes = True
        End If
        Return bRes
    End Function
    ''' <summary>
    ''' Returns True without any dialog when the per-computer setting is off. The Tormero flag picks
    ''' which dialog is shown. A cancelled dialog stops the caller only when VyziadatPredavaca is
    ''' ZapnutePovinne; any other value lets it continue.
    ''' </summary>
    Public Shared Function ZadatPredavaca(pAWE As AplikaciaWinEcoSun, pParentForm As Form, pParagon As tParagon) As Boolean
        If pAWE.AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZadatPredavaca = False Then Return True
        Dim Frm As bXtraForm
        If pAWE.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tormero Then
            Frm = New ShopPredajZodpovednyTormero(pAWE, pParagon, pParentForm)
        Else
            Frm = New ShopPredajZodpovedny(pAWE, pParagon, pParentForm)
        End If
        If Frm.ShowDialog() <> DialogResult.OK Then
            If pAWE.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VyziadatPredavaca = tNastaveniaShopPocitac.eVyziadatPredavaca.ZapnutePovinne Then
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' With no ADE or no current user the check passes. A user holding SHOP_VRATSTORNO passes
    ''' directly; otherwise VeduciHeslo lets another user's password with that right grant it.
    ''' </summary>
    Friend Function OpravnenieVratenieStorno() As Boolean
        If ADE?.AktualnyUzivatel Is Nothing Then Return True
        Dim bRes As Boolean
        If ADE.AktualnyUzivatel.Pristup("SHOP_VRATSTORNO") = ePristup.POVOLENY Then
            bRes = True
        Else
            bRes = VeduciHeslo(AWE, Me.FindForm, "SHOP_VRATSTORNO")
        End If
        Return bRes
    End Function
    ''' <summary>
    ''' Same flow as OpravnenieVratenieStorno. The current user is checked for SHOP_PREDESC, and the
    ''' password fallback asks VeduciHeslo for SHOP_VRATSTORNO.
    ''' </summary>
    Friend Function OpravnenieZruseniePredaja() As Boolean
        If ADE?.AktualnyUzivatel Is Nothing Then Return True
        Dim bRes As Boolean
        If ADE.AktualnyUzivatel.Pristup("SHOP_PREDESC") = ePristup.POVOLENY Then
            bRes = True
        Else
            bRes = VeduciHeslo(AWE, Me.FindForm, "SHOP_VRATSTORNO")
        End If
        Return bRes
    End Function

    ''' <summary>
    ''' Returns Nothing, which means no filter, when the group's warehouse list is empty. Otherwise
    ''' it parses an XPO criteria that passes the list as the parameter of Contains against each
    ''' warehouse's Cislo.
    ''' </summary>
    Friend Function VratCriteriaPovoleneSklady() As DevExpress.Data.Filtering.CriteriaOperator
        Dim vRes As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        If Not ADE.Nastavenia.SkupinaShop.ZoznamSkladov.IsEmpty Then
            vRes = DevExpress.Data.Filtering.CriteriaOperator.Parse("Contains(?, [Cislo])", ADE.Nastavenia.SkupinaShop.ZoznamSkladov)
        End If
        Return vRes
    End Function

    ''' <summary>
    ''' For TaxIS devices, first builds text from BlockyRozpisDphDoPoznamkyTaxIS over
    ''' VratZoznamBlockov. Adds the drawer state text when the computer setting asks for it. Passes
    ''' the joined text to UzavierkaDennaPriebezna.
    ''' </summary>
    Friend Sub TlacPriebeznaUzavierka()
        Dim PozeradloChyba As String = String.Empty
        '-------------------------------------------------------------------------------------------
        If Not FiscalInicializacia() Then Exit Sub
        SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP",,, False)
        '-------------------------------------------------------------------------------------------
        If Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.TaxIS Then
            Dim vRozpisDphPoBlokoch = Fiscal.VratZoznamBlockov
            PozeradloChyba += $"{Fiscal.BlockyRozpisDphDoPoznamkyTaxIS(vRozpisDphPoBlokoch)}{vbCrLf}"
        End If
        '-------------------------------------------------------------------------------------------
        If ADE.Nastavenia.PocitacShop.UzavierkaDennaTlacitZasuvku Then
            Dim zasstav As FiscalEcoSun.ZasuvkaStav = Fiscal.ZasuvkaVratStav(DirectCast(Me.Uow, UnitOfWorkEcoSun), False)
            PozeradloChyba += $"{Fiscal.ZasuvkaVratStavAkoText(zasstav)}{vbCrLf}"
        End If
        '-------------------------------------------------------------------------------------------
        PozeradloChyba = PozeradloChyba.Trim(vbCrLf.ToCharArray)
        Fiscal.UzavierkaDennaPriebezna(PozeradloChyba)
        '-------------------------------------------------------------------------------------------
        SpolFun.WaitForStartApp(False, "PS", "ČP",,, False)
        '-------------------------------------------------------------------------------------------
    End Sub
    Friend Sub TlacIntervalovaUzavierka()
        ' The dialog flags come from the configured device type and are set before the device is
        ' started.
        Dim tmpTyp As FiscalEcoSun.eTypFiscal = ADE.Nastavenia.PocitacShop.FiscalTyp
        ' Example: FiskalProTX gives tmpVyzadovatIU True and tmpAjParagonyBezUzavierky True; TaxIS
        ' gives False for both.
        Dim tmpVyzadovatIU As Boolean = {FiscalEcoSun.eTypFiscal.FiskalProTX, FiscalEcoSun.eTypFiscal.ElcomEFox}.Contains(tmpTyp)
        Dim tmpAjParagonyBezUzavierky As Boolean = (tmpTyp <> FiscalEcoSun.eTypFiscal.TaxIS)
        Dim frm As New ShopUzavierkaIntervalova(AWE, Me.ParentForm, tmpVyzadovatIU, tmpAjParagonyBezUzavierky)
        Dim bRes As Boolean
        Dim PozeradloChyba As String = String.Empty
        '-------------------------------------------------------------------------------------------
        If Not FiscalInicializacia() Then Exit Sub
        ' These two types are refused only after FiscalInicializacia has run, so the device is
        ' started even when the report cannot be printed.
        If {FiscalEcoSun.eTypFiscal.ElcomEFox, FiscalEcoSun.eTypFiscal.FPrint_TT21F}.Contains(tmpTyp) Then
            Info.Zakaz($"Typ pokladne {tmpTyp.GetDescription} nepodporuje intervalovú uzávierku")
            Exit Sub
        End If
        ' FiskalProTX is checked for an internet connection before the dialog opens, so the user
        ' never picks dates that cannot be fetched.
        If tmpTyp = FiscalEcoSun.eTypFiscal.FiskalProTX AndAlso Not Systemove.JePocitacPripojenyNaInternet Then
            Info.Zakaz($"Typ pokladne {tmpTyp.GetDescription} sťahuje údaje pre intervalovú uzávierku cez portál FiskalPRO a teda vyžaduje pripojenie na internet.",
                       "Pripojenie na internet nebolo nájdené.")
            Exit Sub
        End If
        If frm.ShowDialog <> DialogResult.OK Then Exit Sub
        SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP",,, False)
        '-------------------------------------------------------------------------------------------
        If Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.TaxIS Then
            ' The dialog's date range and AjParagonyBezUzavierky choice select which receipts feed
            ' the TaxIS text.
            Dim vRozpisDphPoBlokoch = Fiscal.VratZoznamBlockov(frm.DatumOd, frm.DatumDo, frm.AjParagonyBezUzavierky)
            PozeradloChyba += $"{Fiscal.BlockyRozpisDphDoPoznamkyTaxIS(vRozpisDphPoBlokoch)}{vbCrLf}"
        End If
        PozeradloChyba = PozeradloChyba.Trim(vbCrLf.ToCharArray)
        ' The dates are passed as separate year, month and day numbers, so their time of day is
        ' dropped.
        bRes = Fiscal.UzavierkaIntervalova(frm.DatumOd.Year, frm.DatumOd.Month, frm.DatumOd.Day,
                                           frm.DatumDo.Year, frm.DatumDo.Month, frm.DatumDo.Day,
                                           frm.Podrobna, PozeradloChyba)
        '-------------------------------------------------------------------------------------------
        SpolFun.WaitForStartApp(False, "PS", "ČP",,, False)
        '-------------------------------------------------------------------------------------------
        If Not bRes Then Info.Vystraha("Tlač intervalovej uzávierky zlyhala!")
    End Sub
    ''' <summary>
    ''' After the user picks a range, grouping and DKP, ShopPrehladTovaroveSkupiny builds a text
    ''' report grouped as SKLADY when PoSkladoch is set, otherwise as TovaroveSkupiny. PriamaTlac
    ''' then prints that text.
    ''' </summary>
    Friend Sub TlacPredajPoTsSkladoch()
        If Not FiscalInicializacia() Then Exit Sub
        Dim frm As New ShopPrehladTovaroveSkupinySklady(AWE, Me.ParentForm)
        If frm.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim bRes As Boolean
        Dim ErrMsg As String
        SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP",,, False)
        Dim Typ As ShopPrehladTovaroveSkupiny.eTyp = If(frm.PoSkladoch, ShopPrehladTovaroveSkupiny.eTyp.SKLADY, ShopPrehladTovaroveSkupiny.eTyp.TovaroveSkupiny)
        Dim VYSTUP As New ShopPrehladTovaroveSkupiny(ADE, frm.DatumOd.Date, frm.DatumDo.Date, Typ, frm.Sumarne, frm.DKP)
        ' ErrMsg carries the report text to be printed, not an error.
        ErrMsg = VYSTUP.VratText
        bRes = Fiscal.PriamaTlac(ErrMsg)
        SpolFun.WaitForStartApp(False, "PS", "ČP",,, False)
        If Not bRes Then Info.Vystraha("Tlač prehľadu po Ts/skladoch zlyhal!")
    End Sub
    ''' <summary>
    ''' This and the dialog actions below open their window only after FiscalInicializacia returns
    ''' True.
    ''' </summary>
    Friend Sub ZobrazitFiscalInfoStav()
        If Not FiscalInicializacia() Then Exit Sub
        Dim frm As New ShopFiscalStav(oAplikaciaWin, Me.FindForm)
        frm.ShowDialog()
    End Sub
    Friend Sub MiniPredaj()
        If Not FiscalInicializacia() Then Exit Sub
        Dim frm As New ShopPredajMini(oAplikaciaWin, Me.FindForm)
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Refused while a sale or drawer window is open. The device call TreningovyRezim runs first,
    ''' and Fiscal.Trening is changed only when it returns True, so a failed switch leaves the flag
    ''' as it was.
    ''' </summary>
    Friend Sub TreningovyRezim()
        If Not FiscalInicializacia() Then Exit Sub
        If Not KontrolaZmenyRezimu() Then
            Info.Vystraha("Pred zmenou tréningového režimu je potrebné zatvoriť všetky okná predaja!")
        Else
            If Not Fiscal.Trening Then
                If Fiscal.TreningovyRezim(True) Then
                    Info.Oznam("Tréningový režim bol zapnutý.")
                    Fiscal.Trening = True
                Else
                    Info.Zakaz("Tréningový režim nebol zapnutý!")
                End If
            Else
                If Fiscal.TreningovyRezim(False) Then
                    Info.Oznam("Tréningový režim bol vypnutý.")
                    Fiscal.Trening = False
                Else
                    Info.Zakaz("Tréningový režim nebol vypnutý!")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the Demo flag on the Fiscal object changes. No device call and no FiscalInicializacia
    ''' are made, but open sale windows still block the switch.
    ''' </summary>
    Friend Sub DemoRezim()
        If Not KontrolaZmenyRezimu() Then
            Info.Vystraha("Pred zmenou DEMO režimu je potrebné zatvoriť všetky okná predaja!")
        Else
            If Not Fiscal.Demo Then
                Info.Oznam("DEMO režim bol zapnutý.")
                Fiscal.Demo = True
            Else
                Info.Oznam("DEMO režim bol vypnutý.")
                Fiscal.Demo = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reached from the menu and from a bare F8 in the grid.
    ''' </summary>
    Friend Sub OtvoritZasuvku()
        If Not FiscalInicializacia() Then Exit Sub
        Fiscal.ZasuvkaOtvorit()
    End Sub
    Friend Sub ZobrazitNeodoslane()
        If Not FiscalInicializacia() Then Exit Sub
        Dim frm As New ShopEKasaNeodoslaneDoklady(AWE, Me.FindForm, Fiscal)
        frm.ShowDialog()
    End Sub
    Friend Sub ZobrazitDokladyCHDU()
        If Not FiscalInicializacia() Then Exit Sub
        Dim frm As New ShopEKasaDoklady(AWE, Me.FindForm, Fiscal, Nothing, 0, 0)
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Example: on the 15th of a month the default range runs from the 1st at midnight to the 14th
    ''' at the current time. The range is asked for before the device is started, so cancelling
    ''' never touches the device.
    ''' </summary>
    Friend Sub ZobrazitDenneUzavierky()
        Dim defDatumOd As Date = New Date(Now.Year, Now.Month, 1)
        Dim defDatumDo As Date = Now.AddDays(-1)
        If Not Info.ZadajDatumOdDo("Denné predaje", "Rozsah dátumov pre načítanie:", defDatumOd, defDatumDo) Then Exit Sub
        If Not FiscalInicializacia() Then Exit Sub
        Dim frm As New ShopEKasaDenneUzavierky(AWE, Me.FindForm, Fiscal, defDatumOd, defDatumDo)
        frm.ShowDialog()
    End Sub
    Friend Sub VytlacitStatus()
        If Not FiscalInicializacia() Then Exit Sub
        SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP",,, False)
        Fiscal.TlacitStatus()
        SpolFun.WaitForStartApp(False, "PS", "ČP",,, False)
    End Sub
    ''' <summary>
    ''' For a device that is not mobile, the user must confirm before the position dialog opens;
    ''' answering no stops here.
    ''' </summary>
    Friend Sub NastavitPolohu()
        If Not FiscalInicializacia() Then Exit Sub
        If Not Fiscal.Mobilna Then
            If Not Info.Yn($"{Fiscal.Nazov} nie je mobilná eKasa!", "Hlásenie polohy nie je potrebné. Pokračovať?") Then Exit Sub
        End If
        Dim frm As New ShopHlaseniePolohy(AWE, Me.FindForm, Fiscal)
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Builds the configured terminal, either AXA with its LAN server, port, application, POS id
    ''' and debug settings or Sonet. It then initializes the terminal and asks for a subtotal. The
    ''' returned text is printed only when Medzisucet succeeds and the text is not empty. Destroy
    ''' runs afterwards in both paths.
    ''' </summary>
    Friend Sub PlatobnyTerminalMedzisucet()
        Dim platobnyTerminal As iPlatobnyTerminal
        Dim errMesg As String = String.Empty
        Dim msgRetazec As String = String.Empty
        Dim bRes As Boolean
        If Not FiscalInicializacia() Then Exit Sub
        Select Case ADE.Nastavenia.PocitacShop.TerminalTyp
            Case FiscalEcoSun.eTypTerminal.AXA
                platobnyTerminal = New PlatobnyTerminalAXA(ADE, ADE.Nastavenia.PocitacShop.TerminalAxaLanServer, ADE.Nastavenia.PocitacShop.TerminalAxaLanPort, ADE.Nastavenia.PocitacShop.TerminalAxaAplikaciaID, ADE.Nastavenia.PocitacShop.TerminalAxaPosID, ADE.Nastavenia.PocitacShop.TerminalAxaDebug)
            Case FiscalEcoSun.eTypTerminal.SonetECR2
                platobnyTerminal = New PlatobnyTerminalSonet(ADE)
            Case Else
                platobnyTerminal = Nothing
        End Select
        SpolFun.WaitForStartApp(True, "Platobný terminál pracuje...", "ČP",,, False)
        ' On a failed initialization the wait display is closed before the warning appears, and
        ' bRes stays False, so nothing is printed.
        If platobnyTerminal.Inicializacia(errMesg) Then
            bRes = platobnyTerminal.Medzisucet(msgRetazec) AndAlso msgRetazec.IsNotEmpty
        Else
            SpolFun.WaitForStartApp(False, "PS", "ČP",,, False)
            Info.Vystraha(errMesg)
        End If
        If bRes Then ADE.SpolocneAppDataEcoSun.Fiscal(False).PriamaTlac(msgRetazec)
        platobnyTerminal.Destroy()
        SpolFun.WaitForStartApp(False, "PS", "ČP",,, False)
    End Sub

    ''' <summary>
    ''' Runs each time the FM submenu pops up, so captions follow the current Trening and Demo
    ''' flags. The Servis header is shown when service mode is on or the user has SHOP_PREDAJMINI,
    ''' which is exactly when at least one of the two items under it is visible.
    ''' </summary>
    Private Sub NastavitMenu()
        Me.BarButtonItemTrening.Caption = $"{If(Fiscal.Trening = False, "Zapnúť", "Vypnúť")} tréningový režim"
        Me.BarButtonItemDemo.Caption = $"{If(Fiscal.Demo = False, "Zapnúť", "Vypnúť")} DEMO režim"
        Dim HeaderServisVidietelny As Boolean
        If Systemove.ServisnyMod Then
            HeaderServisVidietelny = True
            Me.BarButtonItemEKasaNahratAU.Visibility = BarItemVisibility.Always
        Else
            Me.BarButtonItemEKasaNahratAU.Visibility = BarItemVisibility.Never
        End If
        If Systemove.ServisnyMod Or ADE.AktualnyUzivatel.Pristup("SHOP_PREDAJMINI") = ePristup.POVOLENY Then
            HeaderServisVidietelny = True
            Me.BarButtonItemMiniPredaj.Visibility = BarItemVisibility.Always
        Else
            Me.BarButtonItemMiniPredaj.Visibility = BarItemVisibility.Never
        End If
        Me.BarHeaderItemServis.Visibility = If(HeaderServisVidietelny, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub
    ''' <summary>
    ''' Starts the device without the opening-deposit prompt and asks MozemNahratAU whether an
    ''' upload may run, showing its message if not. After a confirmed upload the Fiscal object is
    ''' disposed and started again.
    ''' </summary>
    Private Sub NahrajAU()
        If Not FiscalInicializacia(False) Then Exit Sub
        Dim vysledok As (uspech As Boolean, chybovaSprava As String) = Fiscal.MozemNahratAU
        If Not vysledok.uspech Then
            Info.Zakaz(vysledok.chybovaSprava)
            Exit Sub
        End If
        Dim frm As New ShopNahrajAU(AWE, Me.FindForm, Fiscal)
        If frm.ShowDialog = DialogResult.OK Then
            Fiscal.Dispose()
            FiscalInicializacia(False)
        End If
    End Sub

    ''' <summary>
    ''' The order matters: DesignInicializacia reads the register that DataInicializacia stores.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        DataInicializacia()
        DesignInicializacia()
    End Sub

    ''' <summary>
    ''' Only F8 with no Ctrl, Alt or Shift opens the drawer; on these Boolean flags And acts as a
    ''' logical and.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F8
                    OtvoritZasuvku()
                Case Else
                    Exit Sub
            End Select
        End If
    End Sub
    Private Sub BarButtonItemFMInicializacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFMInicializacia.ItemClick
        FiscalInicializacia()
    End Sub
    ''' <summary>
    ''' Disconnect only disposes the object; the next action that calls FiscalInicializacia starts
    ''' the device again.
    ''' </summary>
    Private Sub BarButtonItemFMOdpojenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFMOdpojenie.ItemClick
        Fiscal.Dispose()
    End Sub
    ''' <summary>
    ''' Restart disposes the object and starts it again at once, including the error message if the
    ''' start fails.
    ''' </summary>
    Private Sub BarButtonItemFMRestart_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFMRestart.ItemClick
        Fiscal.Dispose()
        FiscalInicializacia()
    End Sub
    ''' <summary>
    ''' Reset goes straight to the device without FiscalInicializacia.
    ''' </summary>
    Private Sub BarButtonItemFMReset_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFMReset.ItemClick
        Fiscal.Reset()
    End Sub
    Private Sub BarButtonItemInformacieStav_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemInformacieStav.ItemClick
        ZobrazitFiscalInfoStav()
    End Sub
    Private Sub BarButtonItemMiniPredaj_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMiniPredaj.ItemClick
        MiniPredaj()
    End Sub
    Private Sub BarButtonItemTrening_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTrening.ItemClick
        TreningovyRezim()
    End Sub
    Private Sub BarButtonItemOtvoritZasuvku_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOtvoritZasuvku.ItemClick
        OtvoritZasuvku()
    End Sub
    Private Sub BarButtonItemDemo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDemo.ItemClick
        DemoRezim()
    End Sub
    ''' <summary>
    ''' Menu captions and visibility are refreshed on every popup, not once at load.
    ''' </summary>
    Private Sub BarSubItemFM_Popup(sender As Object, e As EventArgs) Handles BarSubItemFM.Popup
        NastavitMenu()
    End Sub
    Private Sub BarButtonItemEKasaZobrazitDoklady_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEKasaZobrazitDoklady.ItemClick
        ZobrazitDokladyCHDU()
    End Sub
    Private Sub BarButtonItemEKasaZobrazitNeodoslane_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEKasaZobrazitNeodoslane.ItemClick
        ZobrazitNeodoslane()
    End Sub
    Private Sub BarButtonItemEKasaTlacStatus_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEKasaTlacStatus.ItemClick
        VytlacitStatus()
    End Sub
    Private Sub BarButtonItemEKasaZobrazitDenneUzavierky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEKasaZobrazitDenneUzavierky.ItemClick
        ZobrazitDenneUzavierky()
    End Sub
    Private Sub BarButtonItemEKasaHlaseniePolohy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEKasaHlaseniePolohy.ItemClick
        NastavitPolohu()
    End Sub
    Private Sub BarButtonItemEKasaNahratAU_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEKasaNahratAU.ItemClick
        NahrajAU()
    End Sub

End Class
End Namespace
