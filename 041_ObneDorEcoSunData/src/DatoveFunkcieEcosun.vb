' Shared helpers for the EcoSun data layer: finding users, filling the code lists of a new agenda,
' VAT arithmetic, and getting application data or units of work for another year and period. The
' year-based helpers build a "year;period;app-type" key and pass it to VytvorAppDataROT or
' VytvorUOWPodlaROT, which generate a missing entry on demand before reading it. DajUowRoka sits
' above them and reuses the caller's unit of work when the year matches. ImportCiselnikovEcosun
' calls the list creators in a fixed order, reporting each step through Konverzie, and loads banks
' last through VytvorBankoveUstavy. GetTypOrganizacieVlastOrg briefly changes the shared validity
' date of the global settings and then restores it.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports System.Data.SqlTypes
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports System.Data.Common
Imports ObneDor.Fw.Win
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Export.Pdf
Imports DevExpress.XtraReports.Parameters
Imports ObneDor.EcoSun.Data.PravidlaDodavatelaFaktury
Imports ObneDor.Fw.Data.SpracovaniePrikazov

Partial Public Class DatoveFunkcieEcosun

#Region "Konstanty pre Eco data"

    Public Const STR_TypAktivityPrehliadkyVTZ As String = "Prehliadka VTZ"

#End Region


#Region "Pouzivatelia"

    ''' <summary>
    ''' Looks up a user by login within uow. When none exists and AddNew is set, it creates one
    ''' whose surname is the login as well, so the user has a display name. The new user is saved in
    ''' uow but not committed here. Without AddNew, a missing login returns Nothing.
    ''' </summary>
    Public Shared Function GetUzivatelByLoginMeno(ByVal sLoginMeno As String, ByVal uow As UnitOfWorkSun, ByVal AddNew As Boolean) As tUzivatel

        Dim objRes As tUzivatel

        objRes = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno=?", sLoginMeno))
        If objRes Is Nothing AndAlso AddNew Then
            objRes = New tUzivatel(uow)
            objRes.LoginMeno = sLoginMeno
            objRes.Priezvisko = sLoginMeno
            objRes.Save()
        End If

        Return objRes

    End Function

    ''' <summary>
    ''' Collects every user of the groups that the current user's access rights list as subordinate.
    ''' PodriadeneSkupiny is a ';'-separated list of group Ids, so "3;7" loads groups 3 and 7 and
    ''' adds their members. Ids with no matching group are skipped. Returns Nothing, not an empty
    ''' collection, when the current user has no access-rights record.
    ''' </summary>
    Public Shared Function XpColPodriadeniUzivatelia(ByVal EditUnitOfWork As UnitOfWorkSun) As XPCollectionSun
        Dim PoleStr() As String = Nothing
        Dim SGroupsStr As String
        Dim xpColPodUzivatelia As New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel), False) ' False - nacitam vsetko
        Dim SGroup As tUzivatelSkupina
        ' The cast requires the unit of work passed in to be a UnitOfWorkEcoSun, because the
        ' access rights are read from its application data.
        Dim lAplikaciaData As AplikaciaData = CType(EditUnitOfWork, UnitOfWorkEcoSun).AplikaciaData

        If lAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela Is Nothing Then
            Return Nothing
        Else
            SGroupsStr = lAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela.PodriadeneSkupiny
        End If
        PoleStr = SGroupsStr.Split(";"c)

        For Each PodriadenaSGroup As String In PoleStr
            SGroup = EditUnitOfWork.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("Id = ?", PodriadenaSGroup))

            If Not SGroup Is Nothing Then
                For Each sUzivatel As tUzivatel In SGroup.Uzivatelia
                    xpColPodUzivatelia.Add(sUzivatel)
                Next
            End If
        Next

        Return xpColPodUzivatelia

    End Function
#End Region


#Region "Konverzie"
    ''' <summary>
    ''' import hlavnych ciselnikov ekosun-u
    ''' </summary>
    ''' <param name="lAplikaciaData"></param>
    ''' <remarks></remarks>
    Public Shared Sub ImportCiselnikovEcosun(ByVal lAplikaciaData As AplikaciaData, ByVal lkonverzie As Konverzie, ByVal lenRocne As eRocneKonverzie, ByVal naplnenieCiselnikov As eNaplnenieCiselnikov)
        'TRUE ak vytvaram ciselniky volane z konverzie pri vytvoreni agendy
        'globalne nastavenia volane
        If Not lenRocne = eRocneKonverzie.TRUE_ Then
            ' Global lists come first, before the per-user lists below.
            ImportGlobalnychCiselnikov(lAplikaciaData, lkonverzie)

            'userove nastavenia volane
            lkonverzie.InformujSql("Syntetické účty", 0)
            VytvorUcetSyntetika(lAplikaciaData)
            lkonverzie.InformujSql("Analytické účty", 0)
            VytvorUcetAnalytika(lAplikaciaData)
            lkonverzie.InformujSql("Druhy účtovných dokladov", 0)
            VytvorDruhUctDokladu(lAplikaciaData)
            lkonverzie.InformujSql("Sadzby DPH", 0)
            VytvorDPHSadzba(lAplikaciaData)
            lkonverzie.InformujSql("Plnenia DPH", 0)
            VytvorDphPlnenie(lAplikaciaData)
            lkonverzie.InformujSql("Výkazy DPH", 0)
            VytvorDphVykazDefinicia(lAplikaciaData)
            lkonverzie.InformujSql("Kontrolné výkazy DPH", 0)
            VytvorKontrolnyVykazDefinicia(lAplikaciaData)
            lkonverzie.InformujSql("Intrastat - druh obchodu", 0)
            VytvorIntrastatDruhObchodu(lAplikaciaData)
            lkonverzie.InformujSql("Intrastat - druh obchodu 2022", 0)
            VytvorIntrastatDruhObchodu2022(lAplikaciaData)
            lkonverzie.InformujSql("Intrastat - druh obchodu 2026", 0)
            VytvorIntrastatDruhObchodu2026(lAplikaciaData)
            lkonverzie.InformujSql("Intrastat - dodacie podmienky", 0)
            VytvorIntrastatDodaciePodmienky(lAplikaciaData)
            lkonverzie.InformujSql("Intrastat - doprava", 0)
            VytvorIntrastatDoprava(lAplikaciaData)
            lkonverzie.InformujSql("Peňažný denník - agendy", 0)
            VytvorJuAgendy(lAplikaciaData)
            lkonverzie.InformujSql("Peňažný denník - pohyby", 0)
            VytvorJuPohyby(lAplikaciaData)
            lkonverzie.InformujSql("DMV - sadzba", 0)
            VytvorDmvSadzba(lAplikaciaData)
            lkonverzie.InformujSql("Účtovná závierka", 0)
            VytvorUctZavierkaDefinicia(lAplikaciaData)
            lkonverzie.InformujSql("Cash Flow", 0)
            VytvorUctZavierkaDefinicia(lAplikaciaData)
            lkonverzie.InformujSql("Meny", 0)
            VytvorMeny(lAplikaciaData)
            lkonverzie.InformujSql("Číselník HB", 0)
            VytvorTypeHB(lAplikaciaData)
            lkonverzie.InformujSql("Typy pohybov", 0)
            ' naplnenieCiselnikov is passed on to this creator and to the yearly number-series and
            ' document-type creators, so those three can fill their lists in different ways.
            VytvorTypPohybu(lAplikaciaData, naplnenieCiselnikov)
            VytvorTypPohybu(lAplikaciaData, naplnenieCiselnikov)
            lkonverzie.InformujSql("Stav importu z VFP", 0)
            VytvorImportVfp(lAplikaciaData)
            lkonverzie.InformujSql("Daňové odpisové skupiny", 0)
            VytvorDanovaOdpisSkupinaMajetok(lAplikaciaData)
            lkonverzie.InformujSql("Účtovné odpisové skupiny", 0)
            VytvorUctovnaOdpisSkupinaMajetok(lAplikaciaData)
            lkonverzie.InformujSql("Druhy pohybu majetku", 0)
            VytvorDruhPohybuMajetok(lAplikaciaData)
            lkonverzie.InformujSql("Druhy majetku", 0)
            VytvorDruhMajetok(lAplikaciaData)

        End If

        If lenRocne <> eRocneKonverzie.FALSE_ Then

            ' Year-bound lists (number series, document types, CPCD states, yearly import state)
            ' are created only on this branch.
            lkonverzie.InformujSql("Číselné rady", 0)
            VytvorCiselnyRad(lAplikaciaData, naplnenieCiselnikov)
            lkonverzie.InformujSql("Typy dokladov", 0)
            VytvorTypDokladu(lAplikaciaData, naplnenieCiselnikov)

            lkonverzie.InformujSql("Stavy CPCD", 0)
            VytvorStavyCPCD(lAplikaciaData)

            lkonverzie.InformujSql("Stav importu z VFP ročné", 0)
            VytvorImportVfpRocna(lAplikaciaData)
        End If

        If Not lenRocne = eRocneKonverzie.TRUE_ Then
            ' The bank list is read from a shared default XML file. When the file does not exist,
            ' the banks step is skipped without error.
            Dim subor As String = lAplikaciaData.DajDefDataXml("Banky", EnumDefDir.Spolocne, "xml")

            If My.Computer.FileSystem.FileExists(subor) Then
                lkonverzie.InformujSql("Bankové ústavy", 0)
                VytvorBankoveUstavy(lAplikaciaData, subor)
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Works the VAT base back from a VAT amount: 20 at 20 % gives (20 / 20) * 100 = 100. A zero
    ''' rate returns 0 instead of dividing by zero.
    ''' </summary>
    Public Shared Function DajZakladZDPH(Dph As Decimal, lPercento As Decimal) As Decimal
        If lPercento = 0 Then Return 0
        Return (Dph / lPercento) * 100
    End Function
    ''' <summary>
    ''' VAT added on top of a net amount: 100 at 20 % gives 100 * 1.2 - 100 = 20. When rounding is
    ''' requested, the enum value is used as the number of decimal places, with midpoint values
    ''' rounded away from zero.
    ''' </summary>
    Public Shared Function DajDphZoZakladu(BezDph As Decimal, lPercento As Decimal, lZaokruhlenie As eZaokruhlenie) As Decimal
        If lZaokruhlenie = eZaokruhlenie.zZiadneZaokruhlenie Then
            Return ((BezDph * (1 + (lPercento / 100))) - BezDph)
        Else
            Return Math.Round(((BezDph * (1 + (lPercento / 100))) - BezDph), lZaokruhlenie, MidpointRounding.AwayFromZero)
        End If
    End Function

    ''' <summary>
    ''' VAT contained in a gross amount: 120 at 20 % gives 120 - 120 / 1.2 = 20. Rounding follows
    ''' the same rule as DajDphZoZakladu.
    ''' </summary>
    Public Shared Function DajDphZCelku(CelkomSDph As Decimal, lPercento As Decimal, lZaokruhlenie As eZaokruhlenie) As Decimal
        If lZaokruhlenie = eZaokruhlenie.zZiadneZaokruhlenie Then
            Return (CelkomSDph - (CelkomSDph / (1 + (lPercento / 100))))
        Else
            Return Math.Round((CelkomSDph - (CelkomSDph / (1 + (lPercento / 100)))), lZaokruhlenie, MidpointRounding.AwayFromZero)
        End If
    End Function

    ''' <summary>
    ''' Reads the organisation type as it was valid on the first day of the given month. It sets the
    ''' shared Platnost, reads the setting, then restores the previous value. A month outside 1–12
    ''' throws from the Date constructor before anything is changed.
    ''' </summary>
    Public Shared Function GetTypOrganizacieVlastOrg(ByVal in_AplikaciaData As AplikaciaData, ByVal in_Rok As Integer, ByVal in_Mesiac As Integer) As EnumTypOrganizacie
        Dim lOldPlatnost As Object = tNastaveniaEcoSunGlobal.Platnost

        tNastaveniaEcoSunGlobal.Platnost = New Date(in_Rok, in_Mesiac, 1)
        Dim lTypOrganizacie As EnumTypOrganizacie = CType(in_AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
        tNastaveniaEcoSunGlobal.Platnost = lOldPlatnost

        Return lTypOrganizacie
    End Function


    ''' <summary>
    ''' Vytvori APPdata cez ROTDict podla rok a obdobie a typ Apps     
    ''' </summary>
    ''' <param name="in_AplikaciaData">APPdata obsahuje ROTDict</param>
    ''' <param name="lRokObdoTyp"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function VytvorAppDataROT(ByVal in_AplikaciaData As AplikaciaData, ByVal lRokObdoTyp As String) As AplikaciaData
        ' Returns the application data for a "year;period;type" key, or Nothing if the key is
        ' still absent after the generation attempt.
        Dim resultautoMyDataX As AplikaciaData = Nothing
        If Not in_AplikaciaData.ROTDict.ROT.ContainsKey(lRokObdoTyp) Then
            ' For a missing key, asks the window layer to generate it. The membership check is
            ' then repeated, because generation is not guaranteed to add the key.
            in_AplikaciaData.odkazAplikaciaWin.SpolocneAppWin.GenerujAppWin(lRokObdoTyp, True)
        End If

        If in_AplikaciaData.ROTDict.ROT.ContainsKey(lRokObdoTyp) Then

            ' The window object is held as Object, so its AplikaciaData member is resolved at run
            ' time.
            Dim aplikaciawinx As Object = in_AplikaciaData.odkazAplikaciaWin.oAplikaciaMain.ApWinDict(lRokObdoTyp)
            resultautoMyDataX = aplikaciawinx.AplikaciaData

        End If
        Return resultautoMyDataX
    End Function

    ''' <summary>
    ''' Vytvorim AplikaciaDataEcosun
    ''' </summary>
    ''' <param name="in_Rok"></param>
    ''' <param name="in_Obdobie"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function VytvorAppDataPodlaRokuAObdobia(ByVal in_AplikaciaData As AplikaciaData, ByVal in_Rok As Integer, ByVal in_Obdobie As Integer, ByVal in_AppTyp As eAplikaciaTyp) As AplikaciaData
        ' Builds the key from all three parts. Year 2024, period 3 gives "2024;3;" followed by the
        ' numeric value of the app type.
        Dim lRokObdoTyp As String = String.Format("{0};{1};{2}", in_Rok, in_Obdobie, CInt(in_AppTyp))
        VytvorAppDataPodlaRokuAObdobia = VytvorAppDataROT(in_AplikaciaData, lRokObdoTyp)
    End Function

    ''' <summary>
    ''' Same as the year-and-period version, but with the period fixed to 1.
    ''' </summary>
    Public Shared Function VytvorAppDataPodlaRoka(ByVal in_AplikaciaData As AplikaciaData, ByVal in_Rok As Integer, ByVal in_AppTyp As eAplikaciaTyp) As AplikaciaData
        Dim lRokObdoTyp As String = String.Format("{0};1;{1}", in_Rok, CInt(in_AppTyp))
        VytvorAppDataPodlaRoka = VytvorAppDataROT(in_AplikaciaData, lRokObdoTyp)
    End Function


    ''' <summary>
    ''' String-year overload. The year text goes into the key as given.
    ''' </summary>
    Public Shared Function VytvorAppDataPodlaRoka(ByVal in_AplikaciaData As AplikaciaData, ByVal in_Rok As String, ByVal in_AppTyp As eAplikaciaTyp) As AplikaciaData
        Dim lRokObdoTyp As String = String.Format("{0};1;{1}", in_Rok, CInt(in_AppTyp))
        VytvorAppDataPodlaRoka = VytvorAppDataROT(in_AplikaciaData, lRokObdoTyp)
    End Function

    ''' <summary>
    ''' Returns AktUow itself when it already belongs to UctRok, unless a separate unit of work is
    ''' forced for the same year. Otherwise it creates a new EcoSun unit of work for that year and
    ''' period. The caller may therefore get back the very instance it passed in.
    ''' </summary>
    Public Shared Function DajUowRoka(UctRok As String, AktUow As UnitOfWorkEcoSun, Optional vytvorNovyUowAjAkJePomocnyVRovnakomRoku As Boolean = False, Optional obdobie As String = "1") As UnitOfWorkEcoSun
        If AktUow.AplikaciaData.ROT.AppRok.Rok = UctRok AndAlso Not vytvorNovyUowAjAkJePomocnyVRovnakomRoku Then
            Return AktUow
        Else
            Return VytvorUOWPodlaRoka(AktUow.AplikaciaData, UctRok, eAplikaciaTyp.EcoSun, obdobie)
        End If
    End Function

    ''' <summary>
    ''' Integer-year overload. Without an app type it defaults to SpravaDat, while DajUowRoka always
    ''' asks for EcoSun.
    ''' </summary>
    Public Shared Function VytvorUOWPodlaRoka(ByVal in_AplikaciaData As AplikaciaData, ByVal in_Rok As Integer, Optional ByVal in_AppTyp As eAplikaciaTyp = eAplikaciaTyp.SpravaDat, Optional ByVal lobdobie As String = "1") As UnitOfWorkEcoSun
        Dim lRokObdoTyp As String = String.Format("{0};{1};{2}", in_Rok, lobdobie, CInt(in_AppTyp))
        VytvorUOWPodlaRoka = VytvorUOWPodlaROT(in_AplikaciaData, lRokObdoTyp)
    End Function

    ''' <summary>
    ''' Two paths lead to the application data. With a window layer, the key is looked up in
    ''' ApWinDict and generated there if missing. Without one, it must be present in both the ROT
    ''' dictionary and ApDataDict, otherwise GenerujAppData is called. A new unit of work is built
    ''' on that data each time, or Nothing is returned when no data was found.
    ''' </summary>
    Private Shared Function VytvorUOWPodlaROT(ByVal in_AplikaciaData As AplikaciaData, ByVal lRokObdoTyp As String) As UnitOfWorkEcoSun
        Dim lEditUnitOfWork As UnitOfWorkEcoSun = Nothing
        Dim lEditAplikaciaData As AplikaciaData = Nothing



        If in_AplikaciaData.odkazAplikaciaWin IsNot Nothing Then
            If Not (CType(in_AplikaciaData.odkazAplikaciaWin, AplikaciaWinEcosun)?.oAplikaciaMain?.ApWinDict?.ContainsKey(lRokObdoTyp)) Then
                in_AplikaciaData.odkazAplikaciaWin.SpolocneAppWin.GenerujAppWin(lRokObdoTyp, False)
            End If
            lEditAplikaciaData = CType(in_AplikaciaData.odkazAplikaciaWin, AplikaciaWinEcosun).oAplikaciaMain.ApWinDict(lRokObdoTyp).AplikaciaData
        Else
            If Not in_AplikaciaData.ROTDict.ROT.ContainsKey(lRokObdoTyp) OrElse Not in_AplikaciaData.oAplikaciaMainData.ApDataDict.ContainsKey(lRokObdoTyp) Then
                in_AplikaciaData.GenerujAppData(lRokObdoTyp)
            End If
            lEditAplikaciaData = in_AplikaciaData.oAplikaciaMainData.ApDataDict(lRokObdoTyp)
        End If

        If lEditAplikaciaData IsNot Nothing Then
            lEditUnitOfWork = New UnitOfWorkEcoSun(lEditAplikaciaData)
        End If

        Return lEditUnitOfWork
    End Function

    ''' <summary>
    ''' String-year overload. Unlike the integer one, the app type has no default and must be given.
    ''' </summary>
    Public Shared Function VytvorUOWPodlaRoka(ByVal in_AplikaciaData As AplikaciaData, ByVal in_Rok As String, ByVal in_AppTyp As eAplikaciaTyp, Optional ByVal lobdobie As String = "1") As UnitOfWorkEcoSun
        Dim lRokObdoTyp As String = String.Format("{0};{1};{2}", in_Rok, lobdobie, CInt(in_AppTyp))
        VytvorUOWPodlaRoka = VytvorUOWPodlaROT(in_AplikaciaData, lRokObdoTyp)
    End Function

    ''' <summary>
    ''' Imports banks from an XML file. Each child of the root that has child elements is one bank,
    ''' and it is matched on Kod.
    ''' </summary>
    Public Shared Sub VytvorBankoveUstavy(lAplikaciaData As AplikaciaData, FileNameX As String)
        Dim db As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)

        Dim xmlDoc As System.Xml.XmlDocument = New System.Xml.XmlDocument()

        xmlDoc.Load(FileNameX)

        Dim itemBanky As tBankovyUstav
        Dim itemBankoveAdresy As tInaAdresa

        For Each element As System.Xml.XmlNode In xmlDoc.DocumentElement.ChildNodes
            ' Child nodes with no children of their own, such as empty elements, carry no bank and
            ' are skipped.
            If element.ChildNodes().Count = 0 Then Continue For

            ' Every bank element must contain Kod, Nazov, Skratka, SWIFT and the address elements.
            ' The indexer returns Nothing for a missing one, and reading InnerXml from it then
            ' throws.
            itemBanky = db.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Kod = ?", element("Kod").InnerXml))

            If itemBanky Is Nothing Then
                itemBanky = New tBankovyUstav(db)
                itemBanky.Kod = element("Kod").InnerXml
                itemBanky.Nazov = element("Nazov").InnerXml
                itemBanky.Skratka = element("Skratka").InnerXml
                itemBanky.SWIFT = element("SWIFT").InnerXml

                ' An address is created only when no address is already linked to this bank. It is
                ' committed first and then added to the bank's Adresy, after which the bank is
                ' committed.
                itemBankoveAdresy = db.FindObject(Of tInaAdresa)(CriteriaOperator.Parse("Banka = ?", itemBanky))
                If itemBankoveAdresy Is Nothing Then
                    itemBankoveAdresy = New tInaAdresa(db)
                    itemBankoveAdresy.Ulica = element("AdresaUlica").InnerXml
                    itemBankoveAdresy.Mesto = element("AdresaMesto").InnerXml
                    itemBankoveAdresy.PSC = element("AdresaPSC").InnerXml
                    itemBankoveAdresy.Okres = element("AdresaMesto").InnerXml
                    itemBankoveAdresy.SaveAndCommit()

                    itemBanky.Adresy.Add(itemBankoveAdresy)
                End If
                itemBanky.SaveAndCommit()
            Else
                ' An existing bank is updated only when its name differs from the file. A changed
                ' Skratka or SWIFT alone, with the same Nazov, leaves the record unchanged.
                If itemBanky.Nazov <> element("Nazov").InnerXml Then
                    itemBanky.Nazov = element("Nazov").InnerXml
                    itemBanky.Skratka = element("Skratka").InnerXml
                    itemBanky.SWIFT = element("SWIFT").InnerXml

                    itemBankoveAdresy = db.FindObject(Of tInaAdresa)(CriteriaOperator.Parse("Banka = ?", itemBanky))
                    If itemBankoveAdresy Is Nothing Then
                        itemBankoveAdresy = New tInaAdresa(db)
                        itemBankoveAdresy.Ulica = element("AdresaUlica").InnerXml
                        itemBankoveAdresy.Mesto = element("AdresaMesto").InnerXml
                        itemBankoveAdresy.PSC = element("AdresaPSC").InnerXml
                        itemBankoveAdresy.Okres = element("AdresaMesto").InnerXml
                        itemBankoveAdresy.SaveAndCommit()

                        itemBanky.Adresy.Add(itemBankoveAdresy)
                    End If
                    itemBanky.SaveAndCommit()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the six ways to order name, date and sequence number, joined by underscores. Each
    ''' permutation appears exactly once.
    ''' </summary>
    Public Shared Function dajPoleMaskHB() As Object()
        Return New Object() {"Názov_Dátum_Poradové číslo", _
                             "Názov_Poradové číslo_Dátum", _
                             "Dátum_Poradové číslo_Názov", _
                             "Dátum_Názov_Poradové číslo", _
                             "Poradové číslo_Dátum_Názov", _
                             "Poradové číslo_Názov_Dátum"}
    End Function

End Class
