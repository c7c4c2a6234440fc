' Imports FENREVEL DBF data into the XPO model: per-warehouse packaging units and stock cards, and
' single order rows. The two warehouse methods share one pattern. Each builds a DbfImportHelper
' bound to the warehouse, logs, hands a file under FenrevelCestaSubor\<warehouse number>\ to
' ImportDbf and disposes the helper. ImportObjednavka reads one row as an Objd or Objv according
' to the helper's Tpoh, then finds or creates the matching order by zaz_hov. It fills header
' fields, partner, bank account, type, currency and period, saves, adds items and payments, and
' commits the unit of work at the end.
#Region "Imports"

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports System.Data.OleDb
Imports ObneDor.EcoSun.ImportVfp
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Subory
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Dbf.Import.ImportVfpDbfHelper
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Fenrevel.ImportVfpFENREVEL
Imports DevExpress.Xpo.DB.Helpers

#Region "FENREVEL IMP sklady až potom doklady"
#End Region


#End Region

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

#Region "Konštanty"
#End Region

#Region "Premenné"

#End Region

#Region "Metódy"

#Region "Doklady Predaje FENREVEL"

#Region "Oddeliteľné obaly"
    ''' <summary>
    ''' Imports the separable packaging file of one warehouse into tMjPV, with the helper's Sklad
    ''' set so that imported rows can be tied to that warehouse.
    ''' </summary>
    Private Sub ImportFenrevelOddelObaly(ByVal lsklad As tSklad, ByVal impuow As UnitOfWorkEcoSun)
        Dim ImportHelper As New DbfImportHelper
        If lsklad IsNot Nothing Then ImportHelper.Sklad = lsklad
        zapisLogovyRiadok("**")
        InfoText = "Oddeliteľné obaly " & lsklad.Cislo
        zapisLogovyRiadok(InfoText)
        ' The path is FenrevelCestaSubor, the warehouse number and obal_k.dbf joined by
        ' backslashes. When that file is absent the import is skipped without any log entry beyond
        ' the header lines.
        If My.Computer.FileSystem.FileExists(FenrevelCestaSubor & "\" & lsklad.Cislo & "\" & "obal_k.dbf") Then ImportDbf(FenrevelCestaSubor, lsklad.Cislo & "\" & "obal_k.dbf", GetType(tMjPV), String.Empty, ImportHelper, Nothing, False, False)
        ' The helper is disposed whether or not the file existed, so each call starts from a fresh
        ' helper.
        ImportHelper.Dispose()
        ImportHelper = Nothing
    End Sub

#End Region

#Region "Import skladových kariet"
    ''' <summary>
    ''' Same pattern as the packaging import, but karty.dbf goes into tKatalog with no existence
    ''' check, so the result for a missing file depends on ImportDbf.
    ''' </summary>
    Private Sub ImportFenrevelSkladKarty(ByVal lsklad As tSklad, ByVal impuow As UnitOfWorkEcoSun)
        Dim ImportHelper As New DbfImportHelper
        If lsklad IsNot Nothing Then ImportHelper.Sklad = lsklad
        zapisLogovyRiadok("**")
        InfoText = "Skladové karty " & lsklad.Cislo
        zapisLogovyRiadok(InfoText)
        ImportDbf(FenrevelCestaSubor, lsklad.Cislo & "\" & "karty.dbf", GetType(tKatalog), String.Empty, ImportHelper, Nothing, False, False)
        ImportHelper.Dispose()
        ImportHelper = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Creates or updates one order document from a DBF row. The helper supplies the movement type,
    ''' VE or PE, which selects the row class, the document class, the type codes and the
    ''' bank-account rule. Changes stay in uow until the CommitChanges at the end.
    ''' </summary>
    Private Sub ImportObjednavka(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim lTpoh As MovementType = MovementType.CD
        ' Without a helper there is no movement type, so the row is not imported at all.
        If ImportHelper IsNot Nothing Then
            lTpoh = ImportHelper.Tpoh
        Else
            Return
        End If
        Dim Doklad As Objednavky = Nothing
        ' Only VE and PE are handled. Any other Tpoh leaves Doklad as Nothing.
        Select Case lTpoh
            Case MovementType.VE
                Doklad = DajVfpDbf(Of Objd)(row)
            Case MovementType.PE
                Doklad = DajVfpDbf(Of Objv)(row)
        End Select
        ' A row carrying cenpo is first imported as a price offer, CP for VE and CD for PE. It
        ' continues as an order only when pf is true.
        If Not String.IsNullOrEmpty(Doklad.cenpo) Then
            Select Case lTpoh
                Case MovementType.VE
                    ImportCenovaPonuka(MovementType.CP, Doklad, uow, ImportHelper)
                Case MovementType.PE
                    ImportCenovaPonuka(MovementType.CD, Doklad, uow, ImportHelper)
            End Select

            If Not Convert.ToBoolean(Doklad.pf) Then
                Return
            End If
        End If
        Dim nStr As String = String.Empty
        Dim strklbolo As Boolean = False
        Dim zaz_hov As String = Doklad.zaz_hov
        Dim loDoklad As tDokladOPF = Nothing
        Dim lriadok As String = FenrevelParametre.RokAppData
        ' The result is the first of January of the year held in RokAppData. CDate parses this
        ' day-first string with the current culture. It is used only for TRV rows.
        Dim lDatum As Date = CDate("01.01." & lriadok)
        Select Case lTpoh
            Case MovementType.VE
                ' With Jalmevia and a linka longer than two characters, the match also uses order
                ' number, VS, the first two characters of linka and the organization id. Otherwise
                ' zaz_hov alone identifies the order.
                If oAplikaciaData.SpolocneAppData.Jalmevia And Doklad.linka.Length > 2 Then
                    loDoklad = uow.FindObject(Of OrderDocument)(CriteriaOperator.Parse(System.String.Format("{0}=? and {1}=? and {2}=? and {3}=? and {4}.{5}=?", "Zaz_hov", "CisloOBJ", "VS_OBJ", "RozvozVarA", "Organizacia", "IdOrganizacie"), zaz_hov, Doklad.cisobj, Doklad.vs_cobj, Doklad.linka.Substring(0, 2), Doklad.ucet))
                Else
                    loDoklad = uow.FindObject(Of OrderDocument)(CriteriaOperator.Parse("Zaz_hov=?", zaz_hov))
                End If
                ' No match means a new document. The owner is assigned and strklbolo marks it as
                ' new, which later forces items and payments to be imported and chooses the "Nová
                ' objednávka" log text.
                If loDoklad Is Nothing Then
                    loDoklad = New OrderDocument(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(loDoklad)
                    strklbolo = True
                End If
            Case MovementType.PE
                loDoklad = uow.FindObject(Of tDokladOVPFD)(CriteriaOperator.Parse("Zaz_hov=?", zaz_hov))
                If loDoklad Is Nothing Then
                    loDoklad = New tDokladOVPFD(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(loDoklad)
                    strklbolo = True
                End If
        End Select
        ' With Rallevik, orders that already exist are never updated. Only new ones are filled.
        If oAplikaciaData.SpolocneAppData.Rallevik And Not strklbolo Then
            Return
        End If
        Select Case lTpoh
            Case MovementType.VE
                Dim lObj As Objd = CType(Doklad, Objd)
                Dim ldoc As OrderDocument = CType(loDoklad, OrderDocument)
                If Doklad.typ = "TRV" Then
                    ldoc.Datum = lDatum
                    ldoc.DatumDanPln = lDatum
                    ldoc.DatumV = lDatum
                Else
                    ldoc.Datum = lObj.datum_v
                    ldoc.DatumDanPln = lObj.datum_v
                    ldoc.DatumV = lObj.datum_f
                End If
                ldoc.DatumSplatnosti = lObj.datum_s
                ldoc.DatumExpedicie = lObj.datum_e
                ldoc.VS_OBJ = lObj.vs_cobj
                ' VS takes the order number as text, while VS_OBJ keeps the row's vs_cobj.
                ldoc.VS = CStr(lObj.cisobj)
                ldoc.FormaUhrady = DajFormuUhrady(lObj.for_uh)
                ldoc.CisloPF = Convert.ToInt64(lObj.cisdok1)
                ZapisPoznamku("Poznamka", ldoc, lObj.text1)
                If Doklad.typ = "TRV" Then
                    ' linka splits only when it has exactly four characters. For "1203",
                    ' RozvozVarA is "12" and LinkaVarA is "03". Other lengths leave both fields
                    ' unchanged.
                    If lObj.linka.Length = 4 Then
                        ldoc.RozvozVarA = lObj.linka.Substring(0, 2)
                        ldoc.LinkaVarA = lObj.linka.Substring(2, 2)
                    End If
                    ldoc.PoradieVarA = lObj.por_ci
                End If
            Case MovementType.PE
                Dim lObj As Objv = CType(Doklad, Objv)
                Dim ldoc As tDokladOVPFD = CType(loDoklad, tDokladOVPFD)
                ldoc.Datum = lObj.datum_v
                ldoc.DatumDanPln = lObj.datum_v
                ldoc.DatumV = lObj.datum_f
                ldoc.DatumSplatnosti = lObj.datum_s
                ldoc.DatumExpedicie = lObj.datum_e
                ldoc.VS = lObj.vs
                ldoc.CisloPF = Convert.ToInt64(lObj.cisdok1)
        End Select
        loDoklad.Vybavena = Doklad.vybavene
        loDoklad.Zaz_hov = zaz_hov
        loDoklad.HS = DajObjekt(Of CostCenter)("Cislo", Doklad.hs, uow, False)
        Dim nahrat_lom As Boolean = False
        loDoklad.Ucet = DajObjekt(Of tUcetAnalytika)("Ucet", Doklad.dokucet, uow, nahrat_lom)
        loDoklad.VlastneICDPH = Doklad.in_icdph
        loDoklad.ICDPH = Doklad.regcis
        loDoklad.VfpSumaBez0 = Doklad.suma_bez0
        ' Several DBF rate columns are folded into one field. For example, suma_bezm 100 plus
        ' suma_b24 20 plus suma_b25 5 gives VfpSumaBezM 125.
        loDoklad.VfpSumaBezM = Doklad.suma_bezm + Doklad.suma_b24 + Doklad.suma_b25
        loDoklad.VfpSumaBezV = Doklad.suma_bezv + Doklad.suma_b24v
        loDoklad.VfpSumaDphV = Doklad.suma_dphv + Doklad.suma_d24v
        loDoklad.VfpSumaDphM = Doklad.suma_dphm + Doklad.suma_d24 + Doklad.suma_d25
        loDoklad.VfpSumaDphS = Doklad.suma_dphs
        loDoklad.VfpScDphM = Doklad.sc_dphm + Doklad.sc_dm24 + Doklad.sc_dm25
        loDoklad.VfpScDphV = Doklad.sc_dphv + Doklad.sc_d24v
        Dim z_r1 As String = Doklad.z_r1
        Dim lorg As tOrganizacia
        Dim lcriteria As CriteriaOperator
        ' The partner is matched on z_r1. If no match is found, DbfImportDodod pulls that partner
        ' in and the lookup is repeated once. When it is still missing, the partner fields are
        ' left as they were.
        If Not String.IsNullOrEmpty(z_r1) Then
            lcriteria = CriteriaOperator.Parse("z_r1=?", z_r1)
            lorg = DajObjekt(Of tOrganizacia)(uow, lcriteria, False, "", Nothing)
            If lorg Is Nothing Then
                DbfImportDodod(ImportModeDdod.OasisDododFullPovolene, z_r1, Not String.IsNullOrEmpty(Rok))
                lorg = DajObjekt(Of tOrganizacia)(uow, lcriteria, False, "", Nothing)
            End If
            ' The name set here does not last, because the next statement always replaces
            ' OrganizaciaNazov with the row's firma.
            If lorg IsNot Nothing Then
                loDoklad.Organizacia = lorg
                loDoklad.FakturacnaAdresa = lorg.FakturacnaAdresa
                loDoklad.OrganizaciaNazov = lorg.Nazov
            End If
        End If
        'nahradil vyššie použitý 
        loDoklad.OrganizaciaNazov = Doklad.firma

        ' The establishment is looked up by partner Oid and p_ico. When it is missing,
        ' PridajPrevadzky adds the partner's establishments and the lookup is retried.
        If Not String.IsNullOrEmpty(Doklad.p_ico) And loDoklad.Organizacia IsNot Nothing Then
            lcriteria = CriteriaOperator.Parse(System.String.Format("{0}.Oid = ?  and {1} = ?", "Organizacia", "IdPrevadzky"), loDoklad.Organizacia.Oid, Doklad.p_ico)
            Dim lprevadzky As tPrevadzka = DajObjekt(Of tPrevadzka)(uow, lcriteria, False, "", Nothing)
            If lprevadzky Is Nothing Then
                PridajPrevadzky(loDoklad.Organizacia, uow)
                lprevadzky = DajObjekt(Of tPrevadzka)(uow, lcriteria, False, "", Nothing)
                ' Prevadzka is assigned only on this retry path. An establishment found on the
                ' first lookup sets only the delivery address below.
                loDoklad.Prevadzka = lprevadzky
            End If
            If lprevadzky IsNot Nothing Then
                If lprevadzky.FakturacnaAdresa IsNot Nothing Then
                    loDoklad.AdresaDorucenia = lprevadzky.FakturacnaAdresa
                    loDoklad.AdresaDorucenia.Prevadzka = lprevadzky
                End If
            End If
        End If

        loDoklad.Tpoh = lTpoh
        Dim lTK As String = String.Empty
        Dim lXK As String = String.Empty
        Select Case lTpoh
            Case MovementType.VE
                lTK = "ODT"
                lXK = "XD"
                Dim lObj As Objd = CType(Doklad, Objd)
                Dim ldoc As OrderDocument = CType(loDoklad, OrderDocument)
                If loDoklad.Organizacia IsNot Nothing Then
                    ' For sales orders the account is taken from the company's own organization,
                    ' with VfpIdUctu matched as text. An empty bu becomes "0", and bu 3.0 becomes
                    ' "3". The whole step runs only when a partner was resolved.
                    Dim lIdUctuOR As String = If(lObj.bu.IsEmpty(), "0", CInt(lObj.bu).ToString)
                    lcriteria = CriteriaOperator.Parse(System.String.Format("{0}.Oid = ? and {1} = ?", "Organizacia", "VfpIdUctu"), uow.VlastnaOrganizacia.Oid, lIdUctuOR)
                    Dim lBankovyUcet As tBankovyUcet = DajObjekt(Of tBankovyUcet)(uow, lcriteria, False, "", Nothing)
                    If lBankovyUcet IsNot Nothing Then
                        ldoc.VlastnyBU = lBankovyUcet
                    End If
                End If
            Case MovementType.PE
                lTK = "OVT"
                lXK = "XV"
                Dim lObj = CType(Doklad, Objv)
                Dim ldoc As tDokladOVPFD = CType(loDoklad, tDokladOVPFD)
                ldoc.VS = lObj.vs
                If loDoklad.Organizacia IsNot Nothing Then
                    ' For PE orders the account belongs to the partner and is matched by the row's
                    ' iban1.
                    lcriteria = CriteriaOperator.Parse(System.String.Format("{0}.Oid = ? and {1} = ?", "Organizacia", "IBAN"), loDoklad.Organizacia.Oid, lObj.iban1)
                    Dim lBankovyUcet As tBankovyUcet = DajObjekt(Of tBankovyUcet)(uow, lcriteria, False, "", Nothing)
                    If lBankovyUcet IsNot Nothing Then
                        ldoc.BankovyUcet = lBankovyUcet
                    End If
                End If
        End Select
        Dim nStr2 As String = String.Empty
        If strklbolo Then
            nStr2 = "Nová objednávka:"
        Else
            nStr2 = "Oprava objednávky:"
        End If
        ' CisloOBJ is set before the log line so that the message shows the imported number.
        loDoklad.CisloOBJ = Convert.ToInt64(Doklad.cisobj)
        loDoklad.OBJ = True
        loDoklad.PF = Convert.ToBoolean(Doklad.pf)
        InfoText = $"{nStr2} {lTpoh} č.: {loDoklad.CisloOBJ}, zaz_hpr: {zaz_hov}"
        ImportPriebeh(InfoText, String.Empty, String.Empty, -7, False, False)
        zapisLogovyRiadok(InfoText)

        PridelZakazku(loDoklad.Zakazka, Doklad.czak, uow)
        ' Zodpovedny is the user whose Oid equals the document's VlastnikZaznamu. Vytvoril is
        ' resolved from the row's ucis through DajFoxUzivatelaID.
        Dim lzodpovedny As tUzivatel = DajObjekt(Of tUzivatel)(uow, CriteriaOperator.Parse($"{"Oid"} = ?", loDoklad.VlastnikZaznamu), False, "", Nothing)
        loDoklad.Zodpovedny = lzodpovedny
        Dim lvytvoril As tUzivatel = DajObjekt(Of tUzivatel)(uow, CriteriaOperator.Parse($"{"Oid"} = ?", DajFoxUzivatelaID(Doklad.ucis, STR_UZIV_OAU, uow)), False, "", Nothing)
        loDoklad.Vytvoril = lvytvoril
        Dim ltyp As String = Doklad.typ
        If ltyp.IsEmpty() Then
            ltyp = lTK
        End If
        ' Whatever typ holds, the lookup code starts as ODT for VE or OVT for PE. Only the
        ' currency rule below or the TRV branch changes the resulting type.
        ltyp = lTK
        ' A zero kurz leaves the currency fields untouched. A nonzero kurz sets currency, rate and
        ' VAT rate, and marks the document as foreign currency.
        If Doklad.kurz <> 0 Then
            loDoklad.Mena = DajObjekt(Of tMena)(uow, CriteriaOperator.Parse($"{"KodMeny"}=?", Doklad.mena), False, "", Nothing)
            loDoklad.Kurz = Doklad.kurz
            loDoklad.KurzDph = Doklad.kurz
            If loDoklad.Kurz <> 0 Then
                loDoklad.CudziaMena = True
            End If
            ' A rate of 1 in EUR is treated as domestic, so the currency and rate set just above
            ' are cleared again.
            If Doklad.kurz = 1 And Doklad.mena = "EUR" Then
                loDoklad.Mena = Nothing
                loDoklad.Kurz = 0
                loDoklad.CudziaMena = False
            End If
            ' zah_menp 3 switches the type code to ODZ for VE or OVZ for PE. This applies only
            ' when kurz is nonzero.
            If Doklad.zah_menp = 3 Then
                Select Case lTpoh
                    Case MovementType.VE
                        ltyp = "ODZ"
                    Case MovementType.PE
                        ltyp = "OVZ"
                End Select
            End If
        End If
        Dim loTyp As tDokladTyp = DajObjekt(Of tDokladTyp)(uow, CriteriaOperator.Parse("VfpKod=?", ltyp), False, "", Nothing)
        ' An OD row with typfa Z and zah_menp 1 takes type 417-00, even when the VfpKod lookup
        ' already found a type.
        If String.Equals(Doklad.typ, "OD") And String.Equals(Doklad.typfa, "Z") And Doklad.zah_menp = 1 Then
            loTyp = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "417-00"))
        End If
        ' With no document type the import is flagged as interrupted and the method returns before
        ' Save and CommitChanges, leaving this document's changes uncommitted in uow.
        If loTyp Is Nothing Then
            Dim lushowstr As String = $" {"Neexistujúci typ dokladu pre Vfp typ"} {ltyp}"
            zapisLogovyRiadok("&C" & lushowstr & InfoText)
            PrerusenyImport = True
            Return
        End If

        If lTpoh = MovementType.VE Then
            If Doklad.typ = "TRV" Then
                ' TRV orders use the standing-order type of movement 400. If none exists it is
                ' created inside the same uow, so it is committed together with the order, and PF
                ' is then cleared.
                loTyp = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("TrvalaObjednavka=? And TypPohybu.Kod=?", True, "400"))
                If loTyp Is Nothing Then
                    loTyp = New tDokladTyp(uow)
                    ltyp = "ODTRV"
                    lTK = "ODTRV"
                    loTyp.TypPohybu = uow.FindObject(Of tTypPohybu)(CriteriaOperator.Parse("Kod=?", "400"))
                    loTyp.Kod = "400-TRV"
                    loTyp.TrvalaObjednavka = True
                    loTyp.VfpKod = "ODTRV"
                    loTyp.Nazov = "Trvala objednavka"
                End If
                loDoklad.PF = False
            End If
        End If
        loDoklad.Typ = loTyp

        ' The accounting kind comes from the type's DruhUctDokladuFA. For TRV it is then replaced
        ' by the kind "OD".
        If loDoklad.Typ IsNot Nothing Then
            Dim loed As tDruhUctDokladu = loTyp.DruhUctDokladuFA
            loDoklad.DruhUctDokladu = CType(loed, tDruhUctDokladu)
        End If
        If Doklad.typ = "TRV" Then
            loDoklad.DruhUctDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", "OD", uow, False)
        End If
        ' With Baz, every VE order is moved to type 400-ESHOP when that type exists, is always
        ' marked PF, and takes VS_OBJ as its VS.
        If oAplikaciaData.SpolocneAppData.Baz Then
            If lTpoh = MovementType.VE Then
                ' ak ide o fenrevel shopový doklad tak nastavíme typ dokladu
                loTyp = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "400-ESHOP"))
                If loTyp IsNot Nothing Then loDoklad.Typ = loTyp
                loDoklad.PF = True
                loDoklad.VS = loDoklad.VS_OBJ
            End If
        End If
        ' With selridex the doprava field serves as both the external order number and the VS.
        If oAplikaciaData.SpolocneAppData.selridex Then
            loDoklad.CisloExternejOBJ = Doklad.doprava
            loDoklad.VS = Doklad.doprava
        End If
        ' In a calendar year the month of Datum is the period, so Datum in March gives 3. Only an
        ' unset Datum, equal to New DateTime(), gives 0.
        If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim datumZacPeriod As Date = New DateTime()
            'v prípade kalendárneho roka je nutræ naplniæ ObdobieMesiac podæa dátumu
            If Not datumZacPeriod.Equals(loDoklad.Datum) Then
                'naplnenie obdobim
                loDoklad.ObdobieMesiac = loDoklad.Datum.Month
            Else
                loDoklad.ObdobieMesiac = 0
            End If
        Else
            ' Integer = Nothing starts at 0. TryObdobieZDatumu maps Datum to a period of the
            ' non-calendar year, and the period falls back to 0 when the date lies outside every
            ' period.
            Dim pNaplenieObdobiaMesiac As Integer = Nothing
            If uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(loDoklad.Datum, pNaplenieObdobiaMesiac) Then
                loDoklad.ObdobieMesiac = pNaplenieObdobiaMesiac
            Else
                loDoklad.ObdobieMesiac = 0
            End If
        End If


        ' VAT lines are added only to PE orders, before the first Save.
        If lTpoh = MovementType.PE Then
            PridajDPHDokladuPDF(loDoklad, lTpoh, uow)
        End If
        ' The header is saved before items and payments are attached to it.
        loDoklad.Save()
        Dim ukoncene As Boolean = False
        Dim polozky_bolo As Boolean = False
        Dim uhrada_bola As Boolean = False
        ' Items are re-imported for new documents, or for existing ones when AktPolExistDokl is
        ' set. porCisloPol is reset so that item numbering restarts at 0 for this document.
        If FenrevelParametre.AktPolExistDokl Or strklbolo Then
            porCisloPol = 0
            PridajPolozkyDokladuOBJ(loDoklad, lTpoh, uow)
            uhrada_bola = True
            polozky_bolo = True
        End If
        ImportujPoznamkuKObjektu(loDoklad, "Poznamka", zaz_hov, lXK, uow)
        If uhrada_bola Then
            'vynulovanie korekčných položiek o cenových uhrád
            VynulujKorekcnePolozky(loDoklad)
            ' Totals are recalculated after correction items are zeroed, and the VFP values are
            ' then applied again through dajHodnotyZaVfpDoklad.
            loDoklad.Prepocet()
            dajHodnotyZaVfpDoklad(loDoklad, uow, Nothing)
        Else
            If strklbolo Then
                loDoklad.SaldoPrepocet()
            End If
        End If
        ' Payments follow the same rule as items, under AktUhradyExistDokl. Predpis, when present,
        ' is marked modified so that it is saved with the commit.
        If FenrevelParametre.AktUhradyExistDokl Or strklbolo Then
            PridajUhradyKDokladuOBJ(loDoklad, lTpoh, uow)
            loDoklad.Predpis?.SetModified()
        End If
        dajKategorieDokladov(loDoklad, Doklad, uow)
        ' When the document ends up without a type, a service message is written to the document
        ' and logged. It is still committed.
        If loDoklad.Typ Is Nothing Then
            Dim lushowstr As String = $" {"Neexistujúci typ dokladu pre VFP typ"} {Doklad.typ}"
            zapisLogovyRiadok("&C" & lushowstr & InfoText)
            zapisServisnuSpravu(loDoklad.ServisnaSprava, lushowstr)

        End If
        ' The single commit persists the order together with its items, payments and any document
        ' type or partner created on the way.
        uow.CommitChanges()
    End Sub

#End Region
#End Region

End Class
