' Checks a customer's credit before a document is issued, and adds several helpers for the
' document itself: recalculating the discount percent, save and delete permissions, delivery-route
' defaults, applying scanned quantities and copying courier data. OverenieKreditu is shared. It
' finds the customer organization and picks either per-organization or global credit settings. It
' then sums overdue items, open orders, unsettled advances and unpaid invoices and delivery notes
' through the document's unit of work. Any exceeded limit becomes a result value, an error type
' and two messages. JeVEaleboODhotovostna supports it by deciding whether a document is paid in
' cash, and the remaining members act on the instance's own fields.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Partial Public MustInherit Class tDoklad
    Inherits tDokladFenrevelShop
    Implements iSchvalovanie

    ''' <summary>
    ''' Returns how issuing the document is limited by credit. Sprava receives the long message,
    ''' Sprava2 the short one and TypChyby the error level. All three are reset first, so whenever
    ''' ZiadneObmedzenie is returned they are empty. No check is made when no organization is found.
    ''' </summary>
    Public Shared Function OverenieKreditu(ByRef Sprava As String, ByRef TypChyby As DXErrorProvider.ErrorType, ByVal doklad As tDoklad, ByRef Sprava2 As String) As eKreditObmedzenie
        Sprava = ""
        Sprava2 = ""
        TypChyby = 0
        Dim Organizacia As tOrganizacia
        Organizacia = Nothing
        ' For a tDokladVI the customer comes through its Zakazka; when Zakazka is Nothing the
        ' organization stays Nothing and the whole check is skipped.
        If TypeOf doklad Is tDokladVI Then
            Dim d As tDokladVI
            d = CType(doklad, tDokladVI)
            Organizacia = d.Zakazka?.Organizacia
        Else
            Organizacia = doklad.Organizacia
        End If
        If Not Organizacia Is Nothing Then
            Dim DatumSplatnosti As Date
            Dim sumaDokladu As Decimal
            sumaDokladu = 0
            Dim ObjednavkyAPohladavky As Boolean
            Dim KreditObmedzenieDohodnute As eKreditObmedzenie
            Dim maxKredit As Decimal
            Dim maxPrekrocenyKredit As Decimal
            Dim maxPrekrocenyODni As Decimal
            Dim objKreditNevysporiadaneZalohy As eKreditObmedzenieNevysporiadaneZalohy

            Dim JeDobropis As Boolean
            Dim JeZasielkovaKniha As Boolean
            Dim jeVI As Boolean
            JeDobropis = False
            JeZasielkovaKniha = False
            jeVI = False

            ' Only a tDokladVE contributes its own due date and total; for other types sumaDokladu
            ' stays 0 and DatumSplatnosti keeps the default Date value.
            If TypeOf doklad Is tDokladVE Then
                Dim d As tDokladVE
                d = CType(doklad, tDokladVE)
                DatumSplatnosti = d.DatumSplatnosti
                sumaDokladu = doklad.Celkom
                If d.FA Then JeZasielkovaKniha = True
            ElseIf TypeOf doklad Is tDokladVI Then
                jeVI = True
            ElseIf TypeOf doklad Is tDokladODPFV Then
                JeDobropis = True
            End If


            ' Settings come from the organization when it has an individual credit, otherwise from
            ' the global settings; a tDokladODPFV uses the order (OBJ) restriction instead of the
            ' invoice (FA) one.
            If Organizacia.IndividualnyKredit Then
                If Not JeDobropis Then KreditObmedzenieDohodnute = Organizacia.KreditObmedzenieFA Else KreditObmedzenieDohodnute = Organizacia.KreditObmedzenieOBJ
                maxKredit = Organizacia.Kredit
                maxPrekrocenyKredit = Organizacia.PrekrocenyKredit
                maxPrekrocenyODni = Organizacia.PrekrocenyODni
                ObjednavkyAPohladavky = Organizacia.PripocitatNevybaveneObj
                objKreditNevysporiadaneZalohy = Organizacia.KreditNevysporiadaneZalohy
            Else
                Dim objNastavenia As tNastaveniaOasisGlobal
                objNastavenia = CType(doklad.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
                If Not JeDobropis Then KreditObmedzenieDohodnute = objNastavenia.KreditObmedzenieFA Else KreditObmedzenieDohodnute = objNastavenia.KreditObmedzenieOBJ
                maxKredit = objNastavenia.Kredit
                maxPrekrocenyKredit = objNastavenia.PrekrocenyKredit
                maxPrekrocenyODni = objNastavenia.PrekrocenyODni
                ObjednavkyAPohladavky = objNastavenia.PripocitatNevybaveneObj
                objKreditNevysporiadaneZalohy = objNastavenia.KreditNevysporiadaneZalohy
            End If
            If KreditObmedzenieDohodnute <> eKreditObmedzenie.ZiadneObmedzenie Then
                Dim SumaPohl As Decimal
                ' For a saved document whose Celkom equals its stored old value the check is
                ' skipped, so re-saving without changing the amount raises no credit message.
                If Not doklad.NovyZaznam Then
                    Dim staraSuma As Decimal
                    staraSuma = CType(doklad.GetOldValue(NameOf(tDoklad.Celkom), Nothing), Decimal)
                    If staraSuma = doklad.Celkom Then 'Tj. vôbec sa nezmenila suma na doklade
                        Return eKreditObmedzenie.ZiadneObmedzenie
                    End If
                End If
                Dim opVE As CriteriaOperator
                ' All saldo queries are limited to this organization and Agenda 1.
                opVE = CriteriaOperator.Parse($"Organizacia.Oid=? and  Agenda=1 and PoSplatnosti=true", Organizacia.Oid)
                Dim opVApredsplat As CriteriaOperator
                opVApredsplat = CriteriaOperator.Parse($"Organizacia.Oid=? and  Agenda=1 ", Organizacia.Oid)
                Dim opSaldoPol As CriteriaOperator
                ' Selects saldo items whose due date plus maxPrekrocenyODni days is today or
                ' earlier; with 10 days allowed, an item due on the 1st counts from the 11th.
                opSaldoPol = CriteriaOperator.Parse($"Saldo.Organizacia.Oid=? and Saldo.Agenda=1 and GetDate(?)>=GetDate(AddDays(Saldo.DatumSplatnosti,?))", Organizacia.Oid, Today, maxPrekrocenyODni)

                ' An already saved document is left out of the saldo sums by its source Oid, so
                ' its own stored amount is not counted; for a tDokladODPFV no exclusion is added.
                If Not doklad.NovyZaznam Then
                    If Not JeDobropis Then
                        Dim op As CriteriaOperator
                        op = CriteriaOperator.Parse($"{NameOf(tSaldo.OidZdroj)}<>? ", doklad.Oid)
                        opVE = CriteriaOperator.And(opVE, op)
                        opVApredsplat = CriteriaOperator.And(opVApredsplat, op)
                    End If
                End If

                'Pri odpocitaní nevysporiadaných záloh sa nepočíta hlavička celá VE, ale iba vysporiadanie rozpočty FVZ so zálohami
                Dim SumaVE, SumaVEvsporiadavanie As Decimal
                SumaVE = CType(doklad.Uow.Evaluate(Of tSaldo)(CriteriaOperator.Parse($"Sum({NameOf(tSaldo.Rozdiel)})"), opVE), Decimal)
                SumaVEvsporiadavanie = CType(doklad.Uow.Evaluate(Of tSaldo)(CriteriaOperator.Parse($"Sum({NameOf(tSaldo.Rozdiel)})"), opVApredsplat), Decimal)

                'Pre VE a OBJ - pohľadávky po splatnosti
                SumaPohl = 0
                ' Overdue total from the saldo items matched by opSaldoPol.
                SumaPohl = CType(doklad.Uow.Evaluate(Of tSaldoPol)(CriteriaOperator.Parse($"Sum({NameOf(tSaldoPol.Rozdiel)})"), opSaldoPol), Decimal)
                Dim sumaObjednavky As Decimal
                sumaObjednavky = 0
                If ObjednavkyAPohladavky Then
                    Dim opOBJ As CriteriaOperator
                    ' Open orders are order items of this organization that still need delivery
                    ' and whose order does not have "N" in Vybavena; their SpoluDPH is summed.
                    opOBJ = CriteriaOperator.Parse($"DokladOPF.Organizacia.Oid=? and PotrebneDodat>0 and DokladOPF.Vybavena<>?", Organizacia.Oid, "N")
                    sumaObjednavky = CType(doklad.Uow.Evaluate(Of tPolOPF)(CriteriaOperator.Parse($"Sum({NameOf(tPol.SpoluDPH)})"), opOBJ), Decimal)

                End If
                ' This is the value the overdue check compares: overdue items plus, when enabled,
                ' open orders.
                SumaVE = SumaPohl + sumaObjednavky
                ' The unsettled advance sum is built from each advance document of the
                ' organization. Its payments are added and the totals of the tDokladVE documents
                ' linked through DokladyFS are subtracted. For example, payments of 500 and one
                ' linked document of 300 leave 200.
                If objKreditNevysporiadaneZalohy <> eKreditObmedzenieNevysporiadaneZalohy.Neuvazovat Then
                    Dim sumaZal As Decimal
                    sumaZal = 0
                    Dim doklady As List(Of tDokladODPFV)
                    ' Organizations are matched by comparing Oids as strings, and all of the
                    ' organization's documents of each type are loaded into lists.
                    doklady = doklad.Uow.Query(Of tDokladODPFV).Where(Function(d) d.Organizacia.Oid.ToString.Equals(Organizacia.Oid.ToString)).ToList
                    Dim dokladyVI As List(Of tDokladVE)
                    dokladyVI = doklad.Uow.Query(Of tDokladVE).Where(Function(d) d.Organizacia.Oid.ToString.Equals(Organizacia.Oid.ToString)).ToList
                    For Each zalohovyDoklad As tDokladODPFV In doklady
                        sumaZal = sumaZal + zalohovyDoklad.Uhrady.Select(Function(u) u.Uhrada).Sum
                        For Each dfs As tDokladOPF2FS In zalohovyDoklad.DokladyFS
                            Dim vpd As tDokladVE
                            ' When dfs.DokladFS is Nothing the comparison never matches and
                            ' nothing is subtracted.
                            vpd = dokladyVI.Where(Function(d) d.Oid = dfs.DokladFS?.Oid).FirstOrDefault
                            If Not vpd Is Nothing Then
                                sumaZal = sumaZal - vpd.Celkom
                            End If
                        Next
                    Next
                    ' The advance sum is used in one of three ways. It can be subtracted from the
                    ' overdue total. It can replace maxKredit when larger: a credit of 1000 with
                    ' advances of 1500 gives 1500. Or it can be added to maxKredit.
                    If objKreditNevysporiadaneZalohy = eKreditObmedzenieNevysporiadaneZalohy.OdpocitatOdPohladavok Then
                        SumaVE = SumaVE - sumaZal
                    ElseIf objKreditNevysporiadaneZalohy = eKreditObmedzenieNevysporiadaneZalohy.AkVyssieTakNamiestoKredituFVDL Then
                        If sumaZal > maxKredit Then
                            maxKredit = sumaZal
                        End If
                    ElseIf objKreditNevysporiadaneZalohy = eKreditObmedzenieNevysporiadaneZalohy.PripocitatKuKredituFVDL Then
                        maxKredit = maxKredit + sumaZal
                    End If
                End If

                Dim sumaPohlNaFV, sumaPohlNaVE, prekrocenySucetKreditu, sumaSuchetPohlAVE As Decimal
                sumaPohlNaFV = 0
                sumaPohlNaVE = 0
                prekrocenySucetKreditu = 0
                sumaSuchetPohlAVE = 0
                Dim vypisKrediProVE As Boolean
                Dim vypisKrediProFVaVE As Boolean
                vypisKrediProVE = False
                vypisKrediProFVaVE = False
                ' This part runs only with a positive maxKredit. Unpaid invoices (FA with an
                ' unpaid saldo, by saldo Rozdiel) plus delivery notes not yet in a collective
                ' invoice (by Celkom) must not exceed it. Both queries exclude the current
                ' document.
                If maxKredit > 0 Then 'Čiže Kredit je definovaný
                    Dim opFV, opVENEfakt As CriteriaOperator
                    opFV = CriteriaOperator.Parse($"Organizacia.Oid=? and Oid <>? and FA=? and Saldo.Uhradene=?", Organizacia.Oid, doklad.Oid, True, False)
                    opVENEfakt = CriteriaOperator.Parse($"Organizacia.Oid=? and Oid <>? and FA=? and isnull(ZbernaFa)", Organizacia.Oid, doklad.Oid, False)
                    sumaPohlNaFV = CType(doklad.Uow.Evaluate(Of tDokladVE)(CriteriaOperator.Parse($"Sum({NameOf(tDoklad.Saldo)}.{NameOf(tSaldo.Rozdiel)})"), opFV), Decimal)
                    sumaPohlNaVE = CType(doklad.Uow.Evaluate(Of tDokladVE)(CriteriaOperator.Parse($"Sum({NameOf(tDoklad.Celkom)})"), opVENEfakt), Decimal)
                    ' The current tDokladVE is added by its own total to the group it belongs to,
                    ' because the queries above exclude it by Oid; an FA document whose saldo is
                    ' already paid adds nothing.
                    If TypeOf doklad Is tDokladVE Then
                        Dim dve As tDokladVE
                        dve = CType(doklad, tDokladVE)
                        If dve.FA Then
                            If dve.Saldo Is Nothing OrElse Not dve.Saldo.Uhradene Then
                                sumaPohlNaFV += sumaDokladu
                            End If
                        Else
                            If dve.ZbernaFa Is Nothing Then
                                sumaPohlNaVE += sumaDokladu
                            End If
                        End If

                    End If
                    prekrocenySucetKreditu = sumaPohlNaFV + sumaPohlNaVE
                    ' For example, unpaid invoices of 700, open delivery notes of 200 and this
                    ' document of 150 as a delivery note give 1050, which exceeds a credit of
                    ' 1000.
                    If prekrocenySucetKreditu > maxKredit Then
                        vypisKrediProVE = True
                    End If
                End If
                'maxPrekrocenyKredit - nastavenie "prekročiť kredit o"
                If maxPrekrocenyKredit > 0 Then
                    ' For an FA tDokladVE past its due date, its own total joins the overdue sum.
                    ' Other documents keep the default date, which is before Now, but their
                    ' JeZasielkovaKniha is False, so SumaVE alone is compared, as in the other
                    ' branch.
                    If Not JeDobropis AndAlso DatumSplatnosti < Now() Then 'Dátum splatnosti už nastal - kontrola či nie je prekročený kredit
                        If JeZasielkovaKniha Then
                            If SumaVE + sumaDokladu > maxPrekrocenyKredit Then
                                vypisKrediProFVaVE = True
                                sumaSuchetPohlAVE = SumaVE + sumaDokladu

                            End If
                        Else
                            If SumaVE > maxPrekrocenyKredit Then
                                vypisKrediProFVaVE = True
                                sumaSuchetPohlAVE = SumaVE
                            End If
                        End If
                    Else
                        If SumaVE > maxPrekrocenyKredit Then
                            vypisKrediProFVaVE = True
                            sumaSuchetPohlAVE = SumaVE
                        End If
                    End If
                End If
                ' The message texts depend on which checks failed; the overdue variant also shows
                ' whether a grace period in days and open orders are included.
                If vypisKrediProVE Or vypisKrediProFVaVE Then
                    If vypisKrediProVE And vypisKrediProFVaVE Then
                        Sprava2 = $"Suma neuhr. FV: {sumaPohlNaFV.ToString("N2")} a DL: {sumaPohlNaVE.ToString("N2")}; pohľadávky po spl.: {sumaSuchetPohlAVE.ToString("N2")}"
                        Sprava = $"Celková suma neuhradených FV a DL {prekrocenySucetKreditu.ToString("N2")} je väčšia ako nastavený kredit {maxKredit.ToString("N2")} a celková hodnota pohľadávok po splatnosti {sumaSuchetPohlAVE.ToString("N2")} je väčšia ako nastavený kredit {maxPrekrocenyKredit.ToString("N2")}"
                    ElseIf vypisKrediProVE And Not vypisKrediProFVaVE Then
                        Sprava2 = $"Suma neuhradených FV: {sumaPohlNaFV.ToString("N2")} a DL: {sumaPohlNaVE.ToString("N2")}"
                        Sprava = $"Celková suma neuhradených FV a DL {prekrocenySucetKreditu.ToString("N2")} je väčšia ako nastavený kredit {maxKredit.ToString("N2")}"
                    Else
                        If maxPrekrocenyODni > 0 Then
                            Sprava2 = $"Pohľadávky po spl.+{maxPrekrocenyODni} dní: {sumaSuchetPohlAVE.ToString("N2")}"
                            Sprava = $"Celková suma pohľadávok po splatnosti {sumaSuchetPohlAVE.ToString("N2")} je väčšia ako nastavený kredit {maxPrekrocenyKredit.ToString("N2")}"
                            If ObjednavkyAPohladavky Then
                                Sprava2 = $"Pohľadávky po spl.+{maxPrekrocenyODni} dní + obj: {sumaSuchetPohlAVE.ToString("N2")}"
                                Sprava = $"Celková suma objednávok a pohľadávok po splatnosti {sumaSuchetPohlAVE.ToString("N2")} je väčšia ako nastavený kredit {maxPrekrocenyKredit.ToString("N2")}"
                            End If
                        Else
                            If ObjednavkyAPohladavky Then
                                Sprava2 = $"Pohľadávky po spl. a obj: {sumaSuchetPohlAVE.ToString("N2")}"
                                Sprava = $"Celková suma objednávok a pohľadávok po splatnosti {sumaSuchetPohlAVE.ToString("N2")} je väčšia ako nastavený kredit {maxPrekrocenyKredit.ToString("N2")}"
                            Else
                                Sprava2 = $"Pohľadávky po splatnosti: {sumaSuchetPohlAVE.ToString("N2")}"
                                Sprava = $"Celková suma pohľadávok po splatnosti {sumaSuchetPohlAVE.ToString("N2")} je väčšia ako nastavený kredit {maxPrekrocenyKredit.ToString("N2")}"
                            End If
                        End If


                    End If
                    ' Only the three restriction values below give a non-empty result; for any
                    ' other value the function returns ZiadneObmedzenie at the end even though the
                    ' messages are filled.
                    If KreditObmedzenieDohodnute = eKreditObmedzenie.NedovolVystavit Then
                        TypChyby = DXErrorProvider.ErrorType.Critical
                        Return KreditObmedzenieDohodnute

                    ElseIf KreditObmedzenieDohodnute = eKreditObmedzenie.UpozorniPriVystaveni Then
                        TypChyby = DXErrorProvider.ErrorType.Warning
                        Return KreditObmedzenieDohodnute
                    ElseIf KreditObmedzenieDohodnute = eKreditObmedzenie.VystavitLenHotovostne Then
                        ' With the cash-only restriction, a document paid by HOT or DOB, or any
                        ' tDokladVI, passes with a warning; anything else is blocked.
                        If JeVEaleboODhotovostna(doklad) OrElse jeVI Then
                            '2025.02.18 nastavené na Warning - predtým na iba hotovostne bolo Critical
                            TypChyby = DXErrorProvider.ErrorType.Warning
                            Return eKreditObmedzenie.UpozorniPriVystaveni
                        Else
                            TypChyby = DXErrorProvider.ErrorType.Critical
                            Return eKreditObmedzenie.NedovolVystavit
                        End If
                    End If
                End If
            End If
        End If
        Return eKreditObmedzenie.ZiadneObmedzenie
    End Function
    ''' <summary>
    ''' Returns True when a tDokladVE, tDokladODPFV or tDokladPE has payment form HOT or DOB; every
    ''' other type or payment form returns False.
    ''' </summary>
    Private Shared Function JeVEaleboODhotovostna(ByVal doklad As tDoklad) As Boolean
        If TypeOf doklad Is tDokladVE Then
            Dim dve As tDokladVE
            dve = CType(doklad, tDokladVE)
            If dve.FormaUhrady = eFormaUhrady.HOT Or dve.FormaUhrady = eFormaUhrady.DOB Then
                Return True
            End If
        End If
        If TypeOf doklad Is tDokladODPFV Then  'Ide o VZPL
            Dim dvizp As tDokladODPFV
            dvizp = CType(doklad, tDokladODPFV)
            If dvizp.FormaUhrady = eFormaUhrady.HOT Or dvizp.FormaUhrady = eFormaUhrady.DOB Then
                Return True
            End If
        Else
            If TypeOf doklad Is tDokladPE Then
                Dim dpe As tDokladPE
                dpe = CType(doklad, tDokladPE)
                If dpe.FormaUhrady = eFormaUhrady.HOT OrElse dpe.FormaUhrady = eFormaUhrady.DOB Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Computes the total discount as a percentage of the price before discount: Zaklad 90 and
    ''' ZlavySpolu 10 give 10 / (100 / 100) = 10 percent. A zero base leaves the percentage at 0 and
    ''' avoids dividing by zero.
    ''' </summary>
    Public Sub VyratajZlavySpoluPercento()
        Dim Chyba As Decimal = 0.02D            '2 centy chyba je akceptovatelna
        ZlavySpoluPercento = 0
        If (Zaklad + ZlavySpolu) <> 0 Then
            ZlavySpoluPercento = Round2(ZlavySpolu / ((Zaklad + ZlavySpolu) / 100), 2)
        End If
        '' Ak je CUSTOM zľava/prirážka, ale nemá priradenú položku v DM,tak prepočítaj zľavu naspäť na percento
        If ZlavyPolozkoveCelkom = 0 Then
            If ZlavaPartner = 0 And ZlavaObrat = 0 And ZlavaIndivid <> 0 Then
                If Math.Abs(ZlavySpoluPercento - ZlavaIndividPercento) < Chyba Then ZlavySpoluPercento = ZlavaIndividPercento
            End If
            If ZlavaPartner = 0 And ZlavaObrat <> 0 And ZlavaIndivid = 0 Then
                If Math.Abs(ZlavySpoluPercento - ZlavaObratPercento) < Chyba Then ZlavySpoluPercento = ZlavaObratPercento
            End If
            If ZlavaPartner <> 0 And ZlavaObrat = 0 And ZlavaIndivid = 0 Then
                If Math.Abs(ZlavySpoluPercento - ZlavaPartnerPercento) < Chyba Then ZlavySpoluPercento = ZlavaPartnerPercento
            End If

        End If
    End Sub

    ''' <summary>
    ''' Prefixes the message with the document's LogString in quotes.
    ''' </summary>
    Public Function LogMessage(ByVal message As String) As String
        Return $"Doklad '{LogString}' - {message}"
    End Function

    ''' <summary>
    ''' Returns True when the organization has just changed, otherwise only for a new record;
    ''' overriding types may decide differently.
    ''' </summary>
    Public Overridable Function NastavDph68d(Optional pZmenaOrganizacie As Boolean = False) As Boolean
        If pZmenaOrganizacie Then
            Return True
        Else
            Return NovyZaznam
        End If

    End Function

    ''' <summary>
    ''' Marks the save and delete rules as set. A user without the given permission (Pristup returns
    ''' 0) can neither save nor delete a document created on an earlier day, such as yesterday.
    ''' </summary>
    Protected Sub OpravnenieMimoSystemovyDatum(ByVal pOpravnenie As String)
        NastavenySaveDelete = True
        If Uow.Pristup(pOpravnenie) = 0 And Not LogDatumVytvorenia.Date = Now.Date Then
            ZakazanySave = True
            ZakazanyDelete = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the form-side callbacks after the base class release, so the document no longer
    ''' refers to those functions.
    ''' </summary>
    Public Overrides Sub FormFunctionsRelease()
        MyBase.FormFunctionsRelease()
        VypisInfoKreditu = Nothing
        VypisPoSumcene = Nothing
        VypisInfoZmenaTypu = Nothing
        PredZmenouTypu = Nothing
        PredSpracovanimZmenyOrganizacie = Nothing
        FuncGenerujUlozPDF = Nothing
        FuncZakaznickaKartaUplatnenieZlavyOtazka = Nothing
    End Sub

    ''' <summary>
    ''' Nastaví údaje o rozvoze podľa dodacej adresy organizácie,resp.pobočky,prevádzky
    ''' </summary>
    Protected Sub NastavRozvozPodlaOrganizacie(Optional ByVal org As tOrganizacia = Nothing, Optional ByVal prevadzka As tPrevadzka = Nothing)
        ' Route data is taken over only for a tDokladVE without linked orders, or for a
        ' tDokladODPFV that is an order whose type is a standing order.
        Dim StavujemRoz As Boolean = False

        If TypeOf Me Is tDokladVE Then
            Dim StavujemVE = CType(Me, tDokladVE)
            If StavujemVE.Objednavky Is Nothing OrElse StavujemVE.Objednavky.Count = 0 Then
                StavujemRoz = True
            End If
        ElseIf TypeOf Me Is tDokladODPFV Then
            Dim StavujeOBJ = CType(Me, tDokladODPFV)
            If StavujeOBJ.OBJ AndAlso StavujeOBJ.Typ?.TrvalaObjednavka Then StavujemRoz = True
        End If

        If StavujemRoz Then
            'Prevezmeme údaje z Prevádzky, resp.z Pobočky
            Dim rozVarA As String = String.Empty
            Dim novaLinkaVarA As String = String.Empty
            Dim novePoradieVarA As Decimal = 0
            ' The prevadzka wins over the organization when both are given; when neither is given,
            ' nothing changes.
            If prevadzka IsNot Nothing Then
                rozVarA = prevadzka.RozvozVarA
                novaLinkaVarA = prevadzka.LinkaVarA
                novePoradieVarA = prevadzka.PoradieVarA
            ElseIf org IsNot Nothing Then
                rozVarA = org.RozvozVarA
                novaLinkaVarA = org.LinkaVarA
                novePoradieVarA = org.PoradieVarA
            End If

            'Prevezmeme údaje len ak sú nejaké na Prevádzke vyplnené
            If Not String.IsNullOrEmpty(rozVarA) Then Me.RozvozVarA = rozVarA
            If Not String.IsNullOrEmpty(novaLinkaVarA) Then Me.LinkaVarA = novaLinkaVarA
            If Not novePoradieVarA = 0 Then Me.PoradieVarA = novePoradieVarA
        End If
    End Sub


    ''' <summary>
    ''' Copies scanned quantities into issue or receipt according to TpohVydaj, and sets the unit
    ''' quantity to the same value. Items without a SkladKarta are skipped. pNulovatPovodne clears
    ''' the scan afterwards, so a second call would write zeros.
    ''' </summary>
    Public Sub AplikovatMnozstvoZoSkenera(Optional ByVal pNulovatPovodne As Boolean = False)
        Dim lPolFS As tPolFS
        For Each Pol As tPol In PolozkyBase
            'Musíme mať naplnenú SkladovúKartu, len potom vieme,či sa jedná o množstvo naskenované zo skenera
            If Pol.SkladKarta Is Nothing Then Continue For

            If TpohVydaj Then
                Pol.Vydaj = Pol.MnozstvoScan
                Pol.Vydaj_mj = Pol.Vydaj
            Else
                Pol.Prijem = Pol.MnozstvoScan
                Pol.Prijem_mj = Pol.Prijem
            End If
            If pNulovatPovodne Then Pol.MnozstvoScan = 0

            ' For tPolFS items, each storage position gets its own scanned quantity in the same
            ' way, but only into the unit field.
            If TypeOf Pol Is tPolFS Then
                lPolFS = CType(Pol, tPolFS)

                For Each SPoz As tPolFsSkladovaPozicia In lPolFS.SkladovePozicie
                    If TpohVydaj Then
                        SPoz.Vydaj_mj = SPoz.MnozstvoScan
                    Else
                        SPoz.Prijem_mj = SPoz.MnozstvoScan
                    End If
                    If pNulovatPovodne Then SPoz.MnozstvoScan = 0
                Next
            End If

        Next

    End Sub

    ''' <summary>
    ''' Na základe dokladu/calririo objednávky prenesie údaje o prepravách (balíkov,kuriér,stav objednávky) do iného dokladu,prav. objednávky
    ''' </summary>
    ''' <param name="zdroj">Zdrojový doklad</param>
    ''' <param name="ciel">Cieľový doklad alebo objednávka </param>
    Public Shared Sub PrenesUdajeCalririoPrepravy(ByVal zdroj As tDoklad, ByVal ciel As tDoklad)

        ' Copies package counts, weights, dimensions, transport and courier fields one by one;
        ' both arguments must be set, as no null check is made.
        ciel.PocetBalikov = zdroj.PocetBalikov
        ciel.DatumBalikov = zdroj.DatumBalikov
        ciel.Hmotnost = zdroj.Hmotnost

        ciel.HmotnostiBalikov = zdroj.HmotnostiBalikov
        ciel.SirkyBalikov = zdroj.SirkyBalikov
        ciel.VyskyBalikov = zdroj.VyskyBalikov
        ciel.DlzkyBalikov = zdroj.DlzkyBalikov

        ciel.Doprava = zdroj.Doprava

        ciel.CalririoKurier = zdroj.CalririoKurier
        ciel.CalririoOrderId = zdroj.CalririoOrderId
        ciel.CalririoPoslane = zdroj.CalririoPoslane
        ciel.CalririoStavDoruceniaBalika = zdroj.CalririoStavDoruceniaBalika
    End Sub

    ''' <summary>
    ''' Passes the turnover-discount label to VratSumaPolozkyPodlaZlavy and returns its result.
    ''' </summary>
    Private Function VratSumaPolozkyKumulovanaObratova() As Decimal
        Return VratSumaPolozkyPodlaZlavy("Kumulovaná zľava")
    End Function

    ''' <summary>
    ''' Returns a point value, not an amount. When the gift discount sum is non-zero, it takes
    ''' BodovaHodnota from the catalog of the first tPolFS whose name starts with "Darček - " and
    ''' has a catalog; otherwise it returns 0.
    ''' </summary>
    Private Function VratSumaPolozkyKumulovanaBodyDarceky() As Decimal
        Dim lBodDarcekPoloz = VratSumaPolozkyPodlaZlavy("Darčeková zľava")
        Dim lBodovaHodnotaDarcek As Decimal = 0
        If lBodDarcekPoloz <> 0 Then 'niečo obsahuje
            For Each lPolozka In Me.PolozkyBase.OfType(Of tPolFS)
                If lPolozka.Nazov.StartsWith("Darček - ") Then
                    If lPolozka.SkladKarta?.Katalog IsNot Nothing Then
                        lBodovaHodnotaDarcek = lPolozka.SkladKarta.Katalog.BodovaHodnota
                        Exit For
                    End If
                End If
            Next
        End If
        Return lBodovaHodnotaDarcek

    End Function

End Class
