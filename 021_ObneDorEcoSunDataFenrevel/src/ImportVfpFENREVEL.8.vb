' Imports one order record from the FoxPro (VFP) data into an XPO document for the CP or CD
' movement type, and either updates an existing document or creates a new one. The record's
' header, partner, establishment address, bank account, currency, document type and accounting
' period are mapped onto the document inside one unit of work. Missing partners and establishments
' are imported on demand and then looked up again. Lines, notes and categories are then added, and
' the changes are committed only when a matching document type was found.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Dbf
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.EcoSun.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' The caller passes an Objd record for CP and an Objv record for CD, because each branch below
    ''' casts VfpDokladOBJ to that concrete type.
    ''' </summary>
    Private Sub ImportCenovaPonuka(in_tpoh As MovementType, VfpDokladOBJ As ObneDor.EcoSun.Dbf.Import.Objednavky, uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)
        ' Any other movement type returns without touching the unit of work.
        If in_tpoh <> MovementType.CP AndAlso in_tpoh <> MovementType.CD Then
            Exit Sub
        End If

        Dim strImportInfoText As String = String.Empty
        ' Decides later whether lines are rebuilt and whether the log says "Nová" or "Oprava".
        Dim JeNovyDoklad As Boolean = False

        Dim STR_TYP_PREVODU = in_tpoh

        Dim kriteriumVfpPl As CriteriaOperator

        Dim zaz_hov = VfpDokladOBJ.zaz_hov
        Dim _doklad As tDokladCPCD = Nothing
        If STR_TYP_PREVODU = MovementType.CP Then

            ' Zaz_hov is the matching key, so importing the same record again updates the document
            ' found here instead of adding a second one.
            _doklad = uow.FindObject(Of tDokladCP)(CriteriaOperator.Parse("Zaz_hov=?", zaz_hov))
            If _doklad Is Nothing Then
                _doklad = New tDokladCP(uow)
                ' Only documents created in this run get a record owner; documents that already
                ' exist keep their current owner.
                lOrginalOID.PridelVlastnikaZaznamu(_doklad)
                JeNovyDoklad = True
            End If
        ElseIf STR_TYP_PREVODU = MovementType.CD Then
            _doklad = uow.FindObject(Of tDokladCD)(CriteriaOperator.Parse("Zaz_hov=?", zaz_hov))
            If _doklad Is Nothing Then
                _doklad = New tDokladCD(uow)
                lOrginalOID.PridelVlastnikaZaznamu(_doklad)
                JeNovyDoklad = True
            End If
        End If
        Dim typDP As String
        Dim suplementDP As String
        Dim vfptyp As String


        Dim typDokladu As tDokladTyp


        If in_tpoh = MovementType.CP Then
            Dim dokladCP = DirectCast(_doklad, tDokladCP)
            Dim objd = DirectCast(VfpDokladOBJ, Objd)
            dokladCP.Datum = objd.datum_v
            dokladCP.DatumV = objd.datum_f
            dokladCP.DatumPlatnosti = objd.datum_s
            dokladCP.VS_OBJ = objd.vs_cobj
            ZapisPoznamku("Poznamka", _doklad, objd.text1)

        ElseIf in_tpoh = MovementType.CD Then
            Dim objv = DirectCast(VfpDokladOBJ, Objv)
            Dim dokladCD = DirectCast(_doklad, tDokladCD)
            dokladCD.Datum = objv.datum_v
            dokladCD.DatumV = objv.datum_f
            dokladCD.DatumPlatnosti = objv.datum_s
            dokladCD.DatumPlatnosti = objv.datum_e
            dokladCD.Cislo = objv.cisdok1
        End If
        _doklad.Zaz_hov = zaz_hov
        ' The cost centre and the account are looked up by their own numbers in the same unit of
        ' work.
        _doklad.HS = DajObjekt(Of CostCenter)("Cislo", VfpDokladOBJ.hs, uow)
        Dim _bolBankovyUcet = False
        _doklad.Ucet = DajObjekt(Of tUcetAnalytika)("Ucet", VfpDokladOBJ.dokucet, uow)

        _doklad.VlastneICDPH = VfpDokladOBJ.in_icdph
        _doklad.ICDPH = VfpDokladOBJ.regcis

        _doklad.VfpSumaBez0 = VfpDokladOBJ.suma_bez0
        ' Amounts from the 24 and 25 rate columns are added to the base columns. For example,
        ' suma_bezm 100 plus suma_b24 20 plus suma_b25 0 gives VfpSumaBezM 120.
        _doklad.VfpSumaBezM = VfpDokladOBJ.suma_bezm + VfpDokladOBJ.suma_b24 + VfpDokladOBJ.suma_b25
        _doklad.VfpSumaBezV = VfpDokladOBJ.suma_bezv + VfpDokladOBJ.suma_b24v
        _doklad.VfpSumaDphV = VfpDokladOBJ.suma_dphv + VfpDokladOBJ.suma_d24v
        _doklad.VfpSumaDphM = VfpDokladOBJ.suma_dphm + VfpDokladOBJ.suma_d24 + VfpDokladOBJ.suma_d25
        _doklad.VfpSumaDphS = VfpDokladOBJ.suma_dphs
        _doklad.VfpScDphM = VfpDokladOBJ.sc_dphm + VfpDokladOBJ.sc_dm24 + VfpDokladOBJ.sc_dm25
        _doklad.VfpScDphV = VfpDokladOBJ.sc_dphv + VfpDokladOBJ.sc_d24v

        Dim firmaVfpIC As String
        firmaVfpIC = VfpDokladOBJ.z_r1

        ' When a partner key is present but not found, the partner import for that key runs and
        ' the lookup is repeated. If it is still missing, the document keeps no partner.
        If String.IsNullOrEmpty(firmaVfpIC) = False Then
            kriteriumVfpPl = CriteriaOperator.Parse("z_r1=?", firmaVfpIC)
            Dim VfpOrganizaciaOsoba = DajObjekt(Of tOrganizacia)(uow, kriteriumVfpPl)
            If VfpOrganizaciaOsoba Is Nothing Then
                Dim cJedinecneKody As String
                cJedinecneKody = firmaVfpIC
                DbfImportDodod(ImportModeDdod.OasisDododFullPovolene, cJedinecneKody, String.IsNullOrEmpty(Rok) = False)
                VfpOrganizaciaOsoba = DajObjekt(Of tOrganizacia)(uow, kriteriumVfpPl)
            End If
            If VfpOrganizaciaOsoba IsNot Nothing Then
                _doklad.Organizacia = VfpOrganizaciaOsoba
                _doklad.FakturacnaAdresa = VfpOrganizaciaOsoba.FakturacnaAdresa
            End If

        End If


        ' The establishment is searched only within the document's partner and by its
        ' establishment id. Its invoicing address replaces the partner's address only when it has
        ' one.
        If Not String.IsNullOrEmpty(VfpDokladOBJ.p_ico) And _doklad.Organizacia IsNot Nothing Then

            kriteriumVfpPl = CriteriaOperator.Parse(String.Format("{0}.Oid = ?  and {1} = ?", NameOf(tDokladFenrevelShop.Organizacia), NameOf(tPrevadzka.IdPrevadzky)), _doklad.Organizacia.Oid, VfpDokladOBJ.p_ico)

            Dim Prevadzka = DajObjekt(Of tPrevadzka)(uow, kriteriumVfpPl)

            If Prevadzka Is Nothing Then

                ' Adds establishments for the partner, and then the same criteria are tried once
                ' more.
                PridajPrevadzky(_doklad.Organizacia, uow)

                Prevadzka = DajObjekt(Of tPrevadzka)(uow, kriteriumVfpPl)

            End If

            If Prevadzka Is Nothing = False Then
                If Prevadzka.FakturacnaAdresa IsNot Nothing Then
                    _doklad.FakturacnaAdresa = Prevadzka.FakturacnaAdresa

                End If

            End If


        End If

        _doklad.Tpoh = in_tpoh

        typDP = String.Empty
        suplementDP = String.Empty

        ' The CP/CD pair fixes the default VFP type code and the note suffix used further down.
        If in_tpoh = MovementType.CP Then
            typDP = "ODT"
            suplementDP = "XD"
            Dim vfpObjd = DirectCast(VfpDokladOBJ, Objd)
            Dim dokladCP = DirectCast(_doklad, tDokladCP)
            If _doklad.Organizacia IsNot Nothing Then
                Dim vfpIdUctu = String.Empty

                ' For example, a blank bu gives "0" and "07" gives "7". This lets the value match
                ' VfpIdUctu on the company's own bank accounts, which belong to
                ' uow.VlastnaOrganizacia and not to the partner.
                If ExtensionsString.IsEmpty(vfpObjd.bu) Then

                    vfpIdUctu = "0"
                Else
                    vfpIdUctu = CInt(vfpObjd.bu).ToString
                End If
                kriteriumVfpPl = CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1} = ?", NameOf(tDokladCP.Organizacia), NameOf(tBankovyUcet.VfpIdUctu)), uow.VlastnaOrganizacia.Oid, vfpIdUctu)
                Dim bu = DajObjekt(Of tBankovyUcet)(uow, kriteriumVfpPl)
                If bu IsNot Nothing Then
                    dokladCP.VlastnyBU = bu
                End If

            End If
        ElseIf in_tpoh = MovementType.CD Then
            typDP = "OVT"
            suplementDP = "XV"
            Dim vfpObjv = DirectCast(VfpDokladOBJ, Objv)
            Dim dokladCD = DirectCast(_doklad, tDokladCD)
            If _doklad.Organizacia IsNot Nothing Then
                ' For CD, the partner's account is matched by the IBAN from the record. When no
                ' account matches, the document keeps its current account.
                kriteriumVfpPl = CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1} = ?", NameOf(tDokladCD.Organizacia), NameOf(tBankovyUcet.IBAN)), _doklad.Organizacia.Oid, vfpObjv.iban1)
                Dim bu = DajObjekt(Of tBankovyUcet)(uow, kriteriumVfpPl)
                If bu IsNot Nothing Then
                    dokladCD.BankovyUcet = bu
                End If

            End If
        End If

        strImportInfoText = String.Empty


        If JeNovyDoklad Then
            strImportInfoText = "Nová CP/CD:"
        Else
            strImportInfoText = "Oprava CP/CD:"

        End If


        ' The number is assigned before InfoText is built, so the log line shows the imported
        ' number.
        _doklad.Cislo = VfpDokladOBJ.cisobj


        InfoText = $"{strImportInfoText} {in_tpoh} č.: {_doklad.Cislo}, zaz_hpr: {zaz_hov}"

        ImportPriebeh(InfoText, String.Empty, String.Empty, ImportPriebeh_IBoverenia_Service.KolkovanieIS, False, False)


        zapisLogovyRiadok(InfoText)

        PridelZakazku(_doklad.Zakazka, VfpDokladOBJ.czak, uow)


        ' The responsible user is the document's record owner. The creator is resolved through the
        ' record's user code.
        _doklad.Zodpovedny = DajObjekt(Of tUzivatel)(uow, CriteriaOperator.Parse($"{NameOf(XPObjectObneDor.Oid)} = ?", _doklad.VlastnikZaznamu))
        _doklad.Vytvoril = DajObjekt(Of tUzivatel)(uow, CriteriaOperator.Parse($"{NameOf(XPObjectObneDor.Oid)} = ?", DajFoxUzivatelaID(VfpDokladOBJ.ucis, STR_UZIV_OAU, uow)))

        vfptyp = VfpDokladOBJ.typ


        If ExtensionsString.IsEmpty(vfptyp) Then
            vfptyp = typDP
        End If

        ' The type code always ends up as the movement default. Only the foreign-currency branch
        ' below can change it.
        vfptyp = typDP

        ' A rate of zero leaves the currency fields as they are.
        If VfpDokladOBJ.kurz <> 0 Then

            _doklad.Mena = DajObjekt(Of tMena)(uow, CriteriaOperator.Parse($"{NameOf(tMena.KodMeny)}=?", VfpDokladOBJ.mena))
            _doklad.Kurz = VfpDokladOBJ.kurz
            _doklad.KurzDph = VfpDokladOBJ.kurz

            If _doklad.Kurz <> 0 Then
                _doklad.CudziaMena = True
            End If

            ' A rate of 1 in EUR counts as domestic currency, so the currency, rate and flag set
            ' just above are cleared again.
            If VfpDokladOBJ.kurz = 1 And VfpDokladOBJ.mena = "EUR" Then
                _doklad.Mena = Nothing
                _doklad.Kurz = 0
                _doklad.CudziaMena = False
            End If

            ' zah_menp 3 switches the type code to the ODZ/OVZ variant.
            If VfpDokladOBJ.zah_menp = 3 Then
                If in_tpoh = MovementType.CP Then
                    vfptyp = "ODZ"
                ElseIf in_tpoh = MovementType.CD Then
                    vfptyp = "OVZ"
                End If


            Else
            End If
        End If

        ' When no type has this VfpKod, the document is neither saved nor committed, and
        ' PrerusenyImport marks the import as interrupted.
        typDokladu = DajObjekt(Of tDokladTyp)(uow, CriteriaOperator.Parse("VfpKod=?", vfptyp))
        If typDokladu Is Nothing Then
            Dim istrLogTextTyp = $" Neexistujúci typ dokladu pre Vfp typ {vfptyp}"
            zapisLogovyRiadok($"&C{istrLogTextTyp}{InfoText}")
            PrerusenyImport = True
        Else

            _doklad.Typ = typDokladu

            ' For a calendar year, the period is the month of Datum, or 0 for an unset date.
            ' Otherwise the application year maps the date to its period, and 0 means the date
            ' falls outside it.
            If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                If Not Date.MinValue.Equals(_doklad.Datum) Then
                    _doklad.ObdobieMesiac = _doklad.Datum.Month
                Else
                    _doklad.ObdobieMesiac = 0
                End If
            Else
                Dim _mesiacNekal As Integer
                If uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(_doklad.Datum, _mesiacNekal) Then
                    _doklad.ObdobieMesiac = _mesiacNekal
                Else
                    _doklad.ObdobieMesiac = 0
                End If
            End If

            ' The document is saved before lines are added to it.
            _doklad.Save()

            Dim JeCP As Boolean
            Dim jeCD As Boolean
            Dim prepocitatCelySum As Boolean

            ' Lines are rebuilt for every new document, and for existing ones only when the
            ' AktPolExistDokl parameter is set. porCisloPol is reset so numbering starts again.
            If FenrevelParametre.AktPolExistDokl Or JeNovyDoklad Then
                porCisloPol = 0
                PridajPolozkyDokladuCPCD(_doklad, in_tpoh, uow)
                jeCD = True
                prepocitatCelySum = True

            End If

            ImportujPoznamkuKObjektu(_doklad, "Poznamka", zaz_hov, suplementDP, uow)

            ' Whenever lines were rebuilt, the correction lines are zeroed before the document
            ' totals are recalculated.
            If jeCD = True Then
                VynulujKorekcnePolozky(_doklad)
                _doklad.Prepocet()
            Else
                If JeNovyDoklad Then
                    _doklad.SaldoPrepocet()
                End If

            End If

            dajKategorieDokladov(_doklad, VfpDokladOBJ, uow)

            If _doklad.Typ Is Nothing Then
                Dim strLogText As String

                strLogText = $" Neexistujúci typ dokladu pre VFP typ {VfpDokladOBJ.typ}"
                zapisLogovyRiadok($"&C{strLogText}{InfoText}")
                zapisServisnuSpravu(_doklad.ServisnaSprava, strLogText)
            End If

            ' Commits the header, lines, notes and categories together.
            uow.CommitChanges()
        End If
    End Sub


End Class
