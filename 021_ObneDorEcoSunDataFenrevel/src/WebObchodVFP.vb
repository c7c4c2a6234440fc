' Resolves the partner records for an imported web order and files processed order files into
' folders for successful and failed imports. SpustitImportObjednavkaVratOrganizaciu finds or
' creates the organization. Its result feeds SpustitImportObjednavkaVratPrevadzku, which finds or
' creates the branch. Both pass work to helpers that attach addresses, communication numbers and
' persons, and each helper first searches the owner's existing collection before building a new
' object in the shared Uow. The nested tExportKartyAgroSklad class describes the XML shape of a
' stock-card catalog for XmlSerializer.
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class WebObchodVFP
    Inherits WebObchodBase



    ''' <summary>
    ''' Destination folder for order files that imported successfully; read-only, so it can be
    ''' assigned only at declaration or in a constructor.
    ''' </summary>
    Private ReadOnly CestaObjednavkyOK As String
    ''' <summary>
    ''' Destination folder for order files whose import failed, used by
    ''' SpustitImportObjednavkaPrelozSubor when pBolOK is False.
    ''' </summary>
    Private ReadOnly CestaObjednavkyZLE As String

    ''' <summary>
    ''' Passes the order to ADE.odkazAplikaciaWin and always returns True, so callers cannot learn
    ''' of a failure from the result; only an exception would surface it.
    ''' </summary>
    Public Function ObjednavkaUlozPDF(pObjednavka As XPObjectObneDor) As Boolean

        ADE.odkazAplikaciaWin.ObjednavkaUlozPDF(pObjednavka)

        Return True

    End Function

    ' Ziskanie organizacie ktore sa priradi k objednavke
    Private Function SpustitImportObjednavkaVratOrganizaciu(ByVal pOrder As OrderVFP.clsOBJEDNAVKA) As tOrganizacia

        Dim Vrat As tOrganizacia = Nothing
        Dim org_ICDPH As String
        Dim org_ICO As String
        Dim org_Nazov As String
        Dim org_Kon1 As String
        Dim org_Kon2 As String
        Dim org_Mail1 As String
        Dim org_Mail2 As String
        Dim org_Mobil1 As String
        Dim org_Mobil2 As String

        ' The With on a possibly Nothing ODBERATEL works because the Else branch reads only
        ' HLAVICKA and never touches the With members.
        With pOrder.ODBERATEL

            If Not IsNothing(pOrder.ODBERATEL) Then

                org_ICDPH = .ICDPH
                org_ICO = .P_ICO
                org_Nazov = .FIRMA
                org_Mail1 = .MAIL1

                org_Kon1 = .TELEF1
                org_Kon2 = .TELEF2
                org_Mail2 = .MAIL2
                org_Mobil1 = .MOBIL1
                org_Mobil2 = .MOBIL2

            Else

                ' Without a customer block the identity comes from the order header; there is no
                ' VAT id, so the ICDPH lookup below is skipped.
                org_ICDPH = ""
                org_ICO = pOrder.HLAVICKA.P_ICO
                org_Nazov = pOrder.HLAVICKA.FIRMA
                org_Mail1 = pOrder.HLAVICKA.P_MAIL
                org_Kon1 = ""
                org_Kon2 = ""
                org_Mail2 = ""
                org_Mobil1 = pOrder.HLAVICKA.P_MOBIL
                org_Mobil2 = ""

            End If

        End With

        ' Lookups run in order of VAT id, then ICO, then name, each only when nothing was found
        ' yet and the value is non-empty; e.g. empty ICDPH and ICO "123" matching a record means
        ' the name lookup is never run.
        If org_ICDPH.IsNotEmpty Then

            Vrat = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(Vrat.ICDPH)} = ?", org_ICDPH))

        End If

        If Vrat Is Nothing Then
            If org_ICO.IsNotEmpty Then

                Vrat = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(Vrat.ICO)} = ?", org_ICO))

            End If
        End If

        If Vrat Is Nothing Then
            If org_Nazov.IsNotEmpty Then

                Vrat = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(Vrat.Nazov)} = ?", org_Nazov))

                ' With this setting on, a name match is dropped unless one of its mails equals the
                ' order's first mail, so a same-named company with another mail gets a new
                ' organization; if nothing matched, ZhodujeSaMail returns False and Vrat stays
                ' Nothing.
                If WebZaznam.NezhodnyMailZalozNovuOrg Then
                    If ZhodujeSaMail(Vrat, org_Mail1) = False Then
                        Vrat = Nothing
                    End If
                End If

            End If
        End If


        ' A new organization is built from the customer block when present, otherwise from the
        ' header; either path returns an object, so Vrat is set for the contact steps below.
        If Vrat Is Nothing Then
            If Not IsNothing(pOrder.ODBERATEL) Then
                Vrat = SpustitImportObjednavkaVratOrganizaciuNovu(pOrder.ODBERATEL)
            Else
                Vrat = SpustitImportObjednavkaVratOrganizaciuNovu(pOrder)
            End If
        End If

        ' Contacts are attached to both found and new organizations; the helper reuses an entry
        ' with the same type and value instead of adding a duplicate.
        If org_Kon1.IsNotEmpty Then
            SpustitImportObjednavkaVratKontakt(Vrat, org_Kon1, eTypCisla.Telefón)
        End If

        If org_Kon2.IsNotEmpty Then
            SpustitImportObjednavkaVratKontakt(Vrat, org_Kon2, eTypCisla.Telefón)
        End If

        If org_Mail1.IsNotEmpty Then
            SpustitImportObjednavkaVratKontakt(Vrat, org_Mail1, eTypCisla.Mail)
        End If

        If org_Mail2.IsNotEmpty Then
            SpustitImportObjednavkaVratKontakt(Vrat, org_Mail2, eTypCisla.Mail)
        End If

        If org_Mobil1.IsNotEmpty Then
            SpustitImportObjednavkaVratKontakt(Vrat, org_Mobil1, eTypCisla.Mobil)
        End If

        If org_Mobil2.IsNotEmpty Then
            SpustitImportObjednavkaVratKontakt(Vrat, org_Mobil2, eTypCisla.Mobil)
        End If

        Return Vrat

    End Function

    ' Ziskanie prevadzky ktora sa priradi k objednavke
    Private Function SpustitImportObjednavkaVratPrevadzku(ByVal pOrder As OrderVFP.clsOBJEDNAVKA, ByVal pOrganizacia As tOrganizacia) As tPrevadzka

        With pOrder.PREVADZKA

            ' Without an organization no branch can be scoped, so none is returned.
            If pOrganizacia Is Nothing Then Return Nothing

            Dim Vrat As tPrevadzka = Nothing

            Dim pre_ICO As String

            If Not IsNothing(pOrder.PREVADZKA) Then

                pre_ICO = .PR_ICO

                ' A branch block with empty id, name, street and city means no branch is wanted.
                If pre_ICO.IsEmpty And .PRE_NAZOV.IsEmpty And .PRE_ULICA.IsEmpty And .PRE_MESTO.IsEmpty Then Return Nothing

            Else

                ' The header carries only a branch id, so with an empty id there is nothing to
                ' find or create.
                pre_ICO = pOrder.HLAVICKA.PR_ICO

                If pre_ICO.IsEmpty Then Return Nothing

            End If

            If pre_ICO.IsNotEmpty Then

                ' The ICO value is matched against IdPrevadzky and limited to this organization's
                ' Oid, so the same branch id under another organization is not picked up.
                Vrat = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{NameOf(Vrat.IdPrevadzky)} = ? and Organizacia.Oid = ?", pre_ICO, pOrganizacia.Oid))

            End If

            If Not IsNothing(pOrder.PREVADZKA) Then

                ' The name fallback and the creation from block data exist only when a full branch
                ' block was sent.
                If Vrat Is Nothing Then
                    If .PRE_NAZOV.IsNotEmpty Then
                        Vrat = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse(NameOf(Vrat.Nazov) & " = ? and Organizacia.Oid = ?", .PRE_NAZOV, pOrganizacia.Oid))
                    End If
                End If

                If Vrat Is Nothing Then
                    Vrat = SpustitImportObjednavkaVratPrevadzkuNovu(pOrder.PREVADZKA, pOrganizacia)
                End If

                ' Runs for found and new branches alike; when street, city and PSC are all empty
                ' the helper only returns the current billing address.
                SpustitImportObjednavkaVratFaktAdresu(Vrat, .PRE_ULICA, .PRE_MESTO, .PRE_PSC, .PRE_STAT)

                If .PRE_TELEF1.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(Vrat, .PRE_TELEF1, eTypCisla.Telefón)
                If .PRE_TELEF2.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(Vrat, .PRE_TELEF2, eTypCisla.Telefón)

                If .P_MAIL1.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(Vrat, .P_MAIL1, eTypCisla.Mail)
                If .P_MAIL2.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(Vrat, .P_MAIL2, eTypCisla.Mail)

                If .P_MOBIL1.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(Vrat, .P_MOBIL1, eTypCisla.Mobil)
                If .P_MOBIL2.IsNotEmpty Then SpustitImportObjednavkaVratKontakt(Vrat, .P_MOBIL2, eTypCisla.Mobil)

                ' The tPrevadzka overload skips empty names, so missing contact persons add
                ' nothing.
                SpustitImportObjednavkaVratOsobu(Vrat, .PRE_KONT1)
                SpustitImportObjednavkaVratOsobu(Vrat, .PRE_KONT2)

            Else

                If Vrat Is Nothing Then
                    ' Header-only fallback: the branch gets the id as both its id and name.
                    Vrat = SpustitImportObjednavkaVratPrevadzkuNovu(pre_ICO, pOrganizacia)
                End If

            End If

            Return Vrat

        End With

    End Function

    Private Function ZhodujeSaMail(vrat As tOrganizacia, mail1 As String) As Boolean

        If vrat Is Nothing Then Return False
        If mail1.IsEmpty Then Return False

        For Each rMail As tKomunikacneCislo In vrat.Maily

            If rMail.Cislo?.Trim().ToLower = mail1.Trim().ToLower Then

                Return True

            End If

        Next

        Return False

    End Function

    Private Function SpustitImportObjednavkaVratOrganizaciuNovu(ByVal pOrder As OrderVFP.clsOBJEDNAVKA) As tOrganizacia

        Dim vrat As New tOrganizacia(Uow)

        ' An empty account number gets the next id from GetMaxStringByPrefix with an empty prefix;
        ' otherwise the account number is used as the id. This header variant always sets customer
        ' type and legal person.
        If pOrder.HLAVICKA.PR_UCET.IsEmpty Then
            vrat.IdOrganizacie = DataSpolFun.GetMaxStringByPrefix(GetType(tOrganizacia), NameOf(vrat.IdOrganizacie), NameOf(vrat.IdOrganizacieSort), String.Empty, ADE)
        Else
            vrat.IdOrganizacie = pOrder.HLAVICKA.PR_UCET
        End If

        vrat.Nazov = pOrder.HLAVICKA.FIRMA
        vrat.ICO = pOrder.HLAVICKA.P_ICO
        vrat.TypPartnera = EnumTypPartnera.Odberatel
        vrat.PravnySubjekt = EnumPravnySubjekt.Právnický

        vrat = SpustitImportObjednavkaVratOrganizaciuNovuDoplnSpolocne(vrat)

        Return vrat

    End Function

    Private Function SpustitImportObjednavkaVratOrganizaciuNovu(ByVal pOdberatel As OrderVFP.clsODBERATEL) As tOrganizacia

        Dim vrat As New tOrganizacia(Uow)

        If pOdberatel.PR_UCET.IsEmpty Then
            vrat.IdOrganizacie = DataSpolFun.GetMaxStringByPrefix(GetType(tOrganizacia), NameOf(vrat.IdOrganizacie), NameOf(vrat.IdOrganizacieSort), String.Empty, ADE)
        Else
            vrat.IdOrganizacie = pOdberatel.PR_UCET
        End If

        vrat.Nazov = pOdberatel.FIRMA
        vrat.ICO = pOdberatel.P_ICO

        vrat.ICDPH = pOdberatel.ICDPH
        vrat.DIC = pOdberatel.DIC

        ' The organizational unit is looked up through DataSpolFun.GetObject with the key "OrgJed"
        ' and the ORG_JED value.
        vrat.OrganizacnaJednotka = DataSpolFun.GetObject(Of tOrganizacnaJednotka)("OrgJed", pOdberatel.ORG_JED, Uow, True)

        ' Only "1" to "8" are mapped; e.g. "3" becomes CInt 3 cast to eAkaCenaOP, while any other
        ' value leaves AkaCena at its default.
        If pOdberatel.CEN_HLAD.IsInList("1", "2", "3", "4", "5", "6", "7", "8") Then

            vrat.AkaCena = CType(CInt(pOdberatel.CEN_HLAD), eAkaCenaOP)

        End If

        ' The discount is set only when the text is numeric, so a non-numeric value leaves it
        ' untouched instead of throwing in Convert.ToDecimal.
        If IsNumeric(pOdberatel.I_ZLAVA) Then

            vrat.OdberatelskaZlava = Convert.ToDecimal(pOdberatel.I_ZLAVA)

        End If

        ' "D" marks a supplier; "O" and any other code, including empty, give a customer.
        Select Case pOdberatel.TYP_PART

            Case "D"
                vrat.TypPartnera = EnumTypPartnera.Dodavatel

            Case "O"
                vrat.TypPartnera = EnumTypPartnera.Odberatel


            Case Else
                vrat.TypPartnera = EnumTypPartnera.Odberatel

        End Select

        ' "F" natural person, "P" legal person, "O" foreign partner; any other code is
        ' unclassified.
        Select Case pOdberatel.PRSUB

            Case "F"
                vrat.PravnySubjekt = EnumPravnySubjekt.Fyzický

            Case "P"
                vrat.PravnySubjekt = EnumPravnySubjekt.Právnický

            Case "O"
                vrat.PravnySubjekt = EnumPravnySubjekt.Zahranicny_partner

            Case Else
                vrat.PravnySubjekt = EnumPravnySubjekt.Nezaradený

        End Select

        ' With the Kaktus flag on, natural persons are stored as foreign partners instead.
        If Uow.AplikaciaData.SpolocneAppData.Kaktus Then
            If vrat.PravnySubjekt = EnumPravnySubjekt.Fyzický Then vrat.PravnySubjekt = EnumPravnySubjekt.Zahranicny_partner
        End If

        vrat = SpustitImportObjednavkaVratOrganizaciuNovuDoplnSpolocne(vrat)

        Return vrat

    End Function

    ''' <summary>
    ''' Final step shared by both creation paths; with the Obdario flag on the organization is set
    ''' for electronic invoices and the web shop. The same instance is returned.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciuNovuDoplnSpolocne(org As tOrganizacia) As tOrganizacia

        If ADE.SpolocneAppDataEcoSun.Obdario Then
            org.PosielatFakturyElektronicky = True
            org.WebObchod = True
        End If

        Return org

    End Function

    ''' <summary>
    ''' Used only when the order has no branch block; the id also serves as the name.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(ByVal PR_ICO As String, ByVal pOrganizacia As tOrganizacia) As tPrevadzka

        Dim vrat As New tPrevadzka(Uow)

        ' Zalozenie noveho zaznamu
        vrat.Organizacia = pOrganizacia
        vrat.IdPrevadzky = PR_ICO
        vrat.Nazov = PR_ICO

        Return vrat

    End Function

    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(ByVal pPREVADZKA As OrderVFP.clsPREVADZKA, ByVal pOrganizacia As tOrganizacia) As tPrevadzka

        Dim vrat As New tPrevadzka(Uow)

        ' Zalozenie noveho zaznamu
        vrat.Organizacia = pOrganizacia

        ' Without a branch id the first 20 characters of the name become the id, e.g. a
        ' 27-character name keeps its first 20.
        If pPREVADZKA.PR_ICO.IsEmpty Then
            'Ak nebolo zadane cislo prevadzky tak sa vezme z nazvu
            vrat.IdPrevadzky = Left(pPREVADZKA.PRE_NAZOV, 20)
        Else
            vrat.IdPrevadzky = pPREVADZKA.PR_ICO
        End If


        vrat.Nazov = pPREVADZKA.PRE_NAZOV

        Return vrat

    End Function

    ''' <summary>
    ''' Reads the Adresy collection by member name, so it works for organizations and branches
    ''' through tOrganizaciaBase. An address is reused only when street, city and PSC all match, and
    ''' the state is not compared. A new address becomes the billing address only if none is set
    ''' yet.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratFaktAdresu(ByVal pOrganizacia As tOrganizaciaBase, ByVal pUlica As String, ByVal pMesto As String, ByVal pPSC As String, ByVal pStat As String) As tAdresa
        Dim PSC = pPSC
        Dim Ulica = pUlica
        Dim Mesto = pMesto

        If PSC.IsEmpty And Ulica.IsEmpty And Mesto.IsEmpty Then Return pOrganizacia.FakturacnaAdresa

        Dim vrat = CType(pOrganizacia.GetMemberValue(NameOf(tOrganizacia.Adresy)), XPCollectionSun).OfType(Of tAdresa).Where(Function(o) o.Ulica.IsEqualTo(Ulica) And o.Mesto.IsEqualTo(Mesto) And o.PSC.IsEqualTo(PSC)).FirstOrDefault()
        If vrat Is Nothing Then
            vrat = SpustitImportObjednavkaVratAdresuNovu(Ulica, Mesto, PSC, pStat)
            CType(pOrganizacia.GetMemberValue(NameOf(tOrganizacia.Adresy)), XPCollectionSun).Add(vrat)
            If pOrganizacia.FakturacnaAdresa Is Nothing Then pOrganizacia.FakturacnaAdresa = vrat
        End If

        Return vrat
    End Function

    Private Function SpustitImportObjednavkaVratAdresuNovu(ByVal pUlica As String, ByVal pMesto As String, ByVal pPSC As String, ByVal pStat As String) As tAdresa
        Dim Vrat As New tAdresa(Uow)
        Vrat.Ulica = pUlica
        Vrat.Mesto = pMesto
        Vrat.PSC = pPSC
        ' The state is matched by its Stat value; when no record matches, Stat stays Nothing.
        Vrat.Stat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Stat)} = ?", pStat))
        Return Vrat
    End Function

    ''' <summary>
    ''' Unlike the branch overload, this one does not return early on an empty surname, so it
    ''' matches or creates a person with that empty value.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobu(ByVal pOrganizacia As tOrganizacia, ByVal pPriezvisko As String) As tOsoba

        Dim Vrat As tOsoba
        Dim Priezvisko As String

        Priezvisko = pPriezvisko

        ' Zalozenie noveho zaznamu
        Vrat = pOrganizacia.Osoby.OfType(Of tOsoba).Where(Function(o) o.Priezvisko.IsEqualTo(Priezvisko)).FirstOrDefault()
        If Vrat Is Nothing Then
            Vrat = SpustitImportObjednavkaVratOsobuNovu(Priezvisko)
            pOrganizacia.Osoby.Add(Vrat)
        End If

        Return Vrat

    End Function

    Private Function SpustitImportObjednavkaVratOsobu(ByVal pPrevadzka As tPrevadzka, ByVal pPriezvisko As String) As tOsoba

        Dim Vrat As tOsoba
        Dim Priezvisko As String

        Priezvisko = pPriezvisko
        ' An empty surname means no person is added.
        If Priezvisko.IsEmpty Then Return Nothing

        ' Zalozenie noveho zaznamu
        Vrat = pPrevadzka.Osoby.OfType(Of tOsoba).Where(Function(o) o.Priezvisko.IsEqualTo(Priezvisko)).FirstOrDefault()
        If Vrat Is Nothing Then
            Vrat = SpustitImportObjednavkaVratOsobuNovu(Priezvisko)
            pPrevadzka.Osoby.Add(Vrat)
        End If

        Return Vrat

    End Function

    Private Function SpustitImportObjednavkaVratOsobuNovu(ByVal pPriezvisko As String) As tOsoba

        ' Zalozenie noveho zaznamu
        Dim Vrat As New tOsoba(Uow)
        Vrat.Priezvisko = pPriezvisko

        Return Vrat

    End Function

    Private Function SpustitImportObjednavkaVratKontakt(ByVal pOrganizacia As tOrganizaciaBase, ByVal pKontakt As String, ByVal pTyp As eTypCisla) As tKomunikacneCislo

        Dim vrat As tKomunikacneCislo = Nothing

        For Each rcislo As tKomunikacneCislo In CType(pOrganizacia.GetMemberValue(NameOf(tOrganizacia.KomunikacnyZoznam)), XPCollectionSun)
            If rcislo.TypCisla IsNot Nothing AndAlso rcislo.TypCisla.TypID = pTyp Then
                If rcislo.Cislo = pKontakt Then
                    vrat = rcislo
                    Exit For
                End If
            End If
        Next

        If vrat Is Nothing Then
            vrat = SpustitImportObjednavkaVratKontaktNovy(pKontakt, pTyp)
            CType(pOrganizacia.GetMemberValue(NameOf(tOrganizacia.KomunikacnyZoznam)), XPCollectionSun).Add(vrat)
        End If

        Return vrat

    End Function

    Private Function SpustitImportObjednavkaVratKontaktNovy(ByVal pKontakt As String, ByVal pTyp As eTypCisla) As tKomunikacneCislo

        ' Zalozenie noveho zaznamu
        Dim vrat As New tKomunikacneCislo(Uow)
        vrat.Cislo = pKontakt
        ' The type record is found by TypID; with Obdario on, new mail entries are also marked for
        ' sending invoices.
        vrat.TypCisla = Uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse($"{NameOf(tTypCisla.TypID)} = ?", pTyp))
        If ADE.SpolocneAppDataEcoSun.Obdario = True AndAlso pTyp = eTypCisla.Mail Then vrat.MailFaktury = True

        Return vrat

    End Function


    ''' <summary>
    ''' Moves the order file to the OK or error folder depending on pBolOK. A file of the same name
    ''' is deleted first because FileInfo.MoveTo fails when the target exists. Errors from both
    ''' steps are swallowed, so the file may stay where it was.
    ''' </summary>
    Private Sub SpustitImportObjednavkaPrelozSubor(ByVal pSubor As IO.FileInfo, ByVal pBolOK As Boolean)

        Dim ExistujuciSubor As IO.FileInfo

        If pBolOK Then

            ExistujuciSubor = New IO.FileInfo(IO.Path.Combine(CestaObjednavkyOK, pSubor.Name))

        Else

            ExistujuciSubor = New IO.FileInfo(IO.Path.Combine(CestaObjednavkyZLE, pSubor.Name))

        End If

        If ExistujuciSubor.Exists = True Then

            Try

                ExistujuciSubor.Delete()

            Catch ex As Exception

            End Try

        End If

        Try

            pSubor.MoveTo(ExistujuciSubor.FullName)

        Catch ex As Exception

        End Try

    End Sub

#Region "Export karty AGRO sklad"


    <XmlRoot("KATALOG")>
    Partial Public Class tExportKartyAgroSklad

        ''' <summary>
        ''' Written as an attribute on the KATALOG root and filled with this default unless changed.
        ''' </summary>
        <XmlAttribute("SCHEMA")>
        Public Property SCHEMA As String = "skatalog.xm_"

        Public Property SKLAD As String
        ''' <summary>
        ''' Brackets are needed because DATE is a Visual Basic keyword; the element is still
        ''' serialized as DATE.
        ''' </summary>
        Public Property [DATE] As String
        Public Property TIME As String
        ''' <summary>
        ''' Serialized as a POLOZKY wrapper element holding one POLOZKA element per item.
        ''' </summary>
        <XmlArray("POLOZKY")>
        <XmlArrayItem("POLOZKA")>
        Public Property POLOZKY As List(Of POLOZKA)

        Partial Public Class POLOZKA

            ''' <summary>
            ''' Every item value is a string, so numbers and quantities must be formatted before
            ''' they are assigned.
            ''' </summary>
            Public Property CMAT As String
            Public Property NAZOV As String
            Public Property MJ As String
            Public Property HMOT_MJ As String
            Public Property KUSY As String
            Public Property KUSY_DISP As String
            Public Property CENA_NAKUPNA As String
            Public Property POCMJ_MAT As String
            Public Property POCET_MJ As String
            ''' <summary>
            ''' The price details are serialized as a nested CENA element of type CENAINFO.
            ''' </summary>
            <XmlElement("CENA")>
            Public Property CENA As CENAINFO

        End Class

    End Class



#End Region

End Class
