Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class DataSpolfunEcoSun

    Private Const constTerminalOrgId As String = "PT"
    Private Const constTerminalOrgNazov As String = "Platobný terminál"
    Private Const constHotovostOrgId As String = "HOT"
    Private Const constHotovostOrgNazov As String = "Hotovosť banka"
    Private Const constPoukazkaOrgId As String = "DP"
    Private Const constPoukazkaOrgNazov As String = "Poukážky"
    Private Const constKuponOrgId As String = "KUP"
    Private Const constKuponOrgNazov As String = "Kupón"
    Private Const constGastroListokOrgId As String = "GL"
    Private Const constGastroListokOrgNazov As String = "Gastro lístok"

    ''' <summary>Kontrola všetkých saldo platidiel. Ak saldo obsahuje úhradu, kurzový rozdiel alebo zaúčtovaný predpis, nemôže byť vymazané. Najprv sa musia zrušiť zaúčtovania, kurzové rozdiely a platby.</summary>
    ''' <param name="Zdroj">Agenda</param>
    Public Shared Sub OverVymazanieSaldPlatidiel(ByVal Zdroj As XpoEcoSun)

        For Each sld As tSaldo In VratNorritecPlatidiel(Zdroj)
            ' Only uncleared prescriptions are allowed. Any payment, exchange difference or
            ' posted prescription blocks the deletion.
            If sld.Polozky.OfType(Of tSaldoPol).Any(Function(p) p.Typ <> eSaldoPolTyp.Predpis OrElse p.ZauctUhr) Then
                ' The first offending ledger stops the whole check.
                Throw New ChangeForbidden(sld, "Saldo platidla už obsahuje úhradu, kurzový rozdiel alebo zaúčtovaný predpis. Pred opravou zrušte jeho párovanie alebo účtovanie.")
            End If
        Next
    End Sub

    Public Shared Function VratOrganizaciuPodlaPlatidla(Uow As UnitOfWorkEcoSun, platidlo As eDruhPlatidla, Optional ZalozitAkNeexistuje As Boolean = True) As tOrganizacia
        Select Case platidlo
            Case eDruhPlatidla.PlatobnaKarta
                Return VratOrganizaciuPodlaPlatidlaTerminal(Uow, ZalozitAkNeexistuje)
            Case eDruhPlatidla.Hotovost
                Return VratOrganizaciuPodlaPlatidlaHotovost(Uow, ZalozitAkNeexistuje)
            Case eDruhPlatidla.Poukazka
                Return VratOrganizaciuPodlaPlatidlaPoukazka(Uow, ZalozitAkNeexistuje)
            Case eDruhPlatidla.Kupon
                Return VratOrganizaciuPodlaPlatidlaKupon(Uow, ZalozitAkNeexistuje)
            Case eDruhPlatidla.GastroListok
                Return VratOrganizaciuPodlaPlatidlaGastroListok(Uow, ZalozitAkNeexistuje)
            Case Else
                ' Other payment kinds return Nothing whatever the create flag is.
                Return Nothing
        End Select
    End Function

    Public Shared Function VratOrganizaciuPodlaPlatidlaTerminal(Uow As UnitOfWorkEcoSun, Optional ZalozitAkNeexistuje As Boolean = True) As tOrganizacia
        Return VratOrganizaciuPodlaPlatidla(Uow, constTerminalOrgId, constTerminalOrgNazov, ZalozitAkNeexistuje)
    End Function
    Public Shared Function VratOrganizaciuPodlaPlatidlaHotovost(Uow As UnitOfWorkEcoSun, Optional ZalozitAkNeexistuje As Boolean = True) As tOrganizacia
        ' The cash organisation's name depends on the AZ setting, so changing that setting
        ' makes lookups miss the organisation created under the other name.
        Return VratOrganizaciuPodlaPlatidla(Uow, constHotovostOrgId, If(Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.AZ, "Hotovosť", constHotovostOrgNazov), ZalozitAkNeexistuje)
    End Function
    Public Shared Function VratOrganizaciuPodlaPlatidlaPoukazka(Uow As UnitOfWorkEcoSun, Optional ZalozitAkNeexistuje As Boolean = True) As tOrganizacia
        Return VratOrganizaciuPodlaPlatidla(Uow, constPoukazkaOrgId, constPoukazkaOrgNazov, ZalozitAkNeexistuje)
    End Function
    Public Shared Function VratOrganizaciuPodlaPlatidlaKupon(Uow As UnitOfWorkEcoSun, Optional ZalozitAkNeexistuje As Boolean = True) As tOrganizacia
        Return VratOrganizaciuPodlaPlatidla(Uow, constKuponOrgId, constKuponOrgNazov, ZalozitAkNeexistuje)
    End Function
    Public Shared Function VratOrganizaciuPodlaPlatidlaGastroListok(Uow As UnitOfWorkEcoSun, Optional ZalozitAkNeexistuje As Boolean = True) As tOrganizacia
        Return VratOrganizaciuPodlaPlatidla(Uow, constGastroListokOrgId, constGastroListokOrgNazov, ZalozitAkNeexistuje)
    End Function

    Private Shared Function VratOrganizaciuPodlaPlatidla(Uow As UnitOfWorkEcoSun, constID As String, constNazov As String, ZalozitAkNeexistuje As Boolean) As tOrganizacia
        ' Both the ID and the name must match, so an organisation whose name was edited is not
        ' found, and with the create flag a second one with the same ID is added.
        Dim org As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"({NameOf(tOrganizacia.IdOrganizacie)} = ?) And ({NameOf(tOrganizacia.Nazov)} = ?)", constID, constNazov))
        If org Is Nothing AndAlso ZalozitAkNeexistuje Then
            org = VratNovuOrganizaciu(Uow, constID, constNazov)
        End If
        Return org
    End Function

    Private Shared Function VratNovuOrganizaciu(Uow As UnitOfWorkEcoSun, Id As String, Nazov As String) As tOrganizacia
        Dim nOrg As New tOrganizacia(Uow)
        nOrg.IdOrganizacie = Id
        nOrg.Nazov = Nazov
        ' The new organisation is not committed here. It is saved only when the caller commits
        ' Uow.
        nOrg.Adresy.Add(VratNovuAdresu(Uow))
        ' The single copied address serves as both billing and postal address.
        nOrg.FakturacnaAdresa = nOrg.Adresy(0)
        nOrg.PostovaAdresa = nOrg.Adresy(0)
        Return nOrg
    End Function

    Public Shared Function VratCisloVerzieSQL(oAplikaciaData As AplikaciaDataEcosun) As Integer
        If oAplikaciaData IsNot Nothing Then
            Using Uow As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim vetko As String = String.Empty
                Dim verzia As Integer = 0
                Select Case Uow.SQLEngineType
                    Case eSQLEngineType.SQLServer
                        vetko = Uow.ExecuteScalar("select SERVERPROPERTY('productversion')")?.ToString
                    Case Else
                        vetko = Uow.ExecuteScalar("SELECT @@VERSION ")?.ToString
                End Select
                ' Only the first two characters are parsed. For example, "15.0.2000.5" gives
                ' 15, and non-digits leave 0.
                If vetko.IsNotEmpty Then Integer.TryParse(vetko.Substring(0, 2), verzia)
                Return verzia
            End Using
        Else
            ' Nothing in an Integer function returns 0.
            Return Nothing
        End If
    End Function
    Private Shared Function VratNovuAdresu(Uow As UnitOfWorkEcoSun) As tAdresa
        Dim defAdr As tAdresa = Nothing
        Dim vlastnaOrg As tOrganizacia = Uow.AplikaciaDataEcoSun.Nastavenia.VlastnaOrganizaciaFromUnit(Uow)
        ' Without an own organisation or its billing address no address is created and Nothing
        ' is returned.
        If vlastnaOrg Is Nothing Then Return Nothing
        defAdr = vlastnaOrg.FakturacnaAdresa
        If defAdr Is Nothing Then Return Nothing
        Dim nAdr As New tAdresa(Uow)
        nAdr.Ulica = defAdr.Ulica
        nAdr.Supisne = defAdr.Supisne
        nAdr.Orientacne = defAdr.Orientacne
        nAdr.Mesto = defAdr.Mesto
        nAdr.PSC = defAdr.PSC
        nAdr.Okres = defAdr.Okres
        nAdr.Kraj = defAdr.Kraj
        nAdr.Stat = defAdr.Stat
        nAdr.Popis = defAdr.Popis
        nAdr.Suradnica = defAdr.Suradnica
        Return nAdr
    End Function

    ''' <summary>Funkcie sa nevolajú, lebo by nebolo vhodné aby sa používateľ dostal k nastaveniu UNIQUE</summary>
    Public Shared Function OpravitUniqueVymazanych(pADE As AplikaciaDataEcosun, pTabulka As Type, pStlpec As String) As Boolean
        Dim uow As New UnitOfWorkEcoSun(pADE)
        Dim strSQL As String, strTab As String, MCC As String, MCC_GC As String
        Select Case pADE.SQLEngine
            Case eSQLEngineType.FireBird
                MCC = """"
                MCC_GC = $"NOT ISNULL({MCC}GCRecord{MCC})"
            Case Else
                MCC = String.Empty
                MCC_GC = $"{MCC}GCRecord{MCC} IS NOT NULL"
        End Select
        If pADE.SpolocneAppData.JeRocna(uow.GetClassInfo(pTabulka)) Then
            ' Yearly tables carry the application year as a suffix, giving the form
            ' {Name}_{Rok}.
            strTab = $"{pTabulka.Name}_{pADE.ROT.AppRok.Rok}"
        Else
            strTab = pTabulka.Name
        End If
        ' Only soft-deleted rows (GCRecord set) are cleared, so their old values stop
        ' occupying the unique column. Firebird needs quoted identifiers to keep their case.
        strSQL = $"UPDATE {MCC}{strTab}{MCC} SET {MCC}{pStlpec}{MCC} = NULL WHERE {MCC_GC}"
        Try
            uow.ExecuteNonQuery(strSQL)
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, $"Oprava {pStlpec}", pADE)
            'Nie je nutné hlásenie. Používateľ by však oprava nedával do metódy žiadnu hodnotu. Preto nemusí "rozumieť" parametrom.
            Return False
        End Try
        Return True
    End Function

    ''' <summary>Použitie je potrebné schváliť, lebo metóda vymaže stĺpec - Okrem vymazania kódu mohol byť stĺpec použitý aj v rodičovskej triede</summary>
    Public Shared Function VymazatStlpec(pADE As AplikaciaDataEcosun, pTabulka As Type, pStlpec As String, ByRef pTextPreMessage As String, pWhere As String) As Boolean
        Dim uow As New UnitOfWorkEcoSun(pADE)
        Dim strSQL As String, strTab As String, MCC As String
        Select Case pADE.SQLEngine
            Case eSQLEngineType.FireBird
                MCC = """"
            Case Else
                MCC = String.Empty
        End Select
        If pADE.SpolocneAppData.JeRocna(uow.GetClassInfo(pTabulka)) Then
            strTab = $"{pTabulka.Name}_{pADE.ROT.AppRok.Rok}"
        Else
            strTab = pTabulka.Name
        End If
        If Not pWhere.IsEmpty Then
            ' The column is set to an empty string, not NULL. pWhere is inserted as written,
            ' so it must already use this engine's quoting.
            strSQL = $"UPDATE {MCC}{strTab}{MCC} SET {MCC}{pStlpec}{MCC} = '' WHERE {pWhere}"
            ' The message text is set before execution, so it is filled even when False is
            ' returned.
            pTextPreMessage = String.Format(My.Resources.Pro_DataSpolfunEcoSun_V0BolVymazanyStlpec1Podmienka2, strTab, pStlpec, pWhere)
        Else
            strSQL = $"UPDATE {MCC}{strTab}{MCC} SET {MCC}{pStlpec}{MCC} = ''"
            pTextPreMessage = String.Format(My.Resources.Pro_DataSpolfunEcoSun_V0BolVymazanyStlpec1, strTab, pStlpec)
        End If
        Try
            uow.ExecuteNonQuery(strSQL)
        Catch ex As Exception
            'Nie je nutné hlásenie. Používateľ by však oprava nedával do metódy žiadnu hodnotu. Preto nemusí "rozumieť" parametrom.
            Return False
        End Try
        Return True
    End Function

    Public Shared Function VymazatStlpecServisnaSprava(pADE As AplikaciaDataEcosun, pTabulka As Type, ByRef pTextPreMessage As String) As Boolean
        Dim MCC As String, strPodmienka As String
        Select Case pADE.SQLEngine
            Case eSQLEngineType.FireBird
                MCC = """"
            Case Else
                MCC = String.Empty
        End Select
        ' Received and issued orders live in the tDokladFS table, so for them the column is
        ' cleared only on rows whose Tpoh matches that order type. Any other type clears the
        ' column on its whole table.
        Select Case pTabulka
            Case GetType(tDokladVE)
                pTabulka = GetType(tDokladFS)
                strPodmienka = $"{MCC}Tpoh{MCC} = {Convert.ToInt32(eDP.tpoObjednavkaOdb)}"
            Case GetType(tDokladPE)
                pTabulka = GetType(tDokladFS)
                strPodmienka = $"{MCC}Tpoh{MCC} = {Convert.ToInt32(eDP.tpoObjednavkaPrij)}"
            Case Else
                strPodmienka = String.Empty
        End Select
        Return VymazatStlpec(pADE, pTabulka, "ServisnaSprava", pTextPreMessage, strPodmienka)
    End Function

    Public Shared Sub KontrolaDokladPEVE2Saldo(pADE As AplikaciaDataEcosun, pTyp As Type)
        Dim uow As New UnitOfWorkEcoSun(pADE)
        Dim D As tDokladBaseSun
        Dim dSumPredpisov As Decimal
        Dim dPocetSalodProDoc As Integer
        Dim lZoznamOidDokl As New List(Of Guid)
        'SELECT [tDokladPE].[Oid] FROM [tDokladPE]  WHERE ([tDokladPE].[FA] = True AND [tDokladPE].[GCRecord] IS NULL)
        'SELECT [tDokladVE].[Oid] FROM [tDokladVE]  WHERE ([tDokladVE].[FA] = True AND [tDokladVE].[GCRecord] IS NULL)
        Select Case pTyp
            Case GetType(tDokladVE)
                lZoznamOidDokl = (From dok In uow.Query(Of tDokladVE)() Where dok.FA Select dok.Oid).ToList
            Case GetType(tDokladPE)
                lZoznamOidDokl = (From dok In uow.Query(Of tDokladPE)() Where dok.FA Select dok.Oid).ToList
            Case Else
                ' Any other type yields an empty list, and the commit then saves nothing.
                lZoznamOidDokl = New List(Of Guid)
        End Select
        For Each Oid As Guid In lZoznamOidDokl
            Select Case pTyp
                Case GetType(tDokladVE)
                    D = uow.FindObjectByOid(Of tDokladVE)(Oid, False)
                Case GetType(tDokladPE)
                    D = uow.FindObjectByOid(Of tDokladPE)(Oid, False)
                Case Else
                    D = Nothing
            End Select
            If D Is Nothing Then Continue For
            ' Documents that pass every check keep whatever ServisnaSprava they already had.
            If D.IsDeleted Then Continue For
            If D.Saldo Is Nothing Then
                D.ServisnaSprava = "Saldo: Neexistuje"
                Continue For
            Else
                ' A deleted ledger is flagged only for a nonzero total. Zero-total documents
                ' go on to the sum check.
                If D.Saldo.IsDeleted AndAlso D.Celkom <> 0 Then
                    D.ServisnaSprava = "Saldo: Vymazané"
                    Continue For
                End If
                dSumPredpisov = (From p As tSaldoPol In D.Saldo.Predpisy Select p Select p.Predpis).Sum
                ' For example, Celkom 100 with prescriptions 60 and 40 passes.
                If D.Celkom <> dSumPredpisov Then
                    D.ServisnaSprava = "Saldo: Sum(Predpis) <> Celkom"
                End If

                ' Ledgers are matched by source Oid and the document's full type name. A later
                ' check overwrites an earlier message, so a duplicate hides a sum mismatch.
                dPocetSalodProDoc = (From sal As tSaldo In uow.Query(Of tSaldo)() Where sal.OidZdroj = D.Oid And sal.Tabulka = D.GetType.ToString).Count
                If dPocetSalodProDoc > 1 Then
                    D.ServisnaSprava = "Saldo: Duplicity"
                End If

            End If
        Next
        ' All flagged messages are saved in one commit at the end.
        uow.CommitChanges()
    End Sub

    ''' <summary>Využíva sa na klasifikáciu</summary>
    Public Shared Function VratClearUniqueHodnotu(pADE As AplikaciaDataEcosun) As String
        ' On SQL Server a unique index admits only one NULL, so a new GUID keeps each cleared
        ' value distinct. Other engines get Nothing.
        Select Case pADE.SQLEngine
            Case eSQLEngineType.SQLServer
                Return Guid.NewGuid.ToString
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <param name="pHladatOdPLU">0 => funkcia vráti najvyššie PLU zväčšené o 1. Inak hľadá diery od PLU</param>
    Public Shared Function VratVolnePLU(pKarta As tKarta, pHladatOdPLU As Integer) As Integer
        ' Zero means the next number after the highest. Any other value starts a search for a
        ' gap from that number.
        If pHladatOdPLU = 0 Then
            Return VratVolnePLU_Max(pKarta)
        Else
            Return VratVolnePLU_Diera(pKarta, pHladatOdPLU)
        End If
    End Function
    Public Shared Function VratVolnePLU_Max(pKarta As tKarta) As Integer
        Dim Kriterium As CriteriaOperator
        ' Unless numbers must be unique across all warehouses, the maximum is taken only
        ' within the card's own warehouse.
        If Not pKarta.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DuplicitaPLUVsetkySklady Then
            Kriterium = CriteriaOperator.Parse($"{NameOf(tKarta.Sklad)} = ?", pKarta.Sklad.Oid)
        Else
            Kriterium = Nothing
        End If
        ' With no matching cards Max yields no value, which converts to 0, so the first number
        ' is 1. A highest number of 120 gives 121.
        Return Convert.ToInt32(pKarta.Uow.Evaluate(Of tKarta)(CriteriaOperator.Parse($"Max({NameOf(tKarta.CisloPLU)})"), Kriterium)) + 1
    End Function

End Class
