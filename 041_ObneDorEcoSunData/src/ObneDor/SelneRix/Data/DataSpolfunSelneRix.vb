' One-off data conversions and shared checks for the EcoSun data layer, in a partial class whose
' methods are all Shared and independent of each other. The conversion routines each open their
' own UnitOfWorkSelneRix, load records, set AplikacnaLogikaVypnuta and commit one record at a
' time. AktualizujStlpceZKatalogu instead runs a single engine-specific SQL UPDATE. Other methods
' compute results without saving anything: the three order checks on VAT rates 20 and 10 and
' payments before 2025, the choice of an allowed application type, and a search criterion.
' OznacKartySoZmenenouCenou compares document prices with a reference purchase price and marks
' items with "X".
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Extensions
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Extensions


Imports DevExpress.Data.Filtering

Imports ObneDor.SelneRix.Data.Extensions

Namespace Global.ObneDor.EcoSun.Data
    Partial Public Class DataSpolfunEcoSun

        ''' <summary>Skonvertovanie kľúčov z tabuľky dph do novo zavedených stĺpcov DphVykazKV...</summary>
        Public Shared Sub SkonvertujDphVykazKV(oAplikaciaData As AplikaciaData)
            Using uow As New UnitOfWorkSelneRix(oAplikaciaData)
                ' Only rows with the DopisanaKorekcia item character whose DphVykazKV is nonzero
                ' and differs from DphVykaz are loaded, so a repeated run finds nothing left to
                ' change.
                Dim xpcTmpDph = New XPCollectionSun(Of Data.tDph)(uow, CriteriaOperator.Parse(String.Format("{0}=? and {1}<>0 and {2}<>{3}", NameOf(tDph.CharakterPolozky), NameOf(tDph.DphVykazKV), NameOf(tDph.DphVykazKV), NameOf(tDph.DphVykaz)), eCharakterPolozkyDph.DopisanaKorekcia))
                For Each tmpDph In xpcTmpDph
                    tmpDph.DphVykazKV = tmpDph.DphVykaz
                    tmpDph.AplikacnaLogikaVypnuta = True
                    ' The unit of work is committed after every row, so rows changed before a
                    ' failure stay saved.
                    uow.CommitChanges()
                Next
            End Using
        End Sub

        ''' <summary>Skonvertovanie kľúčov z tabuľky dph do novo zavedených stĺpcov DphVykazKV...</summary>
        Public Shared Sub SkonvertujDphVykazKV204(oAplikaciaData As AplikaciaData)
            Using uow As New UnitOfWorkSelneRix(oAplikaciaData)
                ' The first pass fills every null DphVykazKV with a fixed nonzero value, so the
                ' criterion below, which requires DphVykazKV<>0, can pick these rows up.
                Dim xpcTmpDph = New XPCollectionSun(Of Data.tDph)(uow, CriteriaOperator.Parse(String.Format("{0} Is Null ", NameOf(tDph.DphVykazKV))))
                For Each tmpDph In xpcTmpDph
                    tmpDph.DphVykazKV = 0.000000001D
                    tmpDph.AplikacnaLogikaVypnuta = True
                    uow.CommitChanges()
                Next
                Dim ad As AplikaciaDataSelnerix
                ad = uow.AplikaciaDataSelneRix
                ' With KoeficientUseknutNaStotiny on, the second pass is skipped and the rows
                ' filled above keep the fixed value instead of DphVykaz.
                If ad.Nastavenia(ad).KoeficientUseknutNaStotiny Then
                    'ak je vypnute zaokruhlovanie, tak dalsie riadky neocislujeme
                Else
                    ' Rows still differing from DphVykaz, including those just filled, get
                    ' DphVykaz copied in. A row with DphVykaz 5 and the fixed value ends with
                    ' DphVykazKV 5.
                    Dim xpcTmpDphKV = New XPCollectionSun(Of Data.tDph)(uow, CriteriaOperator.Parse(String.Format("{0}<>0 and {1}<>{2}", NameOf(tDph.DphVykazKV), NameOf(tDph.DphVykazKV), NameOf(tDph.DphVykaz))))
                    For Each tmpDphKV In xpcTmpDphKV
                        tmpDphKV.DphVykazKV = tmpDphKV.DphVykaz
                        tmpDphKV.AplikacnaLogikaVypnuta = True
                        uow.CommitChanges()
                    Next
                End If

            End Using
        End Sub


        ''' <summary>... v Hliadaní Extensions.vb je metóda VratCriteriaOperatorSklad ktorá používa systém kódov aktuálne uložených v Oid-och položiek
        ''' v skladovej historii. Následne mohol užívateľ položky vymazať. Potom v Evidencii pohybov a v Vydajkách znovu našíva kód ktorý
        ''' sa do systému kódov skladových histórii nehodí. Preto bolo zavedené AktualizujStlpceZKatalogu</summary>
        Public Shared Sub AktualizujStlpceZKatalogu(oAplikaciaData As AplikaciaData)
            ' The year string is the suffix of the per-year table names, so tKarta_ and tKatalog_
            ' of the current year are both updated.
            Dim jsAgenda As String = oAplikaciaData.ROT.AppRok.Rok
            Using uow As New UnitOfWorkSelneRix(oAplikaciaData)
                ' The same join update is written in each engine's own UPDATE...JOIN syntax. For
                ' any engine type other than these three, nothing runs.
                Select Case uow.SQLEngineType
                    Case eSQLEngineType.MSSQL
                        ' Cislo, Nazov, KatalogoveCislo and EAN of each card are overwritten with
                        ' the values of the catalog row that its Katalog column points to by Oid.
                        ' Cards without a matching catalog row are left unchanged.
                        uow.ExecuteNonQuery(String.Format("UPDATE K SET K.Cislo = T.Cislo, K.Nazov = T.Nazov, K.KatalogoveCislo = T.KatalogoveCislo, K.EAN = T.EAN FROM tKarta_{0} K INNER JOIN tKatalog_{1} T ON K.Katalog = T.Oid", jsAgenda, jsAgenda))
                    Case eSQLEngineType.MYSQL
                        uow.ExecuteNonQuery(String.Format("UPDATE tKarta_{0} K INNER JOIN tKatalog_{1} T ON K.Katalog = T.Oid SET K.Cislo = T.Cislo, K.Nazov = T.Nazov, K.KatalogoveCislo = T.KatalogoveCislo, K.EAN = T.EAN", jsAgenda, jsAgenda))
                    Case eSQLEngineType.PGSQL
                        uow.ExecuteNonQuery(String.Format("UPDATE tKarta_{0} SET Cislo = T.Cislo, Nazov = T.Nazov, KatalogoveCislo = T.KatalogoveCislo, EAN = T.EAN FROM tKatalog_{1} T WHERE tKarta_{2}.Katalog = T.Oid", jsAgenda, jsAgenda, jsAgenda))
                End Select
            End Using
        End Sub

        ''' <summary>Preciselovanie SIPK pre aktualny objekt pokladnicnej knihy</summary>
        ''' <remarks>Pozor: Aktualny objekt pokladnicnej knihy je vo Working prvku, ktory sa nachadza v Uow</remarks>
        Public Shared Sub PrecislovaniePoradovychCisielPD(Uow As UnitOfWorkSun)
            Dim XPQ As New XPQuery(Of tPenaznyDennik)(Uow)

            Dim poradoveCislo As Integer = 0

            ' A null criterion loads every tPenaznyDennik the unit of work can see. The five sort
            ' keys set the numbering order: date, then diary agenda code, then document kind, then
            ' document number, then item.
            Dim XPCPohyb = New XPCollectionSun(Of Data.tPenaznyDennik)(Uow, Nothing, {New SortProperty(NameOf(Data.tPenaznyDennik.Datum), DevExpress.Xpo.DB.SortingDirection.Ascending),
                                                                                       New SortProperty(NameOf(Data.tPenaznyDennik.DennikDoklad) & "." & NameOf(Data.tPenaznyDennikDoklad.AgendaDennik) & "." & NameOf(Data.tAgendaPenaznyDennik.Kod), DevExpress.Xpo.DB.SortingDirection.Ascending),
                                                                                       New SortProperty(NameOf(Data.tPenaznyDennik.DruhDokladu) & "." & NameOf(Data.tDruhUctDokladu.Druh), DevExpress.Xpo.DB.SortingDirection.Ascending),
                                                                                       New SortProperty(NameOf(Data.tPenaznyDennik.CisloDokladu), DevExpress.Xpo.DB.SortingDirection.Ascending),
                                                                                       New SortProperty(NameOf(Data.tPenaznyDennik.Polozka), DevExpress.Xpo.DB.SortingDirection.Ascending)})
            ' Numbers run 1, 2, 3… in that sorted order, so the earliest record gets PC 1 and gaps
            ' left by deleted records close up.
            For Each Poh In XPCPohyb
                ' AplikacnaLogikaVypnuta is set only around each single commit and turned back to
                ' False afterwards, so the object carries on with its usual flag once it is saved.
                Poh.AplikacnaLogikaVypnuta = True
                poradoveCislo += 1
                Poh.PC = poradoveCislo
                Uow.CommitChanges()
                Poh.AplikacnaLogikaVypnuta = False
            Next

        End Sub

        ''' <summary>Test dali treba zmenit sadzbu DPH podla ustanovenie preddavkov</summary>
        Public Shared Function TrebaZmenitSadzbuDphKvoliPreddavkom(Objednavka As tDokladOPF) As Boolean
            ' Internal movement types and working years before 2025 never need the change.
            If Objednavka.Typ.TypPohybu.Kod = eTypPohybu.Interny Then Return False
            If Objednavka.Uow.AplikaciaDataSelneRix.RokAkoInt < 2025 Then Return False
            Dim output As Boolean = False
            Dim Uhradene As Decimal
            ' In a calendar year, the payment's PreddavokRok decides whether it is old. Otherwise
            ' the year of the payment date does.
            If CType(Objednavka.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.JeKalendarny Then
                ' Only payments flagged as Preddavok and from before 2025 are summed.
                Uhradene = (From u In Objednavka.Uhrady Where u.Preddavok And CInt(u.PreddavokRok) < 2025).Sum(Function(x) x.Uhrada)
            Else
                Uhradene = (From u In Objednavka.Uhrady Where u.Preddavok And u.Datum.Year < 2025).Sum(Function(x) x.Uhrada)
            End If


            'Sú v doklade polozky so sadzbami 20% a 10% ? 
            Dim GetDphPolozkySoStarouSadzbou = (From p In Objednavka.Polozky Where p.DphSadzba.Percento = 20 Or p.DphSadzba.Percento = 10).Any
            ' Order types whose lower-cased code contains "at" are excluded. This check comes
            ' after the sums, so those are computed but unused for such types.
            If Objednavka.Typ.Kod.ToLower.Contains("at") Then Return False
            ' A change is needed when an item carries a 20 or 10 percent rate, unless old advance
            ' payments cover the total. For Celkom 1000, old advances of 600 give True and old
            ' advances of 1000 give False.
            If Objednavka.Uow.AplikaciaDataSelneRix.RokAkoInt >= 2025 And GetDphPolozkySoStarouSadzbou Then
                output = True
                'treba zmenit sadzbu pri preddavku.... ak su uhrady starsie ako rok 2025 
                If Uhradene >= Objednavka.Celkom Then
                    output = False
                End If

            End If
            Return output

        End Function

        ''' <summary>Test dali treba zmenit sadzbu DPH podla ustanovenie preddavkov</summary>
        Public Shared Function ObjednavkaJeVysporiadanaPreddavkamiVStaromRoku(Objednavka As tDokladOPF) As Boolean
            ' A missing order counts as not settled.
            If Objednavka Is Nothing Then Return False
            Dim output As Boolean = False
            Dim Uhradene As Decimal
            If CType(Objednavka.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.JeKalendarny Then
                Uhradene = (From u In Objednavka.Uhrady Where u.Preddavok And CInt(u.PreddavokRok) < 2025).Sum(Function(x) x.Uhrada)
            Else
                Uhradene = (From u In Objednavka.Uhrady Where u.Preddavok And u.Datum.Year < 2025).Sum(Function(x) x.Uhrada)
            End If


            'Sú v doklade polozky so sadzbami 20% a 10% ? 
            Dim ObjJeSoSadzbouDph2024 = (From p In Objednavka.Polozky Where p.DphSadzba.Percento = 20 Or p.DphSadzba.Percento = 10).Any
            ' True only when an item has a 20 or 10 percent rate and the old advance payments
            ' reach Celkom. For Celkom 500 and advances of 500, the result is True. Unlike the
            ' previous function, it does not check the year, the movement type or the type code.
            If ObjJeSoSadzbouDph2024 Then
                'treba zmenit sadzbu pri preddavku.... ak su uhrady starsie ako rok 2025 
                If Uhradene >= Objednavka.Celkom Then
                    output = True
                End If
            End If
            Return output

        End Function

        Public Shared Function ObjednavkaMaSadzbyDph2024(Objednavka As tDokladOPF) As Boolean
            Dim output As Boolean = False
            ' For working years up to 2024 the result is always False.
            If Objednavka.Uow.AplikaciaDataSelneRix.RokAkoInt > 2024 Then
                ' The ?. operators make items without a DphSadzba yield Nothing in the comparison,
                ' so such items are not counted as having an old rate.
                output = (From p In Objednavka.Polozky Where p.DphSadzba?.Percento = 20 Or p.DphSadzba?.Percento = 10).Any
            End If
            Return output
        End Function

        ''' <summary>Automatická zmena typu aplikacie ak uzivatel nie je opravneny na prevzrvanie</summary>
        Public Shared Function ZmenAplikaciuAkTreba(typ As eAplikaciaTyp, oAplikaciaDataSelnerix As AplikaciaDataSelnerix) As eAplikaciaTyp
            Dim Licencie As tLicencie = oAplikaciaDataSelnerix.Licencie
            Dim JeNastavenieLSO_BM5 As Boolean = False
            Dim uz As tUzivatel = oAplikaciaDataSelnerix.AktualnyUzivatel
            ' The candidate list is built in the order of the checks below, so that order decides
            ' which type becomes the fallback.
            Dim MozneTypyAplikacie As New List(Of eAplikaciaTyp)
            ' A type is allowed only if the licence has the module and the current user has the
            ' matching access right.
            If Licencie.AppPU And JePristup("PristupAgendaPU", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.PU)      'Pokladňa UNI
            If Licencie.AppJU And JePristup("PristupAgendaJU", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.JU)      'Jedáleň UNI
            If Licencie.AppFENREVEL And JePristup("PristupAgendaOASIS", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.FENREVEL)   'Tak ako doteraz
            If Licencie.AppSHOP And JePristup("PristupAgendaSHOP", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.SHOP)   'Jednoduchý obchod
            If Licencie.AppPam And JePristup("PristupAgendaPAM", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.PAM)   'Kniha zmluv: príjem:stavba:majetok (alternatíva k ERP systém - jednoduchá správa zmlúv, lokalít) - "najednoduchšie ERP!!!"

            If Licencie.AppCrm And JePristup("PristupAgendaCRM", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.CRM)   'Evidencia zakaznikov (alternatíva k chýbajúcej funkčnosti v FENREVEL)
            If Licencie.AppVtz And JePristup("PristupAgendaVTZ", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.VTZ)   'Výmenníky tepla (samostatný modul vrátane čítajúcich zariadení)
            If Licencie.AppEsc And JePristup("PristupAgendaESC", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.ESC)
            If Licencie.AppPro And JePristup("PristupAgendaPRO", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.PRO)   'Výroba (submoduly: Recepcie, Plány výroby, Kanban, Projekty, Odstávky)
            If Licencie.AppCmms And JePristup("PristupAgendaCMMS", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.CMMS) 'CMMS správa údržby
            If Licencie.AppBI And JePristup("PristupAgendaBI", uz) Then MozneTypyAplikacie.Add(eAplikaciaTyp.BI)       'BI a DashBoard


            ' An allowed requested type is returned unchanged. For an unallowed one the first
            ' allowed type is used; for example, with PU denied and [JU, SHOP] allowed, the result
            ' is JU. If nothing is allowed, the requested type is returned anyway.
            If Not MozneTypyAplikacie.Contains(typ) Then
                If MozneTypyAplikacie.Count > 0 Then
                    typ = MozneTypyAplikacie(0)
                End If
            End If
            Return typ
        End Function

        Private Shared Function JePristup(pOpravnenie As String, uz As tUzivatel) As Boolean
            Return uz.Pristup(pOpravnenie)
        End Function

        Public Shared Function VratCriteriaOperatorDalsiEAN(AplikaciaData As AplikaciaData, CriteriaPreDoklad As CriteriaOperator, pSklad As tSklad,
                                        pVyhladat As String, pAko As [Enum], pPresnaZhoda As Boolean) As CriteriaOperator
            Dim CriteriaSklad As CriteriaOperator
            Dim CriteriaHladaneSlovo As CriteriaOperator = Nothing
            ' The searched column names come from attributes on the enum value pAko. The variant
            ' attribute replaces the plain one when the FenrevelModulyVarianty visibility is on
            ' and the attribute is present.
            Dim pHladanyStlpec As String = EnumHelper.GetCustomAttribute(pAko, True, GetType(HladanieTabulkaStlpecAttribute))
            Dim pHladanyStlpecVaranty As String = EnumHelper.GetCustomAttribute(pAko, True, GetType(HladanieTabulkaStlpecVariantyAttribute))


            ' Without a warehouse, the literal False criterion makes the combined criterion match
            ' nothing.
            If pSklad IsNot Nothing Then
                CriteriaSklad = CriteriaOperator.Parse("Sklad = ?", pSklad.Oid)
            Else
                CriteriaSklad = CriteriaOperator.Parse("False")
            End If

            If AplikaciaData.DajViditelnost("FenrevelModulyVarianty") AndAlso Not pHladanyStlpecVaranty.IsEmpty Then
                pHladanyStlpec = pHladanyStlpecVaranty
            End If

            If Not pHladanyStlpec.IsEmpty Then
                ' Exact search matches cards whose catalog primary EAN differs from the word but
                ' whose ZoznamEAN list contains it, so it finds only secondary EANs. Without exact
                ' match no word condition is added.
                If pPresnaZhoda Then
                    CriteriaHladaneSlovo = CriteriaOperator.Parse("Katalog.EAN<>? and Contains(Katalog.ZoznamEAN,?)", pVyhladat, pVyhladat)
                End If
            Else
                'toto by malo prebehnut len v pripade, ak by bolo zadane hladane slovo len takeho charakteru, ze by nemohlo nasat EAN, t.j. by sa mohlo vyhladavat len v iny katalog
                CriteriaHladaneSlovo = CriteriaOperator.Parse("False")
            End If
            ' The warehouse, word and document conditions are joined with AND, so each one narrows
            ' the result.
            Return CriteriaOperator.And(CriteriaSklad, CriteriaHladaneSlovo, CriteriaPreDoklad)
        End Function


        Public Shared Sub AktualizujWfsReakcie(ByVal oAplikaciaData As AplikaciaData)
            Using uow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(oAplikaciaData)
                Dim xpqTmp As DevExpress.Xpo.XPQuery(Of Data.tWfs) = New XPQuery(Of Data.tWfs)(uow)

                ' Running workflows are copied into a list first, so the commits in the loop do
                ' not change the set being iterated.
                Dim listTmp As System.Collections.Generic.List(Of Data.tWfs) = (From w In xpqTmp Where w.Stav = eWfsStav.Prebieha).ToList
                For Each w As Data.tWfs In listTmp
                    'teraz iba reakcie pre PredregistracnyDoklad, pretoze ostatne reakcie (nielen PredregistracnyDoklad) riesia vykonavanie vlastnych uloh (notifikacie) v odkazovanom dokumente "DokumentId" a to nemozeme nahodne meniit
                    For Each k As Data.tWfsKrok In w.Kroky
                        ' Only steps still in the Prebieha state are recalculated, and each is
                        ' committed on its own.
                        If k.Stav = eWfsStav.Prebieha Then
                            'There should only by one Step required ... But this hack can solve more of it
                            k.PrepocitajStavReakcii(True, False)
                            uow.CommitChanges()
                        End If
                    Next
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Returns True when an item was marked with "X" because its price moved past the user's
        ''' limits against a reference purchase price. With lCommit False the changes stay
        ''' uncommitted in the caller's unit of work.
        ''' </summary>
        Public Shared Function OznacKartySoZmenenouCenou(ADE As AplikaciaDataSelnerix, lUow As UnitOfWorkSelneRix, lPolozky As XPCollectionSun, lDatum As Date, Optional lCommit As Boolean = True) As Boolean
            Dim Rv As Boolean = False
            Dim p As tPol
            For Each p In lPolozky
                p = CType(p, tPol)
                ' The user setting ZmenaPredajnejCeny is read inside the loop, so with it off the
                ' loop stops at the first item and nothing is marked.
                If Not ADE.Nastavenia.UzivatelOasis.ZmenaPredajneCeny Then Exit For
                ' The loop also stops at the first item whose card has catalog number ".", has no
                ' warehouse, has components or is a non-stock card. Items after it are not
                ' checked.
                If p.SkladKarta?.Katalog?.Cislo?.Equals(".") OrElse p.SkladKarta?.Sklad Is Nothing OrElse p.SkladKarta?.MaKomponenty OrElse p.SkladKarta?.Katalog?.Charakter = eCharakterKarty.Neskladová Then Exit For
                Dim CenaMJBezDphNakupuNaKtoruSaSporovaloOk As Decimal = 0
                Dim CenaPoIDokladu As Decimal = p.CenaBezDph
                ' For a unit of type MJ the unit price Cena_mj is compared instead of CenaBezDph,
                ' and GetPocetMjCena then adjusts it by the item's unit count.
                If p.MJPV?.Typ = eTypMJ.MJ Then CenaPoIDokladu = p.Cena_mj
                CenaPoIDokladu = p.GetPocetMjCena(CenaPoIDokladu)
                If ADE.Nastavenia.UzivatelOasis.ZmenuCenyPredCenyVykonatPodla = eZmenaCenyNakupu.PoslednaNakupCena Then
                    If p.SkladKarta.Sklad.Neviazany Then
                        CenaMJBezDphNakupuNaKtoruSaSporovaloOk = p.SkladKarta.CenaNakupBezDph
                    Else
                        CenaMJBezDphNakupuNaKtoruSaSporovaloOk = p.SkladKarta.Katalog.CenaNakupBezDph
                    End If
                Else
                    Dim Obdobie As String
                    ' In a calendar year the period is the document month padded to two digits, so
                    ' March gives "03" and the CenaPriem03 member is read.
                    If CType(p.DokladFenrevel.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.JeKalendarny Then
                        Obdobie = p.DokladFenrevel.Datum.Month.ToString.PadLeft(2, "0")
                    Else
                        Obdobie = p.DokladFenrevel.ObdobieMesiac
                        ' In a non-calendar year, a period outside 1..PocetObdobi is derived from
                        ' the document date. If that fails, the calendar month is used.
                        If Obdobie < 1 OrElse Obdobie > CType(p.DokladFenrevel.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.PocetObdobi Then
                            If Not CType(p.DokladFenrevel.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.TryObdobieZDatumu(p.DokladFenrevel.Datum, Obdobie) Then
                                Obdobie = p.DokladFenrevel.Datum.Month
                            End If
                        End If
                        Obdobie = Obdobie.ToString.PadLeft(2, "0")
                    End If
                    CenaMJBezDphNakupuNaKtoruSaSporovaloOk = p.SkladKarta.Katalog.GetMemberValue("CenaPriem" & Obdobie)
                End If
                ' The reference price comes from CenaNakupBezDphOn when the user setting is
                ' PoslednaNakupCenaON or the global ZmenaPredajnychCienPoZadaniON is on; otherwise
                ' it comes from the period's average price. Warehouses that are not bound read the
                ' card's own price and others read the catalog's.
                If ADE.Nastavenia.UzivatelOasis.ZmenuCenyPredCenyVykonatPodla = eZmenaCenyNakupu.PoslednaNakupCenaON OrElse ADE.Nastavenia.GlobalOasis.ZmenaPredajnychCienPoZadaniON Then
                    If p.SkladKarta.Sklad.Neviazany Then
                        CenaMJBezDphNakupuNaKtoruSaSporovaloOk = p.SkladKarta.CenaNakupBezDphOn
                    Else
                        CenaMJBezDphNakupuNaKtoruSaSporovaloOk = p.SkladKarta.Katalog.CenaNakupBezDphOn
                    End If
                Else
                    Dim Obdobie As String
                    If CType(p.DokladFenrevel.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.JeKalendarny Then
                        Obdobie = p.DokladFenrevel.Datum.Month.ToString.PadLeft(2, "0")
                    Else
                        Obdobie = p.DokladFenrevel.ObdobieMesiac
                        If Obdobie < 1 OrElse Obdobie > CType(p.DokladFenrevel.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.PocetObdobi Then
                            If Not CType(p.DokladFenrevel.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.TryObdobieZDatumu(p.DokladFenrevel.Datum, Obdobie) Then
                                Obdobie = p.DokladFenrevel.Datum.Month
                            End If
                        End If
                        Obdobie = Obdobie.ToString.PadLeft(2, "0")
                    End If
                    CenaMJBezDphNakupuNaKtoruSaSporovaloOk = p.SkladKarta.Katalog.GetMemberValue("CenaPriem" & Obdobie)
                End If

                ' ošetrujeme situáciu ak skladová karta existuje ale nemá definovanú história pohybov a tým pádom aj cenu
                If CenaMJBezDphNakupuNaKtoruSaSporovaloOk = 0 Then CenaMJBezDphNakupuNaKtoruSaSporovaloOk = 1

                Dim RozdielenaCenu As Boolean = False
                Dim ZmenaPredCennaZOnPredCena As Decimal
                ' The change is a percentage of the reference price. A price of 12 against a
                ' reference of 10 gives 100*12/10-100 = 20.
                ZmenaPredCennaZOnPredCena = 100 * CenaPoIDokladu / CenaMJBezDphNakupuNaKtoruSaSporovaloOk - 100
                If ZmenaPredCennaZOnPredCena = 0 Then
                    If lCommit Then
                        p.SaveAndCommit()
                    End If
                    Rv = False
                ElseIf ZmenaPredCennaZOnPredCena > 0 Then
                    If ZmenaPredCennaZOnPredCena >= ADE.Nastavenia.UzivatelOasis.HornaHranicaZmenyPredCeny Then
                        p.OznacX = "X"
                        If lCommit Then
                            p.SaveAndCommit()
                        End If
                        Rv = True
                    End If
                Else
                    ' A fall is compared by its absolute value against SpodnaHranicaZmenyPredCeny.
                    ' A price of 8 against 10 gives -20, which is marked when that limit is 20 or
                    ' lower.
                    If Math.Abs(ZmenaPredCennaZOnPredCena) >= ADE.Nastavenia.UzivatelOasis.SpodnaHranicaZmenyPredCeny Then
                        p.OznacX = "X"
                        If lCommit Then
                            p.SaveAndCommit()
                        End If
                        Rv = True
                    End If
                End If
            Next
            ' Rv is reset to False only by an item with no price change. An item that changes
            ' without reaching its limit leaves Rv as it was.
            Return Rv
        End Function

    End Class
End Namespace
