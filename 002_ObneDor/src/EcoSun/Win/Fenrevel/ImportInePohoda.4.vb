' Turns one Pohoda invoice header XML node into a sales document (tDokladVE) and resolves the
' partner organisation it belongs to, creating that organisation when no match exists.
' VytvorDokladVe reads the dates, VAT classification and partner identity, and looks organisations
' up through the shared luow session. When no organisation is found it calls VytvorOrganizaciu to
' fill a new one. It then picks the document type from the form's lookup editors, using the VAT ID
' country prefix and MOSS data, and sets the own bank account and optionally an HS record. Option
' Compare Text makes every = and <> string comparison and Select Case here case-insensitive, so
' "cz" matches "CZ"; String.Contains is not affected.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Xml
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Vytvor Doklad VE
    ''' </summary>
    Private Sub VytvorDokladVe(ByVal hlavicka As XmlNode, ByVal lDokladVe As tDokladVE, ByVal NS As XmlNamespaceManager, ByVal cisloFa As Long, ByVal t_z As String)
        ' Xic_pred ends up holding the last identifier read (VAT classification, ICO or extId) and
        ' is only reported through zoznamICO when no organisation is resolved; Kcl_vs keeps "A1"
        ' unless a KVDPH classification is present.
        Dim passiveShipment As XmlNode
        Dim Element As XmlNode
        Dim Xic_pred As String = ""
        Dim Kcl_vs As String = "A1"
        lDokladVe.CisloFa = cisloFa
        ' inv:date is read without a null check, so it must exist; CDate throws when the text is
        ' not a valid date.
        lDokladVe.Datum = CDate(hlavicka("inv:date").InnerText)
        ' In both branches DatumV takes inv:date, while Datum and DatumDanPln take inv:dateTax
        ' when present, otherwise inv:date.
        If hlavicka("inv:dateAccounting") IsNot Nothing Then
            lDokladVe.DatumV = CDate(hlavicka("inv:date").InnerText)
            If hlavicka("inv:dateTax") IsNot Nothing Then
                lDokladVe.Datum = CDate(hlavicka("inv:dateTax").InnerText)
                lDokladVe.DatumDanPln = CDate(hlavicka("inv:dateTax").InnerText)
            Else
                lDokladVe.Datum = CDate(hlavicka("inv:date").InnerText)
                lDokladVe.DatumDanPln = CDate(hlavicka("inv:date").InnerText)
            End If
        Else
            lDokladVe.DatumV = CDate(hlavicka("inv:date").InnerText)
            If hlavicka("inv:dateTax") IsNot Nothing Then
                lDokladVe.Datum = CDate(hlavicka("inv:dateTax").InnerText)
                lDokladVe.DatumDanPln = CDate(hlavicka("inv:dateTax").InnerText)
            Else
                lDokladVe.Datum = CDate(hlavicka("inv:date").InnerText)
                lDokladVe.DatumDanPln = CDate(hlavicka("inv:date").InnerText)
            End If
        End If

        ' A missing due date falls back to the issue date.
        If hlavicka("inv:dateDue") IsNot Nothing Then
            lDokladVe.DatumSplatnosti = CDate(hlavicka("inv:dateDue").InnerText)
        Else
            lDokladVe.DatumSplatnosti = CDate(hlavicka("inv:date").InnerText)
        End If

        ' When both elements exist, classificationVATType overwrites the ids value in Xic_pred.
        passiveShipment = hlavicka("inv:classificationVAT")
        If passiveShipment IsNot Nothing Then
            Element = passiveShipment.SelectSingleNode("typ:ids", NS)
            If Element IsNot Nothing Then
                Xic_pred = Element.InnerText
            End If
            Element = passiveShipment.SelectSingleNode("typ:classificationVATType", NS)
            If Element IsNot Nothing Then
                Xic_pred = Element.InnerText
            End If
        End If

        ' Kcl_vs matters only later for SK partners, where "A2SP" selects the type from
        ' BLookUpEditTypDokladuPDP.
        passiveShipment = hlavicka("inv:classificationKVDPH")
        If passiveShipment IsNot Nothing Then
            Element = passiveShipment.SelectSingleNode("typ:ids", NS)
            Kcl_vs = Element.InnerText
        End If

        Dim chOrganizacia As tOrganizacia
        Dim chOrganizaciaFind As tOrganizacia = Nothing

        ' Partner matching tries ICO first, then the company text against Nazov, then the name
        ' against Nazov; the first non-empty source decides which query runs.
        passiveShipment = hlavicka("inv:partnerIdentity")
        Element = passiveShipment.SelectSingleNode("typ:address", NS)
        If Element IsNot Nothing Then
            If Element("typ:ico") IsNot Nothing Then
                Xic_pred = Element("typ:ico").InnerText
            End If
            Dim shipAddress As XmlNode = passiveShipment.SelectSingleNode("typ:shipToAddress", NS)
            Dim extId As XmlNode = passiveShipment.SelectSingleNode("typ:extId", NS)
            Dim skrat_nazov As String = ""
            If Element("typ:company") IsNot Nothing Then
                skrat_nazov = Element("typ:company").InnerText
            End If
            Dim nazov As String = ""
            If Element("typ:name") IsNot Nothing Then
                nazov = Element("typ:name").InnerText
            End If
            Dim czICO As String = ""
            If Element("typ:ico") IsNot Nothing Then
                czICO = Element("typ:ico").InnerText
            End If
            Dim DIC As String = ""
            If Element("typ:dic") IsNot Nothing Then
                DIC = Element("typ:dic").InnerText
            End If
            If czICO.IsNotEmpty Then
                chOrganizaciaFind = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "ICO"), czICO))
            ElseIf skrat_nazov.IsNotEmpty Then
                chOrganizaciaFind = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "Nazov"), skrat_nazov))
            Else
                chOrganizaciaFind = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "Nazov"), nazov))
            End If
            ' No match creates a new organisation in luow, filled from the address node, the
            ' optional shipToAddress node and the optional extId node.
            If chOrganizaciaFind Is Nothing Then
                chOrganizaciaFind = New tOrganizacia(luow)
                VytvorOrganizaciu(chOrganizaciaFind, Element, shipAddress, extId)
            Else
                ' An existing organisation that already has ICDPH is marked as the legal-entity
                ' type, and its Poznamka is replaced with an import stamp converted to RTF.
                If chOrganizaciaFind.ICDPH IsNot Nothing Then
                    chOrganizaciaFind.PravnySubjekt = EnumPravnySubjekt.pravnicka_osobaVejneho_prava
                End If
                chOrganizaciaFind.Poznamka = Retazce.Text2Rtf("Pohoda import" & Now.ToString)
                ' If the XML DIC differs from the stored ICDPH, an organisation whose ICDPH equals
                ' that DIC wins over the ICO or name match; if none exists, the first match is
                ' kept.
                If chOrganizaciaFind.ICDPH IsNot Nothing And DIC.IsNotEmpty And DIC <> "" Then
                    If chOrganizaciaFind.ICDPH = DIC Then
                    Else
                        chOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "ICDPH"), DIC))
                        If chOrganizacia IsNot Nothing Then chOrganizaciaFind = chOrganizacia
                    End If
                End If
            End If

        End If
        ' Reached only when the partner has no address block; the extId ids then serve as the
        ' identifier.
        If chOrganizaciaFind Is Nothing Then

            Element = passiveShipment.SelectSingleNode("typ:extId", NS)
            If Element IsNot Nothing Then
                Xic_pred = Element("typ:ids").InnerText
                ' Lookup order is IdOrganizacie, then SkratenyNazov, which is skipped for ids
                ' longer than 50 characters.
                chOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "IdOrganizacie"), Xic_pred))
                If chOrganizacia Is Nothing Then
                    If Xic_pred.Length > 50 Then
                    Else
                        chOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "SkratenyNazov"), Xic_pred))
                    End If
                End If
                ' The minimal organisation uses the ids text for IdOrganizacie and Nazov, and its
                ' first 50 characters for SkratenyNazov; a 60-character ids gives a 50-character
                ' short name.
                If chOrganizacia Is Nothing Then
                    chOrganizacia = New tOrganizacia(luow)
                    chOrganizacia.IdOrganizacie = Xic_pred
                    chOrganizacia.Nazov = Xic_pred
                    chOrganizacia.SkratenyNazov = If(Xic_pred.Length > 50, Xic_pred.Substring(0, 50), Xic_pred)
                End If
            End If
        Else
            chOrganizacia = chOrganizaciaFind
        End If

        ' Unresolved partners are appended comma-terminated to zoznamICO, and the document is left
        ' without organisation, type or bank account.
        If chOrganizacia Is Nothing Then
            zoznamICO = zoznamICO & Xic_pred & ","
        Else

            lDokladVe.Organizacia = chOrganizacia
            lDokladVe.OrganizaciaNazov = chOrganizacia.Nazov
            lDokladVe.FakturacnaAdresa = chOrganizacia.FakturacnaAdresa
            ' The delivery address is taken from the billing address, not from PostovaAdresa.
            lDokladVe.AdresaDorucenia = chOrganizacia.FakturacnaAdresa
            lDokladVe.ICDPH = chOrganizacia.ICDPH
            Dim lTypDokladu As tDokladTyp

            ' Both lookup editors must hold a tDokladTyp; a Nothing EditValue casts to Nothing and
            ' reading Oid then throws.
            Dim oid_fa As Guid = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            Dim oid As Guid = CType(Me.BLookUpEditTypDokladuPDP.EditValue, tDokladTyp).Oid
            Dim lTypDokladu_pdp As tDokladTyp
            ' The type is re-fetched by Oid in luow so it belongs to the same session as the
            ' document, with code "218-00" as the fallback when the Oid is not found.
            lTypDokladu_pdp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), oid))
            If lTypDokladu_pdp Is Nothing Then
                lTypDokladu_pdp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "218-00"))
            End If
            ' The default invoice type follows the same pattern with fallback code "200-00"; it
            ' stays in effect for SK partners, short VAT IDs and a missing ICDPH.
            lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), oid_fa))
            If lTypDokladu Is Nothing Then
                lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
            End If
            ' The type is chosen by the first two characters of the partner VAT ID, which must be
            ' longer than 2 characters; for example "CZ1234567890" yields "CZ" and takes the EU
            ' branch.
            If lDokladVe.ICDPH IsNot Nothing AndAlso lDokladVe.ICDPH.Length > 2 Then
                If lDokladVe.ICDPH <> "" And lDokladVe.ICDPH.Substring(0, 2) <> "SK" Then

                    Select Case lDokladVe.ICDPH.Substring(0, 2)
                        ' Listed EU prefixes use BLookUpEditTypDokladu1 with fallback "215-00".
                        Case "AT", "CZ", "DE", "HU", "PL", "RO", "IT", "BG", "LU", "BE", "CY", "DK", "EE", "ES", "FI", "FR", "GR", "IE", "LT", "LV", "NL", "PT", "SE", "SI"
                            oid_fa = CType(Me.BLookUpEditTypDokladu1.EditValue, tDokladTyp).Oid
                            lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), oid_fa))
                            If lTypDokladu Is Nothing Then
                                lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "215-00"))
                            End If
                        ' GB and every other non-EU prefix use BLookUpEditTypDokladu11 with
                        ' fallback "217-00".
                        Case "GB" 'Brexit
                            oid_fa = CType(Me.BLookUpEditTypDokladu11.EditValue, tDokladTyp).Oid
                            lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), oid_fa))
                            If lTypDokladu Is Nothing Then
                                lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "217-00"))
                            End If
                        Case Else
                            oid_fa = CType(Me.BLookUpEditTypDokladu11.EditValue, tDokladTyp).Oid
                            lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), oid_fa))
                            If lTypDokladu Is Nothing Then
                                lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "217-00"))
                            End If
                    End Select
                ElseIf lDokladVe.ICDPH.Substring(0, 2) = "SK" Then

                    ' SK partners switch to the PDP type only when the KVDPH classification is
                    ' "A2SP".
                    If Kcl_vs = "A2SP" Then
                        lTypDokladu = lTypDokladu_pdp
                    End If
                End If
            End If

            lDokladVe.Typ = lTypDokladu
            ' For MOSS invoices the type is searched by its Stat.Skratka2, defaulting to "CZ" when
            ' no ids are given; Typ is overridden only when such a type exists.
            If hlavicka("inv:MOSS") IsNot Nothing Then
                Dim statMoss As String = "CZ"
                If hlavicka("inv:MOSS")("typ:ids") IsNot Nothing Then
                    statMoss = hlavicka("inv:MOSS")("typ:ids").InnerText
                End If
                lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "Stat", "Skratka2"), statMoss))
                If lTypDokladu IsNot Nothing Then lDokladVe.Typ = lTypDokladu
                If statMoss = "CZ" Then
                    t_z = "CZ1"
                ElseIf statMoss = "HU" Then
                    t_z = "HU1"
                ElseIf statMoss = "RO" Then
                    t_z = "RO1"
                End If
            End If

            ' Without a main bank account on the own organisation, a warning is shown and
            ' VlastnyBU, Poznamka2 and HS stay unset, although Typ is already assigned.
            Dim huc As tBankovyUcet = luow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet
            If huc Is Nothing Then
                Info.Vystraha("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
            Else
                ' GetObjectByKey loads the account into luow, because XPO references must point to
                ' objects of the same session.
                lDokladVe.VlastnyBU = luow.GetObjectByKey(Of tBankovyUcet)(huc.Oid)
                If hlavicka("inv:text") IsNot Nothing Then
                    lDokladVe.Poznamka2 = hlavicka("inv:text").InnerText

                    ' Scans all tHS records and takes the first whose trimmed Nazov occurs in the
                    ' invoice text without a leading "/"; text "Jazda BA123AB" matches "BA123AB",
                    ' while "/BA123AB" alone does not. Contains here is case-sensitive.
                    If Me.BCheckHSpodlaSPZ.EditValue Then
                        Dim spz As String = ""
                        Dim lHS As New XPCollection(Of tHS)(luow)
                        For Each hspom As tHS In lHS
                            If hspom.Nazov.IsEmpty Then
                                Continue For
                            End If
                            spz = hspom.Nazov.Trim
                            If (spz <> "/") And (lDokladVe.Poznamka2.Contains(spz)) Then
                                If lDokladVe.Poznamka2.Contains("/" & spz) Then
                                Else
                                    lDokladVe.HS = hspom
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' Fills a new organisation from the partner address node, an optional ship-to node and an
    ''' optional extId node, and attaches a billing address to it.
    ''' </summary>
    Private Sub VytvorOrganizaciu(ChOrganizacia As tOrganizacia, partnerTyp As XmlNode, partnerShip As XmlNode, typUzol As XmlNode)

        Dim adrChOrganizacia As tAdresa
        Dim chStat As tStat = Nothing

        ' With a non-empty company, IdOrganizacie is its first 20 characters, and SkratenyNazov is
        ' cut to 49 characters once the text reaches 50; otherwise typ:name is used, cut to 20 for
        ' the id but kept whole for the short name.
        If partnerTyp("typ:company") IsNot Nothing Then
            If partnerTyp("typ:company").InnerText.IsNotEmpty Then
                If partnerTyp("typ:company").InnerText.Length > 20 Then
                    ChOrganizacia.IdOrganizacie = partnerTyp("typ:company").InnerText.Substring(0, 20)
                Else
                    ChOrganizacia.IdOrganizacie = partnerTyp("typ:company").InnerText
                End If

                'Ak je v partnerTyp("typ:company") firma, tak v ChOrganizacia.SkratenyNazov dam partnerTyp("typ:company"), inak partnerTyp("typ:name")
                If partnerTyp("typ:company").InnerText.Length < 50 Then
                    ChOrganizacia.SkratenyNazov = partnerTyp("typ:company").InnerText
                Else
                    ChOrganizacia.SkratenyNazov = partnerTyp("typ:company").InnerText.Substring(0, 49)
                End If
            Else

                If partnerTyp("typ:name").InnerText.Length > 20 Then
                    ChOrganizacia.IdOrganizacie = partnerTyp("typ:name").InnerText.Substring(0, 20)
                Else
                    ChOrganizacia.IdOrganizacie = partnerTyp("typ:name").InnerText
                End If
                ChOrganizacia.SkratenyNazov = partnerTyp("typ:name").InnerText
            End If
        Else
            If partnerTyp("typ:name").InnerText.Length > 20 Then
                ChOrganizacia.IdOrganizacie = partnerTyp("typ:name").InnerText.Substring(0, 20)
            Else
                ChOrganizacia.IdOrganizacie = partnerTyp("typ:name").InnerText
            End If
            ChOrganizacia.SkratenyNazov = partnerTyp("typ:name").InnerText
        End If

        ' An extId replaces the short name with its ids, and replaces the id as well only when
        ' exSystemName equals "Sped2007".
        If typUzol IsNot Nothing Then
            ChOrganizacia.SkratenyNazov = typUzol("typ:ids").InnerText
            If typUzol("typ:exSystemName") IsNot Nothing Then
                If typUzol("typ:exSystemName").InnerText = "Sped2007" Then
                    ChOrganizacia.IdOrganizacie = typUzol("typ:ids").InnerText
                End If
            End If
        End If
        ' Nazov prefers a non-empty typ:name and falls back to typ:company.
        If partnerTyp("typ:name") IsNot Nothing Then
            If partnerTyp("typ:name").InnerText.IsNotEmpty Then
                ChOrganizacia.Nazov = partnerTyp("typ:name").InnerText
            Else
                ChOrganizacia.Nazov = partnerTyp("typ:company").InnerText
            End If
        Else
            ChOrganizacia.Nazov = partnerTyp("typ:company").InnerText
        End If

        ' With the SPZ option on, Nazov is set to the short name, which may come from extId.
        If Me.BCheckHSpodlaSPZ.EditValue Then
            ChOrganizacia.Nazov = ChOrganizacia.SkratenyNazov
        End If

        ' ICDPH is kept to at most 18 characters.
        If partnerTyp("typ:icDph") IsNot Nothing Then
            If partnerTyp("typ:icDph").InnerText.Length > 18 Then
                ChOrganizacia.ICDPH = partnerTyp("typ:icDph").InnerText.Substring(0, 18)
            Else
                ChOrganizacia.ICDPH = partnerTyp("typ:icDph").InnerText
            End If
        End If

        ' An empty DIC skips straight to the ICO step; without an icDph element, a DIC is copied
        ' to ICDPH only when it does not start with a digit, so "SK1234567890" is copied and
        ' "1234567890" is not.
        If partnerTyp("typ:dic") IsNot Nothing Then
            ChOrganizacia.DIC = partnerTyp("typ:dic").InnerText
            If ChOrganizacia.DIC = "" Then
                GoTo preskoc

            End If
            If partnerTyp("typ:icDph") Is Nothing Then
                Dim skreciek As String() = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "0"}
                If partnerTyp("typ:dic").InnerText.Substring(0, 1).IsInList(skreciek) Then
                    GoTo preskoc
                End If
                ChOrganizacia.ICDPH = partnerTyp("typ:dic").InnerText

            End If
        End If
preskoc:
        ' A missing or empty ICO marks the partner as a natural person.
        If partnerTyp("typ:ico") IsNot Nothing Then
            ChOrganizacia.ICO = partnerTyp("typ:ico").InnerText
            If ChOrganizacia.ICO.Length = 0 Then
                ChOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzicka_osoba
            End If
        Else
            ChOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzicka_osoba
        End If

        ' Runs after the ICO step, so a non-empty ICDPH overrides the natural-person value.
        If ChOrganizacia.ICDPH.IsNotEmpty Then
            ChOrganizacia.PravnySubjekt = EnumPravnySubjekt.pravnicka_osobaVejneho_prava
        End If

        '14.2.2022 Kniha jázd má filter na tOrganizaciu.TypPartnera je rovný 2
        ChOrganizacia.TypPartnera = EnumTypPartnera.partner
        ' The billing address takes zip, street and city, with "" for missing elements.
        adrChOrganizacia = New tAdresa(luow)
        adrChOrganizacia.PSC = If(partnerTyp("typ:zip") Is Nothing, "", partnerTyp("typ:zip").InnerText)
        adrChOrganizacia.Ulica = If(partnerTyp("typ:street") Is Nothing, "", partnerTyp("typ:street").InnerText)
        adrChOrganizacia.Mesto = If(partnerTyp("typ:city") Is Nothing, "", partnerTyp("typ:city").InnerText)
        ' The country is matched on Skratka2; an unknown or missing code leaves Stat as Nothing.
        Dim hoKrajina As XmlNode = partnerTyp("typ:country")
        If hoKrajina IsNot Nothing Then
            chStat = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), hoKrajina.InnerText))
        End If
        If chStat Is Nothing Then
            adrChOrganizacia.Stat = Nothing
        Else
            adrChOrganizacia.Stat = chStat
        End If

        ChOrganizacia.FakturacnaAdresa = adrChOrganizacia
        ' Without a ship-to node, the postal and billing addresses are the same object; otherwise
        ' a separate postal address holds only street and city.
        If partnerShip Is Nothing Then
            ChOrganizacia.PostovaAdresa = adrChOrganizacia
        Else
            Dim adrbodDorucenia As tAdresa = New tAdresa(luow)

            adrbodDorucenia.Ulica = If(partnerShip("typ:street") Is Nothing, "", partnerShip("typ:street").InnerText)
            adrbodDorucenia.Mesto = If(partnerShip("typ:city") Is Nothing, "", partnerShip("typ:city").InnerText)
            adrbodDorucenia.Stat = Nothing

            ChOrganizacia.PostovaAdresa = adrbodDorucenia
        End If

        ' Only the billing address is added to the Adresy collection.
        ChOrganizacia.Adresy.Add(adrChOrganizacia)

    End Sub

End Class
End Namespace
