' Exports a list of sales documents as one semicolon-separated CSV file in the configured SDS
' directory, with one row per document. Generovat runs Validator and then picks today's next file
' name with VratNazovSuboru. It writes a header and, for each eligible document, a row from
' GenerovatRiadok. Each exported document is flagged SdsPoslane and committed inside the loop,
' while the text reaches disk only after the loop ends.
Imports System.IO
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GenerovanieSDS

  Private ReadOnly Property ADE As AplikaciaDataEcosun
  Private ReadOnly Property Zoznam As List(Of tDokladVE)
  Private ReadOnly Property Adresar As DirectoryInfo
  Private ReadOnly Property Uow As UnitOfWorkEcoSun
  Private _VlastnaOrganizacia As tOrganizacia
  ''' <summary>
  ''' Loaded on first access through this class's own unit of work and cached in
  ''' _VlastnaOrganizacia, so later reads reuse that object.
  ''' </summary>
  Private ReadOnly Property VlastnaOrganizacia As tOrganizacia
    Get
      If _VlastnaOrganizacia Is Nothing Then _VlastnaOrganizacia = ADE.Nastavenia.VlastnaOrganizaciaFromUnit(Uow)
      Return _VlastnaOrganizacia
    End Get
  End Property

  Public Sub New(pAplikaciaDataEcoSun As AplikaciaDataEcosun, pZoznam As List(Of tDokladVE))
    _ADE = pAplikaciaDataEcoSun
    _Zoznam = pZoznam
    _Adresar = New DirectoryInfo(ADE.Nastavenia.GlobalOasis.SDSAdresar)
    _Uow = New UnitOfWorkEcoSun(ADE)
  End Sub

  Private Function Validator() As Boolean
    If Not Adresar.Exists Then
    End If

    If VlastnaOrganizacia?.FakturacnaAdresa Is Nothing Then
    End If

    Return True
  End Function

  Private Function VratNazovSuboru() As String
    Dim sPrefix As String = $"SDS_{Now.Year}-{Now.Month:00}-{Now.Day:00}_"
    ' Today's matching files are counted, and the count becomes the next sequence number: with
    ' _0000 and _0001 present, the new file ends in _0002.csv.
    Dim iPocet As Integer = Adresar.EnumerateFiles($"{sPrefix}????.csv", SearchOption.TopDirectoryOnly).Count
    Return Path.Combine(Adresar.FullName, $"{sPrefix}{iPocet:0000}.csv")
  End Function

  Public Function Generovat() As Boolean
    If Not Validator() Then Return False
    Dim oNovyFileInfo As FileInfo = New FileInfo(VratNazovSuboru())
    Dim oWriter As StringWriter
    oWriter = New StringWriter
    oWriter.WriteLine("nazov prijemcu; ulica prijemcu; PSČ prijemcu; mestoPrijemcu; krajina prijemcu; pol1n;; suma; cislo faktury; osoba prijemcu; mobil prijemcu; email prijemcu")

    For Each oTmpDoklad As tDokladVE In Zoznam
      ' GenerovatRiadok reads the billing address and organization without null checks, so
      ' documents lacking either are left out.
      If oTmpDoklad.FakturacnaAdresa Is Nothing Or oTmpDoklad.Organizacia Is Nothing Then Continue For
      ' Already-exported documents are skipped, so running again over the same list adds no
      ' duplicate rows.
      If oTmpDoklad.SdsPoslane Then Continue For
      ' A zero or negative package count becomes one, but the row is written once either way.
      Dim iBalikov As Integer = If(oTmpDoklad.PocetBalikov > 0, oTmpDoklad.PocetBalikov, 1)
      oWriter.WriteLine(GenerovatRiadok(oTmpDoklad, 1, iBalikov))
      oTmpDoklad.SdsPoslane = True
      ' The flag is saved through the document's own unit of work, not this class's Uow.
      oTmpDoklad.Uow.CommitChanges()
    Next
    Dim oSuccess As Boolean = Subory.StrToFile(oWriter.ToString, oNovyFileInfo.FullName)
    If oSuccess Then Info.Oznam($"Vygenerovaný súbor {oNovyFileInfo.FullName}.")
    Return oSuccess
  End Function

  Private Function GenerovatRiadok(pDoklad As tDokladVE, pPoradoveCislo As Integer, pPocetBalikov As Integer) As String
    Dim sTmpUdaj As String = String.Empty
    Dim sLine As String = String.Empty

    ' The name falls back from the delivery premises to the customer organization and is cut to 34
    ' characters. The document must also be a tDokladFenrevelShop or the cast throws.
    sLine = sLine & String.Format("{0};", Left(If(pDoklad.AdresaDorucenia?.Prevadzka?.Nazov, CType(pDoklad, tDokladFenrevelShop).Organizacia.Nazov).Trim, 34))
    ' Street, postal code and city each prefer the delivery address and fall back to billing field
    ' by field, so one row can mix both addresses.
    sLine = sLine & String.Format("{0};", If(pDoklad.AdresaDorucenia?.UlicaPlusCislo, pDoklad.FakturacnaAdresa.UlicaPlusCislo))
    sLine = sLine & String.Format("{0};", If(pDoklad.AdresaDorucenia?.PSC, pDoklad.FakturacnaAdresa.PSC).IbaCisla)
    sLine = sLine & String.Format("{0};", If(pDoklad.AdresaDorucenia?.Mesto, pDoklad.FakturacnaAdresa.Mesto))
    ' The country falls back from delivery to billing and finally to "SK".
    sLine = sLine & String.Format("{0};", If(pDoklad.AdresaDorucenia?.Stat?.Skratka2, If(pDoklad.FakturacnaAdresa.Stat?.Skratka2, "SK")))
    sLine = sLine & "1;"
    sLine = sLine & ";"
    ' CmCelkom is used only when the document is in a foreign currency and has a Mena. Otherwise
    ' Celkom is used.
    sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDokladFenrevelShop).CudziaMena AndAlso CType(pDoklad, tDokladFenrevelShop).Mena IsNot Nothing, CType(pDoklad, tDoklad).CmCelkom.ToStringInvariant(2, 2), CType(pDoklad, tDoklad).Celkom.ToStringInvariant(2, 2)))
    sLine = sLine & String.Format("{0};", CType(pDoklad, tDokladFS).CisloFa)
    ' Contact, phone and e-mail come from the customer organization, never from the delivery
    ' address. The mobile number falls back to the landline, and missing values leave the field
    ' empty.
    sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDokladFenrevelShop).Organizacia.HlavnaOsoba?.CeleMenoBezFunkcie, String.Empty))
    sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDokladFenrevelShop).Organizacia.Mobil?.Cislo, If(CType(pDoklad, tDokladFenrevelShop).Organizacia.Telefon?.Cislo, String.Empty)).IbaCisla)
    sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDokladFenrevelShop).Organizacia.Mail?.Cislo, String.Empty))
    sLine = sLine & ";;;101"
    Return sLine
  End Function

End Class
End Namespace
