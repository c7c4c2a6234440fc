' Builds a semicolon-separated shipping CSV in the configured SPS directory, with one row per
' package. Generovat stops unless Validator passes, and that check also loads the own organization
' used for the sender columns. It then names the file with today's sequence number and writes a
' header. Each document with a billing address and organization adds as many rows from
' GenerovatRiadok as it has packages, at least one. No document is modified, so running again over
' the same list writes the same rows again.
Imports System.IO
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class GenerovanieSPS
  Private ReadOnly Property ADE As AplikaciaDataEcosun
  Private ReadOnly Property Zoznam As List(Of tDokladVE)
  Private ReadOnly Property Adresar As DirectoryInfo
  Private ReadOnly Property Uow As UnitOfWorkEcoSun
  Private _VlastnaOrganizacia As tOrganizacia
  ''' <summary>
  ''' Loaded once through this class's unit of work. GenerovatRiadok dereferences it and its
  ''' FakturacnaAdresa directly, so it relies on Validator having checked both first.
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
    _Adresar = New DirectoryInfo(ADE.Nastavenia.GlobalOasis.SPSAdresar)
    _Uow = New UnitOfWorkEcoSun(ADE)
  End Sub

  ''' <summary>
  ''' Returns False when the export directory is missing or the own organization has no billing
  ''' address. Generovat then returns before choosing a file name.
  ''' </summary>
  Private Function Validator() As Boolean
    If Not Adresar.Exists Then
      Return False
    End If

    If VlastnaOrganizacia?.FakturacnaAdresa Is Nothing Then
      Return False
    End If

    Return True
  End Function

  Private Function VratNazovSuboru() As String
    Dim sPrefix As String = $"SPS_{Now.Year}-{Now.Month:00}-{Now.Day:00}_"
    ' Today's matching files are counted, and the count becomes the sequence number: with _0000
    ' present, the new file ends in _0001.csv.
    Dim iPocet As Integer = Adresar.EnumerateFiles($"{sPrefix}????.csv", SearchOption.TopDirectoryOnly).Count
    Return Path.Combine(Adresar.FullName, $"{sPrefix}{iPocet:0000}.csv")
  End Function

  Public Function Generovat() As Boolean
    If Not Validator() Then Return False
    Dim oNovyFileInfo As FileInfo = New FileInfo(VratNazovSuboru())
    Dim oWriter As StringWriter
    oWriter = New StringWriter
    oWriter.WriteLine("pocet balikov;nazov firmy prijemcu;kontaktna osoba prijemcu;kod krajiny prijemcu;adresa prijemcu;psc prijemcu;mesto prijemcu;mobilny telefon prijemcu;" &
                      "telefon prijemcu;email prijemcu;popis tovaru;jednotky;suma dobierky;typ dobierky;plati prijemca;sobotne dorucenie;spatny dokument;notifikacia;" &
                      "telefonicke avizo;servis;poistenie;cislo balika;referencne cislo;hmotnost;sposob dorucenia;datum vyzdvihnutia;typ vzdialeneho vyzdvihnutia;" &
                      "nazov firmy odosielatela;kontaktna osoba odosielatela;kod krajiny odosielatela;adresa odosielatela;psc odosielatela;mesto odosielatela;" &
                      "mobilny telefon odosielatela;telefon odosielatela;email odosielatela;")

    For Each oTmpDoklad As tDokladVE In Zoznam
      ' GenerovatRiadok reads the billing address and organization without null checks, so
      ' documents lacking either are skipped.
      If oTmpDoklad.FakturacnaAdresa Is Nothing Or oTmpDoklad.Organizacia Is Nothing Then Continue For
      ' A zero or negative package count is treated as one package.
      Dim iBalikov As Integer = If(oTmpDoklad.PocetBalikov > 0, oTmpDoklad.PocetBalikov, 1)
      ' Each package gets its own row. Three packages give rows numbered 1, 2 and 3, each carrying
      ' the total of 3 in its first column.
      For i As Integer = 1 To iBalikov
        oWriter.WriteLine(GenerovatRiadok(oTmpDoklad, i, iBalikov))
      Next
    Next
    Return Subory.StrToFile(oWriter.ToString, oNovyFileInfo.FullName)
  End Function

  Private Function GenerovatRiadok(pDoklad As tDokladVE, pPoradoveCislo As Integer, pPocetBalikov As Integer) As String
    Dim sLine As String = String.Empty
    sLine = sLine & String.Format("{0};", pPocetBalikov)
    ' The same name, cut to 34 characters, fills both the company and the contact person columns.
    ' It is taken from the delivery premises first, then from the customer organization. The
    ' document must be a tDokladFenrevelShop or the cast throws.
    sLine = sLine & String.Format("{0};", Left(If(pDoklad.AdresaDorucenia?.Prevadzka?.Nazov, CType(pDoklad, tDokladFenrevelShop).Organizacia.Nazov).Trim, 34))
    sLine = sLine & String.Format("{0};", Left(If(pDoklad.AdresaDorucenia?.Prevadzka?.Nazov, CType(pDoklad, tDokladFenrevelShop).Organizacia.Nazov).Trim, 34))
    ' The country falls back from delivery to billing and finally to "SK".
    sLine = sLine & String.Format("{0};", If(pDoklad.AdresaDorucenia?.Stat?.Skratka2, If(pDoklad.FakturacnaAdresa.Stat?.Skratka2, "SK")))
    sLine = sLine & String.Format("{0};", If(pDoklad.AdresaDorucenia?.UlicaPlusCislo, pDoklad.FakturacnaAdresa.UlicaPlusCislo))
    sLine = sLine & String.Format("{0};", If(pDoklad.AdresaDorucenia?.PSC, pDoklad.FakturacnaAdresa.PSC).IbaCisla)
    sLine = sLine & String.Format("{0};", If(pDoklad.AdresaDorucenia?.Mesto, pDoklad.FakturacnaAdresa.Mesto))
    ' Phone numbers pass through IbaCisla, and a missing number leaves the field empty.
    sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDokladFenrevelShop).Organizacia.Mobil?.Cislo, String.Empty).IbaCisla)
    sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDokladFenrevelShop).Organizacia.Telefon?.Cislo, String.Empty).IbaCisla)
    sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDokladFenrevelShop).Organizacia.Mail?.Cislo, String.Empty))
    ' Writes an empty goods description followed by "kg" in the units column.
    sLine = sLine & ";"
    sLine = sLine & "kg;"
    ' The cash-on-delivery amount is the total only for PlatobnaKarta: CmCelkom for foreign
    ' currency, otherwise Celkom. Any other payment form writes 0.00.
    If CType(pDoklad, tDokladFenrevelShop).CudziaMena Then
      sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDoklad).FormaUhrady = eFormaUhrady.PlatobnaKarta, CType(pDoklad, tDoklad).CmCelkom, 0).ToStringInvariant(2, 2))
    Else
      sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDoklad).FormaUhrady = eFormaUhrady.PlatobnaKarta, CType(pDoklad, tDoklad).Celkom, 0).ToStringInvariant(2, 2))
    End If
    sLine = sLine & "4;" 'Typ dobierky
    sLine = sLine & "1;" 'Stranu plati prijemca
    sLine = sLine & "0;" 'Sobotne dorucenie
    sLine = sLine & "0;" 'Spatny dokument
    sLine = sLine & "3;" 'Notifikacia
    sLine = sLine & "1;" 'Telefonicke avizo
    sLine = sLine & "expres;" 'Servis
    ' Insurance is Celkom capped at 350, taken from the domestic total even on foreign-currency
    ' documents. For example, 420.50 gives 350.00 and 120 gives 120.00.
    sLine = sLine & String.Format("{0};", If(CType(pDoklad, tDoklad).Celkom > 350, 350, CType(pDoklad, tDoklad).Celkom).ToStringInvariant(2, 2))
    ' The package's position comes first, followed by the invoice number as the reference number.
    sLine = sLine & String.Format("{0};", pPoradoveCislo)
    sLine = sLine & String.Format("{0};", CType(pDoklad, tDokladFS).CisloFa)
    sLine = sLine & ";" 'Datum vyzdvihnutia
    sLine = sLine & ";" 'Typ vzdialeneho vyzdvihnutia
    sLine = sLine & ";" 'Obsah vzdialeneho vyzdvihnutia
    sLine = sLine & "0;" 'Vraj 0
    ' Sender columns come from the own organization and its billing address. The country defaults
    ' to "SK", and missing phones or e-mail leave their fields empty.
    sLine = sLine & String.Format("{0};", VlastnaOrganizacia.Nazov)
    sLine = sLine & String.Format("{0};", If(VlastnaOrganizacia?.HlavnaOsoba?.CeleMenoBezFunkcie, String.Empty))
    sLine = sLine & String.Format("{0};", If(VlastnaOrganizacia.FakturacnaAdresa.Stat?.Skratka2, "SK"))
    sLine = sLine & String.Format("{0};", VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo)
    sLine = sLine & String.Format("{0};", VlastnaOrganizacia.FakturacnaAdresa.PSC.IbaCisla)
    sLine = sLine & String.Format("{0};", VlastnaOrganizacia.FakturacnaAdresa.Mesto)
    sLine = sLine & String.Format("{0};", If(VlastnaOrganizacia.Mobil?.Cislo, String.Empty).IbaCisla)
    sLine = sLine & String.Format("{0};", If(VlastnaOrganizacia.Telefon?.Cislo, String.Empty).IbaCisla)
    sLine = sLine & String.Format("{0};", If(VlastnaOrganizacia.Mail?.Cislo, String.Empty))
    Return sLine
  End Function

End Class
End Namespace
