Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Export of the chosen organisations (customers) to an XML file, from the organisation list
''' (uPanelGridOrganizacia, "XML odbera"). The records are written in the exchange shape of the EcoSun XML
''' (041 EcosunXmlStruktury.XmlOrganizacia: IČO, DIČ, IČ DPH, name, contacts, billing and postal address).
''' </summary>
Public Class OrganizacieXML

    Protected ReadOnly ADE As AplikaciaDataEcosun
    Protected ReadOnly Subor As String
    ''' <summary>Encoding of the written file; Nothing gives UTF-8.</summary>
    Protected ReadOnly Kodovanie As Encoding

    Public Sub New(ByVal pAplikaciaData As AplikaciaDataEcosun, ByVal pCesta As String, ByVal pKodovanie As Encoding)
        ADE = pAplikaciaData
        Subor = pCesta
        Kodovanie = If(pKodovanie, New UTF8Encoding(False))
    End Sub

    ''' <summary>
    ''' Writes the organisations of oznacene (tOrganizacia objects; other objects are skipped) to the file.
    ''' False when there was nothing to write or the file could not be written.
    ''' </summary>
    Public Function Spustit(ByVal oznacene As IEnumerable) As Boolean
        If oznacene Is Nothing Then Return False

        Dim organizacie As New List(Of tOrganizacia)
        For Each o In oznacene
            Dim org = TryCast(o, tOrganizacia)
            If org IsNot Nothing Then organizacie.Add(org)
        Next
        If organizacie.Count = 0 Then Return False

        Try
            Dim nastavenia As New XmlWriterSettings With {.Indent = True, .Encoding = Kodovanie}
            Using vystup As XmlWriter = XmlWriter.Create(Subor, nastavenia)
                Zapis(vystup, organizacie)
            End Using
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            Return False
        End Try

        Return File.Exists(Subor)
    End Function

    Protected Overridable Sub Zapis(vystup As XmlWriter, organizacie As List(Of tOrganizacia))
        Dim zoznam = organizacie.Select(Function(o) NaplnOrganizaciu(o)).ToList()
        Dim serializer As New XmlSerializer(GetType(List(Of EcosunXmlStruktury.XmlOrganizacia)), New XmlRootAttribute("Organizacie"))
        serializer.Serialize(vystup, zoznam)
    End Sub

    Protected Shared Function NaplnOrganizaciu(organizacia As tOrganizacia) As EcosunXmlStruktury.XmlOrganizacia
        Dim output As New EcosunXmlStruktury.XmlOrganizacia
        output.Oid = organizacia.Oid
        output.ICO = organizacia.ICO
        output.DIC = organizacia.DIC
        output.IdOrganizacie = organizacia.IdOrganizacie
        output.PravnySubjekt = organizacia.PravnySubjekt
        output.PravnySubjektString = organizacia.PravnySubjekt.ToString()
        output.Nazov = organizacia.Nazov
        output.ICDPH = organizacia.ICDPH
        output.Telefon = NaplnKomunikacneCislo(organizacia.Telefon)
        output.Mobil = NaplnKomunikacneCislo(organizacia.Mobil)
        output.Mail = NaplnKomunikacneCislo(organizacia.Mail)
        output.FakturacnaAdresa = NaplnAdresu(organizacia.FakturacnaAdresa)
        output.PostovaAdresa = NaplnAdresu(organizacia.PostovaAdresa)
        Return output
    End Function

    Protected Shared Function NaplnAdresu(adresa As tAdresa) As EcosunXmlStruktury.XmlAdresa
        If adresa Is Nothing Then Return Nothing
        Return New EcosunXmlStruktury.XmlAdresa With {.Oid = adresa.Oid, .Ulica = adresa.Ulica, .PSC = adresa.PSC,
                                                      .Mesto = adresa.Mesto, .Stat = adresa.Stat?.StatKod}
    End Function

    Protected Shared Function NaplnKomunikacneCislo(cislo As tKomunikacneCislo) As EcosunXmlStruktury.XmlKomunikacneCislo
        If cislo Is Nothing Then Return Nothing
        Return New EcosunXmlStruktury.XmlKomunikacneCislo With {.Oid = cislo.Oid, .Cislo = cislo.Cislo}
    End Function

End Class

''' <summary>
''' Export of the chosen customers to Ralvevio's odberatel.xml (uPanelGridOrganizacia, "XML Ralvevio"): one flat
''' Odberatel element per organisation with its number, name, tax numbers, billing address and contacts.
''' </summary>
Public Class OrganizacieXML_Ralvevio
    Inherits OrganizacieXML

    Public Sub New(ByVal pAplikaciaData As AplikaciaDataEcosun, ByVal pCesta As String, ByVal pKodovanie As Encoding)
        MyBase.New(pAplikaciaData, pCesta, pKodovanie)
    End Sub

    Protected Overrides Sub Zapis(vystup As XmlWriter, organizacie As List(Of tOrganizacia))
        vystup.WriteStartDocument()
        vystup.WriteStartElement("Odberatelia")
        For Each odberatel In organizacie
            Dim adresa = odberatel.FakturacnaAdresa
            vystup.WriteStartElement("Odberatel")
            vystup.WriteElementString("Cislo", If(odberatel.IdOrganizacie, String.Empty))
            vystup.WriteElementString("Nazov", If(odberatel.Nazov, String.Empty))
            vystup.WriteElementString("ICO", If(odberatel.ICO, String.Empty))
            vystup.WriteElementString("DIC", If(odberatel.DIC, String.Empty))
            vystup.WriteElementString("ICDPH", If(odberatel.ICDPH, String.Empty))
            vystup.WriteElementString("Ulica", If(adresa?.Ulica, String.Empty))
            vystup.WriteElementString("PSC", If(adresa?.PSC, String.Empty))
            vystup.WriteElementString("Mesto", If(adresa?.Mesto, String.Empty))
            vystup.WriteElementString("Stat", If(adresa?.Stat?.StatKod, String.Empty))
            vystup.WriteElementString("Telefon", If(NaplnKomunikacneCislo(odberatel.Telefon)?.Cislo, String.Empty))
            vystup.WriteElementString("Mail", If(NaplnKomunikacneCislo(odberatel.Mail)?.Cislo, String.Empty))
            vystup.WriteEndElement()
        Next
        vystup.WriteEndElement()
        vystup.WriteEndDocument()
    End Sub

End Class
