' Builds semicolon-separated text exports for a handheld terminal (warehouses, organizations,
' customer cards, cases, stock cards with batches, users) and imports document CSV files that the
' terminal leaves in a directory. Each export writes its text into a ByRef string. The view-based
' exports drive the splash progress in a fixed order: SplashInit with the record count,
' SplashUpdate per record, then SplashClose. ExportKarty produces two outputs at once, cards and
' batches, from the warehouse list the caller supplies. On import, each document file is processed
' by prefix and then moved into a "spracovany" or "zle" subfolder depending on the result. Option
' Compare Text makes the string Select Case in ExportOrganizacieRiadok case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info


Partial Public Class TerminalEanAndroidDorraTix
    Inherits TerminalEanAutomat




    ''' <summary>
    ''' Writes one line per warehouse as "Cislo;Nazov;0", each ending in CRLF and ordered by Cislo.
    ''' The result is reset first, so any previous content of pVysledok is discarded.
    ''' </summary>
    Private Sub ExportSklady(ByRef pVysledok As String, ByVal pUow As UnitOfWorkEcoSun)
        Dim vSklady As List(Of tSklad)


        pVysledok = String.Empty


        vSklady = VratSklady(pUow)


        For Each vSkladen As tSklad In vSklady.OrderBy(Function(x) x.Cislo)
            pVysledok &= $"{IbaPovoleneZnaky(vSkladen.Cislo)};"
            pVysledok &= $"{IbaPovoleneZnaky(vSkladen.Nazov)};"
            pVysledok &= $"0{vbCrLf}"
        Next
    End Sub


    ''' <summary>
    ''' Exports the organizations returned for the configured customer and supplier settings, one
    ''' line per record. The lines go through a StringWriter, so each ends with the writer's
    ''' newline.
    ''' </summary>
    Private Sub ExportOrganizacie(ByRef pVysledok As String, ByVal pUow As UnitOfWorkEcoSun)
        Dim vOrganizacieView As XpViewSun
        Dim vCntr As Integer
        Dim vText As String
        Dim vSw As New IO.StringWriter


        pVysledok = String.Empty
        vOrganizacieView = VratOrganizacieView(pUow, ADE.Nastavenia.Pocitac.AndroidDorraTixOdberatelia, ADE.Nastavenia.Pocitac.AndroidDorraTixDodavatelia)


        AplikaciaWin.SplashInit(vOrganizacieView.Count, "Prenosný terminál, aktualizácia organizácií", String.Empty, String.Empty, True, False)


        For Each vOrganizaciaVR As ViewRecord In vOrganizacieView
            vCntr += 1
            ' A missing name only changes the progress text here; the exported line still uses an
            ' empty name.
            vText = If(vOrganizaciaVR.Item("Nazov"), "Bez názvu").ToString
            AplikaciaWin.SplashUpdate(vText, String.Empty, vCntr, False)


            vSw.WriteLine(ExportOrganizacieRiadok(vOrganizaciaVR))
        Next


        pVysledok = vSw.ToString
        AplikaciaWin.SplashClose(False)
    End Sub


    ''' <summary>
    ''' Formats one organization as "Nazov - ICO;OR|Oid;kind". For example, Nazov "Alfa", ICO "123"
    ''' and TypPartnera "Odberatel" give "Alfa - 123;OR|&lt;Oid&gt;;2".
    ''' </summary>
    Private Function ExportOrganizacieRiadok(ByVal pOrganizaciaVR As ViewRecord) As String
        Dim vId As String = pOrganizaciaVR.Item("Oid").ToString
        Dim vICO As String = IbaPovoleneZnaky((If(pOrganizaciaVR.Item("ICO"), String.Empty)).ToString)
        Dim vNazov As String = IbaPovoleneZnaky((If(pOrganizaciaVR.Item("Nazov"), String.Empty)).ToString)
        Dim vP4 As String
        Dim vPartner As String = If(pOrganizaciaVR.Item("TypPartnera"), String.Empty).ToString


        ' Maps the partner type to the last field: supplier 1, customer 2, and anything else,
        ' including an empty type, 0. Because of Option Compare Text, the match ignores case.
        Select Case vPartner
            Case "Dodavatel"
                vP4 = "1"

            Case "Odberatel"
                vP4 = "2"

            Case Else
                vP4 = "0"
        End Select


        ' The " - ICO" suffix is added only when an ICO exists, so a blank ICO leaves just the
        ' name in the first field.
        vICO = If(vICO.IsNotEmpty, $" - {vICO.Trim}", String.Empty)


        Return $"{vNazov}{vICO};OR|{vId};{vP4}"
    End Function


    ''' <summary>
    ''' Appends to pVysledok instead of resetting it, so the caller decides the starting content.
    ''' </summary>
    Private Sub ExportZakaznickeKarty(ByRef pVysledok As String, ByVal pUow As UnitOfWorkEcoSun)
        Dim vZakaznickeKartyView As XpViewSun
        Dim vCntr As Integer
        Dim vText As String
        Dim vSw As New IO.StringWriter


        vZakaznickeKartyView = VratZakaznickeKartyView(pUow)


        AplikaciaWin.SplashInit(vZakaznickeKartyView.Count, "Prenosný terminál, aktualizácia zákazníckych kariet", String.Empty, String.Empty, True, False)


        For Each vZakaznickaKartaVR As ViewRecord In vZakaznickeKartyView
            vCntr += 1
            vText = If(vZakaznickaKartaVR.Item("Cislo"), String.Empty).ToString
            AplikaciaWin.SplashUpdate(vText, String.Empty, vCntr, False)
            ' The progress update runs before the skip, so the splash counter still reaches the
            ' full view count even when cards without a number are left out.
            If vText.IsEmpty Then Continue For


            vSw.WriteLine(ExportZakaznickeKartyRiadok(vZakaznickaKartaVR))
        Next


        pVysledok &= vSw.ToString
        AplikaciaWin.SplashClose(False)
    End Sub


    ''' <summary>
    ''' Each customer card becomes "Cislo;ZK|Oid;2".
    ''' </summary>
    Private Function ExportZakaznickeKartyRiadok(ByVal pZakaznickaKartaVR As ViewRecord) As String
        Dim vId As String = pZakaznickaKartaVR.Item("Oid").ToString
        Dim vCislo As String = IbaPovoleneZnaky((If(pZakaznickaKartaVR.Item("Cislo"), String.Empty)).ToString)


        Return $"{vCislo};ZK|{vId};2"
    End Function


    ''' <summary>
    ''' Appends one line per case that passes the filters. Records with an empty number or an
    ''' unparseable type are dropped, and so are types whose terminal setting is switched off.
    ''' </summary>
    Private Sub ExportPripady(ByRef pVysledok As String, ByVal pUow As UnitOfWorkEcoSun)
        Dim vObchodnePripady As Boolean = ADE.Nastavenia.Pocitac.AndroidDorraTixObchodnePripady
        Dim vProjekty As Boolean = ADE.Nastavenia.Pocitac.AndroidDorraTixProjekty
        Dim vServisnePripady As Boolean = ADE.Nastavenia.Pocitac.AndroidDorraTixServisnePripady
        Dim vZakazky As Boolean = ADE.Nastavenia.Pocitac.AndroidDorraTixZakazky
        Dim vReklamacie As Boolean = ADE.Nastavenia.Pocitac.AndroidDorraTixReklamacie
        Dim vSchvaliPripady As Boolean = ADE.Nastavenia.Pocitac.AndroidDorraTixSchvalovaciePripady
        Dim vPripadyView As XpViewSun
        Dim vCntr As Integer
        Dim vText As String
        Dim vTyp As eTypPripadu
        Dim vSw As New IO.StringWriter


        vPripadyView = VratPripadyView(pUow)


        AplikaciaWin.SplashInit(vPripadyView.Count, "Prenosný terminál, aktualizácia prípadov", String.Empty, String.Empty, True, False)


        For Each vPripadVR As ViewRecord In vPripadyView
            vCntr += 1
            vText = If(vPripadVR.Item("Cislo"), String.Empty).ToString
            AplikaciaWin.SplashUpdate(vText, String.Empty, vCntr, False)
            If vText.IsEmpty Then Continue For


            ' The Typ value is parsed from its string form into eTypPripadu. A record whose type
            ' cannot be parsed is skipped without any error.
            If [Enum].TryParse(If(vPripadVR.Item("Typ"), String.Empty).ToString, vTyp) = False Then Continue For


            ' Only these six types are checked against a setting. A parsed type outside this chain
            ' is always exported.
            If vTyp = eTypPripadu.Obchod Then
                If vObchodnePripady = False Then Continue For
            ElseIf vTyp = eTypPripadu.Projekt Then
                If vProjekty = False Then Continue For
            ElseIf vTyp = eTypPripadu.Servis Then
                If vServisnePripady = False Then Continue For
            ElseIf vTyp = eTypPripadu.Zákazka Then
                If vZakazky = False Then Continue For
            ElseIf vTyp = eTypPripadu.Reklamácia Then
                If vReklamacie = False Then Continue For
            ElseIf vTyp = eTypPripadu.Schvaľovanie Then
                If vSchvaliPripady = False Then Continue For
            End If


            vSw.WriteLine(ExportPripadyRiadok(vPripadVR, vTyp))
        Next


        pVysledok &= vSw.ToString
        AplikaciaWin.SplashClose(False)
    End Sub


    ''' <summary>
    ''' Formats "Cislo - Popis - Organizacia;P&lt;type&gt;|Oid;0", where the type is the enum's
    ''' integer value. For example, a type whose value is 3 yields "P3|&lt;Oid&gt;".
    ''' </summary>
    Private Function ExportPripadyRiadok(ByVal pPripadVR As ViewRecord, ByVal pTyp As eTypPripadu) As String
        Dim vId As String = pPripadVR.Item("Oid").ToString
        Dim vCislo As String = IbaPovoleneZnaky((If(pPripadVR.Item("Cislo"), String.Empty)).ToString)
        Dim vPopis As String = IbaPovoleneZnaky((If(pPripadVR.Item("Popis"), String.Empty)).ToString)
        Dim vOrganizacia As String = IbaPovoleneZnaky((If(pPripadVR.Item("Organizacia.Nazov"), String.Empty)).ToString)


        Return $"{vCislo} - {vPopis} - {vOrganizacia};P{CInt(pTyp)}|{vId};0"
    End Function


    ''' <summary>
    ''' Walks the given warehouses in order. For each one it reloads the cards and restarts the
    ''' progress counter and the splash, writing card lines to one writer and batch lines to
    ''' another.
    ''' </summary>
    Private Sub ExportKarty(ByVal pSklady As List(Of tSklad), ByRef pVysledokKarty As String, ByRef pVysledokSarze As String, ByVal pUow As UnitOfWorkEcoSun)
        Dim vDalsieMJView As XpViewSun = Nothing
        Dim vDalsieEANView As XpViewSun = Nothing
        Dim vSarzeView As XpViewSun = Nothing
        Dim vKartyView As XpViewSun
        Dim vCntr As Integer
        Dim vText As String
        Dim vText3 As String
        Dim vText4 As String
        Dim vKlucovePole As tNastaveniaEcoSunPocitac.eKlucovePole = ADE.Nastavenia.Pocitac.AndroidDorraTixKlucovePole
        Dim vSwKarty As New IO.StringWriter
        Dim vSwSarze As New IO.StringWriter


        pVysledokKarty = String.Empty


        ' The optional views for extra units, extra EANs and batches are loaded once when their
        ' settings are on. Each card then re-filters them instead of querying again; a Nothing
        ' view means that part is turned off.
        If ADE.Nastavenia.GlobalOasis.ViacMJ Then vDalsieMJView = VratDalsieMJView(pUow)
        If ADE.Nastavenia.GlobalOasis.ViacEAN Then vDalsieEANView = VratDalsieEANView(pUow)
        If ADE.Nastavenia.Global.FenrevelModulySarze AndAlso ADE.Nastavenia.Pocitac.AndroidDorraTixSarze Then vSarzeView = VratSarzeView(pUow)


        For Each vSklad As tSklad In pSklady
            vCntr = 0
            vKartyView = VratKartyView(pUow, vSklad, ADE.Nastavenia.Pocitac.AndroidDorraTixCena)


            AplikaciaWin.SplashInit(vKartyView.Count, $"Prenosný terminál, aktualizácia kariet skladu {vSklad.CisloNazov}", String.Empty, String.Empty, True, False)


            For Each vKartaVR As ViewRecord In vKartyView
                vCntr += 1
                vText3 = vKartaVR.Item("Oid").ToString
                vText = vKartaVR.Item("Katalog.Oid").ToString
                vText4 = If(vKartaVR.Item("Katalog.Nazov"), "Bez názvu").ToString
                AplikaciaWin.SplashUpdate(vText4, String.Empty, vCntr, False)


                vSwKarty.WriteLine(ExportKartyRiadok(vKartaVR, vKlucovePole))


                ' Every extra unit of the card's catalog item adds another card line. These views
                ' are filtered by the catalog Oid (vText), not the card Oid.
                If vDalsieMJView IsNot Nothing Then
                    vDalsieMJView.Filter = CriteriaOperator.Parse($"{NameOf(tMjPV.Katalog)} = ?", vText)
                    If vDalsieMJView.Count > 0 Then
                        For Each vDalsiaMJVR As ViewRecord In vDalsieMJView
                            vSwKarty.WriteLine(ExportKartyRiadok(vKartaVR, vKlucovePole, vDalsiaMJVR))
                        Next vDalsiaMJVR
                    End If
                End If


                If vDalsieEANView IsNot Nothing Then
                    vDalsieEANView.Filter = CriteriaOperator.Parse($"{NameOf(tEANKarty.Katalog)} = ?", vText)
                    If vDalsieEANView.Count > 0 Then
                        For Each vDalsieEANVR As ViewRecord In vDalsieEANView
                            vSwKarty.WriteLine(ExportKartyRiadok(vKartaVR, vKlucovePole, Nothing, vDalsieEANVR))
                        Next vDalsieEANVR
                    End If
                End If


                If vSarzeView IsNot Nothing Then
                    ' Batches are matched by the card Oid (vText3), so batch lines are per
                    ' warehouse card. Every extra-unit or extra-EAN line for the same card still
                    ' shares that card's stock figures.
                    vSarzeView.Filter = CriteriaOperator.Parse($"{NameOf(tKartaStavSarza.Karta)} = ?", vText3)
                    If vSarzeView.Count > 0 Then
                        For Each vSarzaVR As ViewRecord In vSarzeView
                            vSwSarze.WriteLine(ExportSarzeRiadok(vKartaVR, vSarzaVR))
                        Next vSarzaVR
                    End If
                End If
            Next vKartaVR


            AplikaciaWin.SplashClose(False)
        Next vSklad


        pVysledokKarty = vSwKarty.ToString
        pVysledokSarze = vSwSarze.ToString
        pVysledokSarze.IfEmpty(vbCrLf)
    End Sub


    ''' <summary>
    ''' Builds one terminal card line in the column order key, number, tracking kind, name, unit,
    ''' constant "1", stock, warehouse, two configurable fields. Passing pDalsiaMJ or pDalsiEAN
    ''' produces the variant line for an extra unit or an extra EAN.
    ''' </summary>
    Private Function ExportKartyRiadok(ByVal pKartaVR As ViewRecord,
                                       ByVal pKluc As tNastaveniaEcoSunPocitac.eKlucovePole,
                                       Optional ByVal pDalsiaMJ As ViewRecord = Nothing,
                                       Optional ByVal pDalsiEAN As ViewRecord = Nothing) As String
        Dim vEAN As String
        Dim vCislo As String
        Dim vGTIN As String
        Dim vVP4 As String
        Dim vNazov As String
        Dim vMJ As String
        Dim vStav As String
        Dim vSklad As String
        Dim vVP1 As String
        Dim vVP2 As String
        Dim vKlucovePole As String = String.Empty
        Dim vTypKatalogu As String
        Dim vMaSarze As Boolean
        Dim vMaVyrobneCisla As Boolean


        vTypKatalogu = (If(pKartaVR.Item("ObjectType"), String.Empty)).ToString.Trim
        vCislo = (If(pKartaVR.Item("Katalog.Cislo"), String.Empty)).ToString.Trim
        vGTIN = (If(pKartaVR.Item("Katalog.GTIN"), String.Empty)).ToString.Trim
        vNazov = (If(pKartaVR.Item("Katalog.Nazov"), String.Empty)).ToString.Trim
        ' Cards whose ObjectType contains the non-stock card type name get a fixed stock of 9999
        ' instead of their Stav value.
        If vTypKatalogu.Contains(NameOf(tKartaNeskladova)) = False Then
            vStav = Convert.ToDecimal(pKartaVR.Item("Stav")).ToStringInvariant(3, 3)
        Else
            vStav = 9999D.ToStringInvariant(3, 3)
        End If
        vSklad = (If(pKartaVR.Item("Sklad.Cislo"), String.Empty)).ToString.Trim
        vMaSarze = Convert.ToBoolean(If(pKartaVR.Item("Katalog.MaSarze"), False))
        vMaVyrobneCisla = Convert.ToBoolean(If(pKartaVR.Item("Katalog.MaVyrobneCisla"), False))


        ' With an extra unit, both the unit and the EAN come from that record, and the name gets "
        ' | unit" appended, for example "Bolt | bal". With an extra EAN, only the EAN changes and
        ' the base unit, or "ks" when it is missing, stays.
        If pDalsiaMJ Is Nothing Then
            vMJ = (If(pKartaVR.Item("Katalog.Mj.Kod"), "ks")).ToString.Trim

            If pDalsiEAN Is Nothing Then
                vEAN = (If(pKartaVR.Item("Katalog.EAN"), String.Empty)).ToString.Trim
                vEAN.IfEmpty(vCislo)
            Else
                vEAN = pDalsiEAN.Item("Ean").ToString.Trim
            End If
        Else
            vMJ = pDalsiaMJ.Item("MJ.Kod").ToString.Trim


            vEAN = pDalsiaMJ.Item("Ean").ToString.Trim
            vNazov = $"{vNazov} | {vMJ}"
        End If
        vGTIN.IfEmpty(vCislo)


        ' Serial numbers take priority over batches. An item flagged for both gets 3, batches
        ' alone give 2, and neither gives 1.
        vVP4 = "1"
        If vMaSarze Then vVP4 = "2"
        If vMaVyrobneCisla Then vVP4 = "3"

        vVP1 = VratPoleKartaVR(pKartaVR, ADE.Nastavenia.Pocitac.AndroidDorraTixVP1Karty)
        vVP2 = VratPoleKartaVR(pKartaVR, ADE.Nastavenia.Pocitac.AndroidDorraTixVP2Karty)

        ' The first column is chosen by the configured key field. A key value outside the three
        ' cases leaves it empty.
        Select Case pKluc
            Case tNastaveniaEcoSunPocitac.eKlucovePole.EAN
                vKlucovePole = vEAN
            Case tNastaveniaEcoSunPocitac.eKlucovePole.Cislo
                vKlucovePole = vCislo
            Case tNastaveniaEcoSunPocitac.eKlucovePole.GTIN
                vKlucovePole = vGTIN
        End Select


        Return IbaPovoleneZnakyRiadok({vKlucovePole, vCislo, vVP4, vNazov, vMJ, "1", vStav, vSklad, vVP1, vVP2})
    End Function


    ''' <summary>
    ''' Formats one batch line as batch, catalog EAN, warehouse number and the batch's own stock,
    ''' not the card's stock.
    ''' </summary>
    Private Function ExportSarzeRiadok(ByVal pKartaVR As ViewRecord, ByVal pSarzaVR As ViewRecord) As String
        Dim vSarza As String
        Dim vCislo As String
        Dim vEAN As String
        Dim vStav As String
        Dim vSklad As String


        vSarza = (If(pSarzaVR("Sarza"), String.Empty)).ToString.Trim
        vCislo = (If(pKartaVR.Item("Katalog.Cislo"), String.Empty)).ToString.Trim
        vEAN = (If(pKartaVR.Item("Katalog.EAN"), String.Empty)).ToString.Trim
        vEAN.IfEmpty(vCislo)
        vSklad = (If(pKartaVR.Item("Sklad.Cislo"), String.Empty)).ToString.Trim
        vStav = Convert.ToDecimal(pSarzaVR.Item("Stav")).ToStringInvariant(3, 3)


        Return IbaPovoleneZnakyRiadok({vSarza, vEAN, vSklad, vStav})
    End Function


    ''' <summary>
    ''' Exports users that are not flagged Neplatny as "Id;LoginMeno", ordered by Id, after
    ''' resetting the result.
    ''' </summary>
    Private Sub ExportUzivatelia(ByRef pVysledok As String, ByVal pUow As UnitOfWorkEcoSun)
        Dim vUzivatelia As List(Of tUzivatel)


        pVysledok = String.Empty


        Dim vUseri = From uzi In New XPQuery(Of tUzivatel)(pUow) Where Not uzi.Neplatny


        vUzivatelia = vUseri.ToList


        For Each vUzivatel As tUzivatel In vUzivatelia.OrderBy(Function(x) x.Id)
            pVysledok &= $"{vUzivatel.Id};"
            pVysledok &= $"{IbaPovoleneZnaky(vUzivatel.LoginMeno)}{vbCrLf}"
        Next
    End Sub


    ''' <summary>
    ''' Moves a document file into a "spracovany" subfolder on success or "zle" on failure. The
    ''' subfolder is created when needed. If the file does not exist or the folder cannot be
    ''' created, the method quietly does nothing.
    ''' </summary>
    Private Sub SuborPreloz(ByVal pSubor As IO.FileInfo, ByVal pAkoPresun As eSuborPresun)
        If pSubor.Exists = False Then Exit Sub
        Dim vAdresarPresun As New IO.DirectoryInfo(IO.Path.Combine(pSubor.DirectoryName, If(pAkoPresun = eSuborPresun.OK, "spracovany", "zle")))
        If Not Subory.AdresarKontrolaVytvor(vAdresarPresun.FullName, True) Then Exit Sub


        Dim vBaseName As String = IO.Path.GetFileNameWithoutExtension(pSubor.Name)
        ' The new suffix is one more than the number of "base_*.csv" files already in the target
        ' folder. With two such files present, the file becomes "base_00003.csv".
        Dim vPocet As Integer = vAdresarPresun.GetFiles($"{vBaseName}_*.csv", IO.SearchOption.TopDirectoryOnly).Count + 1
        Dim vSuborCielovy As New IO.FileInfo(IO.Path.Combine(pSubor.DirectoryName, If(pAkoPresun = eSuborPresun.OK, "spracovany", "zle"), $"{vBaseName}_{vPocet:00000}.csv"))
        ' A failed move is ignored. The file then stays in the import folder and matches the
        ' search pattern again on the next import run.
        Try
            pSubor.MoveTo(vSuborCielovy.FullName)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Document items cannot be imported for this terminal. Any earlier errors are cleared and
    ''' replaced with a single critical message, and the method returns False.
    ''' </summary>
    Public Overrides Function ImportPolozkyVsetko(pDoklad As tDoklad, ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby.Clear()
        pChyby.Add(New ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Android DORRATIX nepodporuje túto funkcionalitu!"})
        Return False
    End Function


    ''' <summary>
    ''' Returns False only when the import directory is not set or cannot be created. Results of
    ''' individual files are reported through pChyby and the subfolder they are moved to, not
    ''' through the return value.
    ''' </summary>
    Public Overrides Function ImportDokladyVsetko(ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby.Clear()
        If AdresarDoklady Is Nothing Then
            pChyby.Add(New ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Chybná inicializácia!"})
            Return False
        End If


        If Not Subory.AdresarKontrolaVytvor(AdresarDoklady.FullName, True) Then
            pChyby.Add(New ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné vytvoriť adresár ""{AdresarDoklady.FullName}""!"})
            Return False
        End If


        ' Document kinds are processed in this fixed order. Each call adds to the same error list,
        ' which was cleared only once at the start.
        ImportDoklady_Subory(pChyby, "vydaj")
        ImportDoklady_Subory(pChyby, "prijem")
        ImportDoklady_Subory(pChyby, "objednavka")
        ImportDoklady_Subory(pChyby, "prevod")
        ImportDoklady_Subory(pChyby, "inventura")

        Return True
    End Function


    ''' <summary>
    ''' Each file is handled by ImportDoklady_Subor, and its Boolean result picks the destination
    ''' folder.
    ''' </summary>
    Private Sub ImportDoklady_Subory(ByRef pChyby As List(Of ListRiadok), ByVal pPrefix As String)
        Dim vSubory As IO.FileInfo()
        Dim vSpracovany As Boolean


        ' The pattern expects the prefix, eight characters, an underscore and six characters.
        ' Moved files get a five-digit suffix and sit in subfolders, which TopDirectoryOnly
        ' excludes anyway, so they are not picked up again.
        vSubory = AdresarDoklady.GetFiles($"{pPrefix}_????????_??????.csv", IO.SearchOption.TopDirectoryOnly)
        For Each vSubor As IO.FileInfo In vSubory
            vSpracovany = ImportDoklady_Subor(pChyby, vSubor)

            If vSpracovany Then
                SuborPreloz(vSubor, eSuborPresun.OK)
            Else
                SuborPreloz(vSubor, eSuborPresun.Chybny)
            End If
        Next
    End Sub


End Class
