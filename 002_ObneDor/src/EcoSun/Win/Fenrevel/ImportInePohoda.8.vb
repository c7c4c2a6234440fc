' Fills an invoice document (tDokladPE) from a Pohoda XML invoice header and resolves its partner
' organization in the form's unit of work luow, creating the organization when no match is found.
' It sets the dates, finds or creates the organization, and picks the document type from the
' form's lookups and the partner's VAT number prefix. It then applies a MOSS override, sets the
' company's own bank account and can pick an HS record from the invoice text. Header children are
' read with the XmlNode indexer, but typ: children use SelectSingleNode, so NS must map the typ
' prefix. Each early Exit Sub leaves the document only partly filled, and unresolved partners are
' appended to the shared zoznamICO string. Option Compare Text makes the = and <> string
' comparisons and Select Case on prefixes case-insensitive, so "sk" matches "SK".
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraLayout.Utils

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Data.SqlClient

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda
    Inherits bXtraForm

#Region "Pomocne metody"

#Region "Vytvorenie Dokladu"
    '-------------------------------------------------------- Vytvorenie Dokladu -------------------------------------------------------
    Private Sub VytvorDokladPe(ByVal hlavicka As XmlNode, ByVal lDokladVe As tDokladPE, ByVal NS As XmlNamespaceManager, ByVal cisloFa As Long)
        Dim typPO As XmlNode   'PODVOJNE ZDANENIE alebo Pouziva REVERSE 
        Dim typKVDPH As XmlNode  'Klasifikácia za účelom DPH
        Dim lText As String = ""
        ' Defaults to "A1" when the header has no classificationKVDPH; of all the codes, only
        ' "A2SP" changes the document type further down.
        Dim lKVDPH As String = "A1"

        Dim child As XmlNode

        lDokladVe.CisloFa = cisloFa

        ' inv:date is required: every fallback below reads it, and a missing node throws on
        ' InnerText.
        lDokladVe.Datum = hlavicka("inv:date").InnerText
        ' DatumV is the accounting date, or the issue date if that is absent. Datum and
        ' DatumDanPln both take the tax date when present, else the issue date. For example, with
        ' no dateAccounting and no dateTax, all three take inv:date.
        If Not hlavicka("inv:dateAccounting") Is Nothing Then
            lDokladVe.DatumV = hlavicka("inv:dateAccounting").InnerText
            If Not hlavicka("inv:dateTax") Is Nothing Then
                lDokladVe.Datum = hlavicka("inv:dateTax").InnerText
                lDokladVe.DatumDanPln = hlavicka("inv:dateTax").InnerText
            Else
                lDokladVe.Datum = hlavicka("inv:date").InnerText
                lDokladVe.DatumDanPln = hlavicka("inv:date").InnerText
            End If
        Else
            lDokladVe.DatumV = hlavicka("inv:date").InnerText
            If Not hlavicka("inv:dateTax") Is Nothing Then
                lDokladVe.Datum = hlavicka("inv:dateTax").InnerText
                lDokladVe.DatumDanPln = hlavicka("inv:dateTax").InnerText
            Else
                lDokladVe.Datum = hlavicka("inv:date").InnerText
                lDokladVe.DatumDanPln = hlavicka("inv:date").InnerText
            End If
        End If
        ' Without inv:dateDue the document is due on its issue date.
        If Not hlavicka("inv:dateDue") Is Nothing Then
            lDokladVe.DatumSplatnosti = hlavicka("inv:dateDue").InnerText
        Else
            lDokladVe.DatumSplatnosti = hlavicka("inv:date").InnerText
        End If

        ' Because classificationVATType is read after ids, it wins when both exist.
        typPO = hlavicka("inv:classificationVAT")
        If typPO IsNot Nothing Then
            child = typPO.SelectSingleNode("typ:ids", NS)
            If child IsNot Nothing Then
                lText = child.InnerText
            End If

            child = typPO.SelectSingleNode("typ:classificationVATType", NS)
            If child IsNot Nothing Then
                lText = child.InnerText
            End If
        End If


        ' Takes the typ:ids code of the VAT ledger classification, which is later compared with
        ' "A2SP".
        typKVDPH = hlavicka("inv:classificationKVDPH")
        If typKVDPH IsNot Nothing Then
            child = typKVDPH.SelectSingleNode("typ:ids", NS)
            lKVDPH = child.InnerText
        End If

        Dim partnerIdentity As XmlNode
        Dim partnerAddress As XmlNode
        Dim partnerShipToAddress As XmlNode
        Dim partnerExtId As XmlNode
        Dim Organizacia As tOrganizacia = Nothing

        Dim lCompany As String
        Dim lName As String
        Dim lICO As String
        Dim lDIC As String

        ' partnerIdentity is dereferenced at once, so a header without it throws here.
        partnerIdentity = hlavicka("inv:partnerIdentity")
        partnerAddress = partnerIdentity.SelectSingleNode("typ:address", NS)
        'Adresy
        If Not partnerAddress Is Nothing Then
            If Not partnerAddress("typ:ico") Is Nothing Then
                lText = partnerAddress("typ:ico").InnerText
            End If

            partnerShipToAddress = partnerIdentity.SelectSingleNode("typ:shipToAddress", NS)
            partnerExtId = partnerIdentity.SelectSingleNode("typ:extId", NS)

            lCompany = "" : If Not partnerAddress("typ:company") Is Nothing Then lCompany = partnerAddress("typ:company").InnerText
            lName = "" : If Not partnerAddress("typ:name") Is Nothing Then lName = partnerAddress("typ:name").InnerText
            lICO = "" : If Not partnerAddress("typ:ico") Is Nothing Then lICO = partnerAddress("typ:ico").InnerText
            lDIC = "" : If Not partnerAddress("typ:dic") Is Nothing Then lDIC = partnerAddress("typ:dic").InnerText

            'Nájdenie organizácie
            If lICO.IsNotEmpty() Then
                Organizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)}= ?", {lICO}))
            ElseIf lCompany.IsNotEmpty Then
                Organizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)}= ?", {lCompany}))
            Else
                Organizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)}= ?", {lName}))
            End If
            'Vytvorenie
            If Organizacia Is Nothing Then
                Organizacia = New tOrganizacia(luow)
                VytvorOrganizaciu(Organizacia, partnerAddress, partnerShipToAddress, partnerExtId)
            Else
                ' An existing organization that has an ICDPH gets its legal subject reset, and its
                ' note is always overwritten with the import marker in RTF.
                If Organizacia.ICDPH IsNot Nothing Then
                    Organizacia.PravnySubjekt = EnumPravnySubjekt.NezadanyPravnySubjekt
                End If
                Organizacia.Poznamka = "Pohoda import".Text2Rtf
                ' If the found organization's ICDPH differs from the invoice DIC, an organization
                ' whose ICDPH equals the DIC replaces it when one exists. For example, an
                ' organization found by ICO but holding another VAT number yields to the one
                ' registered under that DIC.
                If Organizacia.ICDPH IsNot Nothing And lDIC.IsNotEmpty And lDIC <> "" Then
                    If Organizacia.ICDPH = lDIC Then
                    Else
                        Dim organizacia2 As tOrganizacia
                        organizacia2 = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICDPH)}= ?", lDIC))
                        If organizacia2 IsNot Nothing Then Organizacia = organizacia2
                    End If
                End If
            End If
        End If

        ' Reached when the partner has no address node. The extId code is matched against
        ' IdOrganizacie, then against SkratenyNazov only if it fits 50 characters. Failing both, a
        ' new organization uses the code as ID and name, with SkratenyNazov cut to 50 characters;
        ' a 60-character code keeps its first 50.
        If Organizacia Is Nothing Then
            partnerExtId = partnerIdentity.SelectSingleNode("typ:extId", NS)
            If Not partnerExtId Is Nothing Then
                lText = partnerExtId.Item("typ:ids").InnerText
                Organizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)}= ?", lText))
                If Organizacia Is Nothing Then
                    If lText.Length > 50 Then
                    Else
                        Organizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.SkratenyNazov)}= ?", lText))
                    End If
                End If
                If Organizacia Is Nothing Then
                    Organizacia = New tOrganizacia(luow)
                    Organizacia.IdOrganizacie = lText
                    Organizacia.Nazov = lText
                    Organizacia.SkratenyNazov = If(lText.Length > 50, lText.Substring(0, 50), lText)
                End If
            End If
        End If

        ' Only possible with neither an address nor an extId. lText is appended to the
        ' comma-separated zoznamICO list, and the document keeps its dates but gets no
        ' organization or type.
        If Organizacia Is Nothing Then
            zoznamICO = zoznamICO + lText + ","
            Exit Sub
        End If

        lDokladVe.Organizacia = Organizacia
        lDokladVe.OrganizaciaNazov = Organizacia.Nazov

        ' Billing and delivery address are both taken from the organization's billing address.
        lDokladVe.FakturacnaAdresa = Organizacia.FakturacnaAdresa
        lDokladVe.AdresaDorucenia = Organizacia.FakturacnaAdresa

        lDokladVe.ICDPH = Organizacia.ICDPH

        ' Both type IDs come from the form lookups. Each one falls back to a type found by its
        ' fixed code when no type with that Oid exists in luow.
        Dim idTypD As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        Dim idTypDPDP As Guid = CType(BLookUpEditTypDokladuPDP.EditValue, tDokladTyp).Oid

        Dim typDokladuNakup = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", idTypDPDP))
        If typDokladuNakup Is Nothing Then
            typDokladuNakup = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "218-00"))
        End If

        Dim typDokladuFA = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", idTypD))
        If typDokladuFA Is Nothing Then
            typDokladuFA = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "100-00"))
        End If

        ' The partner's VAT number prefix picks the type; an ICDPH of two characters or fewer, or
        ' none, keeps the domestic invoice type. Listed EU prefixes use BLookUpEditTypDokladu1
        ' with fallback 215-00, while GB and every other foreign prefix use
        ' BLookUpEditTypDokladu11 with fallback 217-00. For example, "CZ12345678" takes the EU
        ' branch.
        If Not lDokladVe.ICDPH Is Nothing AndAlso lDokladVe.ICDPH.Length > 2 Then
            If lDokladVe.ICDPH <> "" And Not (lDokladVe.ICDPH.Substring(0, 2) = "SK") Then
                Select Case lDokladVe.ICDPH.Substring(0, 2)
                    Case "AT", "CZ", "DE", "HU", "PL", "RO", "IT", "BG", "LU", "BE", "CY", "DK", "EE", "ES", "FI", "FR", "GR", "IE", "LT", "LV", "NL", "PT", "SE", "SI"
                        idTypD = CType(BLookUpEditTypDokladu1.EditValue, tDokladTyp).Oid
                        typDokladuFA = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", idTypD))
                        If typDokladuFA Is Nothing Then
                            typDokladuFA = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "215-00"))
                        End If
                    Case "GB"
                        idTypD = CType(BLookUpEditTypDokladu11.EditValue, tDokladTyp).Oid
                        typDokladuFA = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", idTypD))
                        If typDokladuFA Is Nothing Then
                            typDokladuFA = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "217-00"))
                        End If
                    Case Else
                        idTypD = CType(BLookUpEditTypDokladu11.EditValue, tDokladTyp).Oid
                        typDokladuFA = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", idTypD))
                        If typDokladuFA Is Nothing Then
                            typDokladuFA = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "217-00"))
                        End If
                End Select
            Else
                'ODDIEL
                If lDokladVe.ICDPH.Substring(0, 2) = "SK" Then
                    ' A domestic SK partner with KV DPH classification A2SP gets the PDP type from
                    ' BLookUpEditTypDokladuPDP instead.
                    If lKVDPH = "A2SP" Then
                        typDokladuFA = typDokladuNakup
                    End If
                End If
            End If
        End If


        lDokladVe.Typ = typDokladuFA

        ' With a MOSS node, a type whose state code matches the node's ids replaces the one chosen
        ' above. The code defaults to "CZ" when ids is missing, and the earlier type stays if no
        ' type matches.
        Dim MOSS As XmlNode = hlavicka("inv:MOSS")
        If Not MOSS Is Nothing Then
            Dim sSkratka2 As String = "CZ"
            If Not MOSS("typ:ids") Is Nothing Then
                sSkratka2 = MOSS("typ:ids").InnerText
            End If
            Dim typS As tDokladTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Stat)}.{NameOf(tStat.Skratka2)} = ?", sSkratka2))
            If Not typS Is Nothing Then
                lDokladVe.Typ = typS
            End If
        End If

        'Bankový účet
        Dim bankovyUcet As tBankovyUcet = luow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet
        ' Without a main bank account on the company's own organization, a warning is shown and
        ' the method stops after the type is set, so VlastnyBU, the note and HS stay unset.
        If bankovyUcet Is Nothing Then
            Info.Vystraha("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
            Exit Sub
        End If

        ' Re-read by Oid so that the account assigned belongs to luow rather than to the session
        ' that loaded the settings.
        lDokladVe.VlastnyBU = luow.GetObjectByKey(Of tBankovyUcet)(bankovyUcet.Oid)

        If Not hlavicka("inv:text") Is Nothing Then
            lDokladVe.Poznamka2 = hlavicka("inv:text").InnerText
            ' Scans every tHS in collection order and takes the first whose trimmed name occurs in
            ' the invoice text. A name that also occurs right after a "/" anywhere in the text is
            ' skipped entirely. For example, name "8501" matches "motor 8501" but not "ref/8501".
            ' String.Contains is ordinal, so this match stays case-sensitive despite Option
            ' Compare Text.
            If CBool(BCheckHSpodlaSPZ.EditValue) Then
                Dim sHS As String = ""
                Dim sHSs As tHS = Nothing
                Dim cHSs As New XPCollection(Of tHS)(luow)
                For Each sHSs In cHSs
                    If sHSs.Nazov.IsEmpty Then Continue For
                    sHS = sHSs.Nazov.Trim
                    If sHS <> "/" And lDokladVe.Poznamka2.Contains(sHS) Then
                        If lDokladVe.Poznamka2.Contains("/" & sHS) Then
                        Else
                            lDokladVe.HS = sHSs
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Sub

#End Region

#End Region

End Class

End Namespace
