Imports ObneDor.EcoSun.Data.Fenrevel.Packeta.API.Models

' s15g002n: written from its caller (002 uPanelGridVe "Export objednávok do Packeta API", which saves the panel's unit of
' work afterwards): a Packeta packet is made (createPacket) for each chosen delivery note not sent yet; its packet id is
' stored on the document (PacketId, PacketaPoslane) for CheckPackagesStatus. The address goes to the document's pick-up
' place (PacketaVydajneMiesto) or else to the carrier of the settings (PacketaDopravcaId, home delivery).
Partial Public Class PacketaService

    Public Async Function CreatePackages(doklady As IReadOnlyCollection(Of tDokladVE)) As Task
        For Each doklad As tDokladVE In doklady
            Dim d As tDoklad = CType(doklad, tDoklad)
            If d.PacketaPoslane Then Continue For
            Dim miesto As UInteger
            Dim org As tOrganizacia = CType(doklad, tDokladFenrevelShop).Organizacia
            Dim adresa As tAdresa = If(d.AdresaDorucenia, d.FakturacnaAdresa)
            Dim packet As New PacketAttributes With {
                .AddressId = If(UInteger.TryParse(d.PacketaVydajneMiesto, miesto), miesto, ade.Nastavenia.GlobalOasis.PacketaDopravcaId),
                .Number = CType(doklad, tDokladFS).Cislo.ToString,
                .Company = org?.Nazov, .Email = If(org Is Nothing, Nothing, HlavnyMail.NajdiHlavnyMail(org, False)),
                .Name = If(adresa?.Osoba?.ToString, org?.Nazov),
                .Street = adresa?.Ulica, .HouseNumber = adresa?.SupisnePlusOrientacne, .City = adresa?.Mesto, .Zip = adresa?.PSC,
                .Currency = If(CType(doklad, tDokladFenrevelShop).Mena?.KodMeny, "EUR"),
                .Value = d.Celkom,
                .Weight = d.Hmotnost}
            Dim result = Await apiClient.CreatePacketAsync(packet)
            If result.HaveData Then
                d.PacketId = result.Data.Id
                d.PacketaPoslane = True
            Else
                LogPrikazovehoRiadka.Upozornenie($"Packeta: balík dokladu {packet.Number} sa nevytvoril. {result.ErrorMessage}")
            End If
        Next
    End Function

End Class
