' Builds or updates an invoice document from one XML invoice node. It first finds the customer
' organization by its identifier, or creates it with one address, and then finds the invoice by
' its external number or creates it. Next it copies the partner, addresses, notes, dates and
' payment form onto the invoice and picks the document type from digits of the invoice number. The
' account comes from that chosen type. Option Compare Text makes every string equality and Select
' Case match below ignore letter case, so "p" and "P" select the same payment form.
Option Compare Text

Imports System.ComponentModel.Design
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_LorvezoFa
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "fakturacia"
    Private Function VytvorHlavickuXmlFaktura(louw As UnitOfWorkEcoSun, listDataPackDoklad0 As Xml.XmlNode) As tDokladVE
        ' Id_Organ is read without a null check, so the node must be present. If Naz_Organ1 is
        ' missing, the name falls back to "ID:" followed by the identifier.
        Dim idFaktury As String = listDataPackDoklad0("Id_Organ").InnerText
        Dim nazOrganizacia As String = If(listDataPackDoklad0("Naz_Organ1") IsNot Nothing, listDataPackDoklad0("Naz_Organ1").InnerText, "ID:" + idFaktury)
        'vytvoríme organizaciu

        If (idFaktury.IsEmpty()) Then Return Nothing

        Dim nov As tOrganizacia
        Dim ourAdress As tAdresa = Nothing
        Dim vLand As tStat = Nothing


        ' An organization that already exists is reused as found. Its name, tax data and address
        ' are not updated from this node.
        nov = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)}= ?", idFaktury))
        If nov Is Nothing Then 'Orgunit nenajdeny
            nov = New tOrganizacia(luow)

            nov.IdOrganizacie = idFaktury
            nov.PoznamkaText = "Import Lorvezo"

            nov.Nazov = nazOrganizacia
            ' A name of up to 49 characters is kept whole. A name of 50 or more characters is cut
            ' to its first 45, so a 60-character name gives 45.
            nov.SkratenyNazov = If(nazOrganizacia.Length < 50, nazOrganizacia, nazOrganizacia.Substring(0, 45))

            nov.ICO = If(listDataPackDoklad0("Ico_Organ") IsNot Nothing, listDataPackDoklad0("Ico_Organ").InnerText, "")
            If listDataPackDoklad0("Dic_Organ") IsNot Nothing Then
                nov.DIC = If(listDataPackDoklad0("Dic_Organ") IsNot Nothing, listDataPackDoklad0("Dic_Organ").InnerText, "")
                ' The VAT number is "SK" joined to the tax id, and it is set only when Dic_Organ
                ' exists.
                nov.ICDPH = "SK" + nov.DIC
            End If

            nov.TypPartnera = EnumTypPartnera.Zakaznik
            nov.Poznamka = "Lorvezo import"
            ' A Fyz_Osoba of "10" maps to the named enum member, and "20" and "30" map to 1 and 0.
            ' Any other value, or a missing node, gives 100.
            If listDataPackDoklad0("Fyz_Osoba") IsNot Nothing Then
                If listDataPackDoklad0("Fyz_Osoba").InnerText = "10" Then
                    nov.PravnySubjekt = EnumPravnySubjekt.Fyzický
                ElseIf listDataPackDoklad0("Fyz_Osoba").InnerText = "20" Then
                    nov.PravnySubjekt = 1
                ElseIf listDataPackDoklad0("Fyz_Osoba").InnerText = "30" Then
                    nov.PravnySubjekt = 0
                Else
                    nov.PravnySubjekt = 100
                End If
            Else
                nov.PravnySubjekt = 100
            End If
            ourAdress = New tAdresa(luow)
            ' Psc, Ulice1, Misto and Stat are read without null checks, so each node must exist
            ' for a new organization.
            ourAdress.PSC = listDataPackDoklad0("Psc").InnerText
            ourAdress.Ulica = listDataPackDoklad0("Ulice1").InnerText
            ourAdress.Mesto = listDataPackDoklad0("Misto").InnerText

            ' An empty country code looks up "SVK". A code with no matching state leaves the
            ' address without a state.
            If listDataPackDoklad0("Stat").InnerText.IsEmpty() Then
                vLand = luow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka3)} = ?", "SVK"))
            Else
                vLand = luow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka3)} = ?", listDataPackDoklad0("Stat").InnerText))
            End If

            If vLand Is Nothing Then
                ourAdress.Stat = Nothing
            Else
                ourAdress.Stat = vLand

            End If
            ' One address object serves as both the billing and the postal address, and it is also
            ' added to the address list.
            nov.FakturacnaAdresa = ourAdress
            nov.PostovaAdresa = ourAdress
            nov.Adresy.Add(ourAdress)

        End If


        ' The invoice is matched on its external number. When a match is found, every field set
        ' below overwrites the stored values.
        Dim nova As tDokladVE = luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladVE.CisloExternejOBJ)}= ? ", listDataPackDoklad0("Cis_Fak").InnerText))
        If nova Is Nothing Then
            nova = New tDokladVE(luow)
            nova.Oid = Guid.NewGuid
            ' CType throws on text that is not numeric, so a new invoice needs a numeric Cis_Fak.
            nova.CisloFa = CType(listDataPackDoklad0("Cis_Fak").InnerText, Integer)
            nova.CisloExternejOBJ = listDataPackDoklad0("Cis_Fak").InnerText

        Else
        End If


        nova.Organizacia = nov
        nova.FakturacnaAdresa = nov.FakturacnaAdresa
        nova.AdresaDorucenia = nov.FakturacnaAdresa
        nova.ICDPH = nov.ICDPH
        nova.Poznamka = listDataPackDoklad0("Uzi_Dat").InnerText

        ' The source document's URI is the default note, and a Zakazka node replaces it.
        nova.Poznamka2 = xmlDoc.BaseURI


        If listDataPackDoklad0("Zakazka") IsNot Nothing Then
            nova.Poznamka2 = listDataPackDoklad0("Zakazka").InnerText
        End If


        Dim oidtyp As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid

        Dim typd As tDokladTyp
        Dim FormaUhrady As eFormaUhrady
        ' Numbers of 5 or fewer characters use "200-00". For "120935", Substring(2,2) is "09" and
        ' Substring(3,2) is "93", which selects "350-RENNOLOR1".
        If listDataPackDoklad0("Cis_Fak").InnerText.Length() > 5 Then
            Dim kodTypu As String = "88"
            kodTypu = listDataPackDoklad0("Cis_Fak").InnerText.Substring(2, 2)


            Select Case kodTypu
                Case "01"
                    typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-K"))
                Case "10"
                    typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-M"))
                Case "09"
                    typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-M"))
                    ' The subtype starts at index 3, so it overlaps the second digit of the type
                    ' code.
                    Dim kodPodtypu As String = listDataPackDoklad0("Cis_Fak").InnerText.Substring(3, 2)
                    Select Case kodPodtypu
                        Case "93"
                            typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "350-RENNOLOR1"))
                        Case "99"
                            typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "350-MAZDA1"))
                        Case "96"
                            typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-KB"))
                        Case "95"
                            typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-MB"))
                        Case "94"
                            typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-B"))
                        Case "92"
                            typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-VV"))
                        Case Else
                            typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))
                    End Select

                Case Else
                    typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))
            End Select
        Else
            typd = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))


        End If


        nova.Typ = typd

        ' Dates must be in dd.MM.yyyy form, or ParseExact throws. Both the document date and the
        ' tax date come from Dat_Zd_Pl.
        nova.DatumV = DateTime.ParseExact(listDataPackDoklad0("Dat_Pr_Od").InnerText, "dd.MM.yyyy", Nothing)
        nova.Datum = DateTime.ParseExact(listDataPackDoklad0("Dat_Zd_Pl").InnerText, "dd.MM.yyyy", Nothing)
        nova.DatumDanPln = DateTime.ParseExact(listDataPackDoklad0("Dat_Zd_Pl").InnerText, "dd.MM.yyyy", Nothing)
        nova.DatumSplatnosti = DateTime.ParseExact(listDataPackDoklad0("Dat_Splat").InnerText, "dd.MM.yyyy", Nothing)
        ' "P" and "B" map to their own payment forms, and every other value falls back to
        ' ZUcXMLFile.
        Select Case listDataPackDoklad0("Zp_Platby").InnerText
            Case "P"
                FormaUhrady = eFormaUhrady.Prevodom
            Case "B"
                FormaUhrady = eFormaUhrady.HOT
            Case Else
                FormaUhrady = eFormaUhrady.ZUcXMLFile
        End Select
        nova.FormaUhrady = FormaUhrady
        nova.FA = True
        nova.DL = False
        ' This runs after DatumDanPln is set, because the rate is fetched for that date. It
        ' applies only when a currency is already set and is not EUR.
        If Not nova.Mena Is Nothing AndAlso nova.Mena.KodMeny <> "EUR" Then
            nova.Kurz = nova.Mena.DajKurzPreDatum(nova.DatumDanPln)
            nova.KurzDph = nova.Kurz
            nova.ZadavatVCudzejMene = True
        Else
        End If
        If listDataPackDoklad0("Ucet") IsNot Nothing Then
        End If
        ' The chosen type supplies the account, so the type code found above must exist, or this
        ' line throws.
        nova.Ucet = typd.Ucet

        Return nova

    End Function
#End Region
End Class
End Namespace
