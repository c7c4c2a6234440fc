' Finds or creates tOrganizacia records for the parties of an imported invoice XML, using the unit
' of work luow and the namespace manager nsMgr that the rest of the partial class provides. Each
' function takes a node that wraps a Party element and returns an organization or Nothing.
' VytvorOrganizaciu and VytvorOrganizaciuOld look up an existing organization by ICO and, if none
' is found, build a new one together with one address. VytvorOrganizaciuPodlaNazvu only looks up
' by name.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Xml
Namespace EcoSun.Win.Fenrevel
Partial Class ImportIneXml_IsdocFD
    Inherits ObneDor.Fw.Win.bXtraForm


    ''' <summary>
    ''' Returns Nothing only when the node has no d:Party child. An organization found by ICO is
    ''' returned as it is, without updating it from the XML. Otherwise a new organization is created
    ''' in luow, and each field is set only when its element exists.
    ''' </summary>
    Private Function VytvorOrganizaciu(ByVal party As XmlNode) As tOrganizacia
        Dim result As tOrganizacia = Nothing

        Dim nodeParty As XmlNode = party.SelectSingleNode("d:Party", nsMgr)
        If nodeParty IsNot Nothing Then
            Dim nodeID = nodeParty.SelectSingleNode("d:PartyIdentification/d:ID", nsMgr)
            Dim nodeName = nodeParty.SelectSingleNode("d:PartyName/d:Name", nsMgr)
            Dim nodeSTV = nodeParty.SelectSingleNode("d:PartyTaxScheme/d:CompanyID", nsMgr)
            Dim nodeOR = nodeParty.SelectSingleNode("d:CompanyRegistration/d:ID", nsMgr)
            Dim nodeAdresa = nodeParty.SelectSingleNode("d:PostalAddress", nsMgr)

            If nodeID IsNot Nothing Then
                result = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", nodeID.InnerText))
            End If
            ' This branch also runs when the party has no ID, so such an organization keeps an
            ' unset ICO, and every later call creates another one.
            If result Is Nothing Then
                result = New tOrganizacia(luow)
                If nodeID IsNot Nothing Then result.ICO = nodeID.InnerText
                If nodeName IsNot Nothing Then result.Nazov = nodeName.InnerText
                If nodeSTV IsNot Nothing Then result.ICDPH = nodeSTV.InnerText
                If nodeOR IsNot Nothing Then result.ObchodnyRegister = nodeOR.InnerText

                If nodeAdresa IsNot Nothing Then
                    Dim adresa As New tAdresa(luow)

                    ' The ?. operator leaves a field Nothing when its element is missing, instead
                    ' of throwing.
                    adresa.Ulica = nodeAdresa.SelectSingleNode("d:StreetName", nsMgr)?.InnerText
                    adresa.Supisne = nodeAdresa.SelectSingleNode("d:BuildingNumber", nsMgr)?.InnerText
                    ' Example: StreetName "Hlavná" with BuildingNumber "12" gives Ulica "Hlavná
                    ' 12", and Supisne still holds "12". With no street, VB concatenation treats
                    ' Nothing as empty, so Ulica becomes " 12".
                    If ObneDor.Fw.Base.ExtensionsString.IsNotEmpty(adresa.Supisne) Then adresa.Ulica &= $" {adresa.Supisne}"
                    adresa.Mesto = nodeAdresa.SelectSingleNode("d:CityName", nsMgr)?.InnerText
                    adresa.PSC = nodeAdresa.SelectSingleNode("d:PostalZone", nsMgr)?.InnerText

                    Dim nodeCountry = nodeAdresa.SelectSingleNode("d:Country/d:IdentificationCode", nsMgr)?.InnerText
                    Dim result2 As tStat = Nothing
                    If Not String.IsNullOrEmpty(nodeCountry) Then
                        ' The country code is matched against Skratka2. When the code is missing
                        ' or matches nothing, the state with "SK" is used. If that also does not
                        ' exist, Stat stays Nothing.
                        result2 = luow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)} = ?", nodeCountry))
                    End If
                    If result2 Is Nothing Then
                        result2 = luow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)} = ?", "SK"))
                    End If
                    adresa.Stat = result2

                    ' The same address object serves as one entry of Adresy and as both the
                    ' billing and the postal address.
                    result.Adresy.Add(adresa)

                    result.FakturacnaAdresa = adresa
                    result.PostovaAdresa = adresa
                End If

            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Never creates anything. It returns the organization whose Nazov equals PartyName/Name, or
    ''' Nothing when the Party, the name or a match is absent.
    ''' </summary>
    Private Function VytvorOrganizaciuPodlaNazvu(ByVal party As XmlNode) As tOrganizacia
        Dim result As tOrganizacia = Nothing

        Dim nodeParty As XmlNode = party.SelectSingleNode("d:Party", nsMgr)
        If nodeParty IsNot Nothing Then
            Dim nodeID = nodeParty.SelectSingleNode("d:PartyIdentification/d:ID", nsMgr)
            Dim nodeName = nodeParty.SelectSingleNode("d:PartyName/d:Name", nsMgr)
            Dim nodeSTV = nodeParty.SelectSingleNode("d:PartyTaxScheme/d:CompanyID", nsMgr)
            Dim nodeOR = nodeParty.SelectSingleNode("d:CompanyRegistration/d:ID", nsMgr)
            Dim nodeAdresa = nodeParty.SelectSingleNode("d:PostalAddress", nsMgr)

            If nodeName IsNot Nothing Then
                result = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)} = ?", nodeName.InnerText))
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Reads by position instead of by XPath. The Party must be the first child, and its children
    ''' must come in the order identification, name, address, tax scheme, registration. The address
    ''' children must be street, number, city, postal zone and country. A missing position makes
    ''' Item return Nothing, and the next member access throws.
    ''' </summary>
    Private Function VytvorOrganizaciuOld(ByVal party As XmlNode) As tOrganizacia
        Dim result As tOrganizacia = Nothing

        Dim node As XmlNode = party.ChildNodes.Item(0)

        ' Option Compare Text makes these comparisons case-insensitive. Name includes any
        ' namespace prefix, so only unprefixed elements match.
        If node.Name = "Party" Then
            If node.ChildNodes.Item(0).Name = "PartyIdentification" Then

                ' With a single child, the identifier is taken from index 0. Otherwise it is taken
                ' from index 2, and the new organization below always reads index 2.
                If node.ChildNodes.Item(0).ChildNodes.Count = 1 Then
                    result = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", node.ChildNodes.Item(0).ChildNodes.Item(0).InnerText))
                Else
                    result = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", node.ChildNodes.Item(0).ChildNodes.Item(2).InnerText))
                End If
                If result Is Nothing Then
                    result = New tOrganizacia(luow)
                    result.ICO = node.ChildNodes.Item(0).ChildNodes.Item(2).InnerText
                    result.Nazov = node.ChildNodes.Item(1).ChildNodes.Item(0).InnerText
                    result.ICDPH = node.ChildNodes.Item(3).ChildNodes.Item(0).InnerText
                    result.ObchodnyRegister = node.ChildNodes.Item(4).ChildNodes.Item(0).InnerText
                    Dim result2 As New tAdresa(luow)
                    result2.Ulica = node.ChildNodes.Item(2).ChildNodes.Item(0).InnerText
                    result2.Supisne = node.ChildNodes.Item(2).ChildNodes.Item(1).InnerText
                    result2.Mesto = node.ChildNodes.Item(2).ChildNodes.Item(2).InnerText
                    result2.PSC = node.ChildNodes.Item(2).ChildNodes.Item(3).InnerText
                    Dim result3 As New tStat(luow)
                    ' Only when the fifth address child is Country is its first child's text
                    ' looked up as a state code. Otherwise the lookup falls through to the "Sk"
                    ' state.
                    If (node.ChildNodes.Item(2).ChildNodes.Item(4).Name = "Country") Then
                        result3 = luow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)} = ?", node.ChildNodes.Item(2).ChildNodes.Item(4).ChildNodes.Item(0).InnerText))
                    End If
                    If result3 Is Nothing Then
                        result3 = luow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)} = ?", "Sk"))
                    End If
                    result2.Stat = result3
                    result.Adresy.Add(result2)
                    result.FakturacnaAdresa = result2
                    result.PostovaAdresa = result2
                End If
            End If
        End If

        Return result
    End Function

End Class
End Namespace
