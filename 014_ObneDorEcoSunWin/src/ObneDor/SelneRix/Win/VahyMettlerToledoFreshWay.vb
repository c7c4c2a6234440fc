' Builds XML command documents for a scale and delivers them by writing a file into a configured
' folder and running an external executable on it. Inicializacia checks the settings and fills the
' file and folder fields that every later send depends on. ExportKartyVsetko, NastavitDatumCas and
' VymazatVsetkyPLU each build an XML string and pass it to UlozenieOdoslanieXML. Each reports
' success when that step leaves no critical entry in the error list. The send step writes the
' request, removes the old status file, runs the executable and then reads the status file back.
Imports ObneDor.EcoSun.Win
Imports System.IO
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.SelneRix.Data.CenyNaKarte

Namespace Global.ObneDor.SelneRix.Win
Public Class VahyMettlerToledoFreshWay
  Inherits Vahy

  ''' <summary>
  ''' Path of the executable that carries the request to the scale; it is set only by a successful
  ''' Inicializacia.
  ''' </summary>
  Private TransUC3 As FileInfo

  Private AdresarRoot As DirectoryInfo
  ''' <summary>
  ''' Folder for the request, response and status files; ExportKartyVsetko treats Nothing here as a
  ''' failed initialization.
  ''' </summary>
  Private AdresarExport As DirectoryInfo

  Sub New(ByVal pADE As AplikaciaDataSelnerix)
    MyBase.New(pADE, Nothing)
  End Sub

  ''' <summary>
  ''' The result starts as the base class result, and any failed check below overrides it with False
  ''' and an error message. When every check passes, the base result stands and AdresarExport is
  ''' set.
  ''' </summary>
  Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
    Inicializacia = MyBase.Inicializacia(pChyba)

    If ADE.Nastavenia.Pocitac.MettlerToledoTransUC3.IsEmpty Then
      pChyba = "Nie je nastavená cesta pre TransUC3 synchronizátor!"
      Return False
    Else
      TransUC3 = New FileInfo(ADE.Nastavenia.Pocitac.MettlerToledoTransUC3)
      If Not TransUC3.Exists Then
        pChyba = $"Neexistuje súbor ""{TransUC3.FullName}"" (TransUC3 synchronizátor)!"
        Return False
      End If
    End If

    If ADE.Nastavenia.Pocitac.MettlerToledoAdresar.IsEmpty Then
      pChyba = "Nie je nastavený adresár pre synchronizáciu!"
      Return False
    Else
      AdresarRoot = New DirectoryInfo(ADE.Nastavenia.Pocitac.MettlerToledoAdresar)
      If Not AdresarRoot.Exists Then
        pChyba = $"Neexistuje adresár ""{AdresarRoot.FullName}"" (Adresár synchronizácie)!"
        Return False
      End If
    End If

    ' Exportný adresár je rovnaký ako Root
    AdresarExport = New DirectoryInfo(AdresarRoot.FullName)
  End Function

  ''' <summary>
  ''' Returns True only if no critical entry was collected. A card with a zero or negative price
  ''' adds a critical entry but is still written to the file.
  ''' </summary>
  Overrides Function ExportKartyVsetko(ByVal pSkladOid As Guid, ByRef pChyby As List(Of ListRiadok)) As Boolean
    pChyby.Clear()

    If AdresarExport Is Nothing Then
      pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = "Chybná inicializácia!"})
      Return False
    End If

    If Not Subory.AdresarKontrolaVytvor(AdresarExport.FullName, True) Then
      pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Nie je možné vytvoriť adresár: ""{AdresarExport.FullName}""!"})
      Return False
    End If

    Dim sklad As tSklad = Uow.FindObjectByOid(Of tSklad)(pSkladOid, False)
    If sklad Is Nothing Then
      pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Neexistuje sklad s Oid = ""{pSkladOid}""!"})
      Return False
    End If

    ' Only cards of the given store with a nonzero PLU are taken, sorted by PLU, and only their
    ' Oids are collected; each card is looked up again inside the two passes below.
    Dim karty As IQueryable(Of tKartaSkladova) = New XPQuery(Of tKartaSkladova)(Uow)
    karty = karty.Where(Function(kar) kar.Sklad.Oid = sklad.Oid And kar.CisloPLU <> 0)
    karty = karty.OrderBy(Function(kar) kar.CisloPLU)
    Dim kartysG = karty.Select(Function(kar) kar.Oid).ToList

    Dim cenaKarta As New CenyNaKarte(False) With {
      .ZaDatum = Now.Date,
      .CenovaHladina = ADE.Nastavenia.Pocitac.MettlerToledoCena,
      .CenaVypocet = eDphVypocet.Zhora,
      .SkladNeviazany = sklad.Neviazany
    }
    ' The price helper is attached to the unit of work and prepared before any card's
    ' PlatnaCenaSDPH is read in the loop.
    Uow.PomocnyObjekt = cenaKarta
    cenaKarta.PripravPoliaPreCenuKarty(Uow)

    ' The maximum is twice the card count because both passes advance the same counter once per
    ' card. Skipped cards count too, so the bar ends exactly at the maximum.
    AplikaciaWin.SplashInit(kartysG.Count * 2, "Váha Mettler Toledo, aktualizácia kariet", String.Empty, String.Empty, True, False)

    Dim vystup As New StringWriter
    vystup.WriteLine("<?xml version=""1.0"" encoding=""UTF-16"" ?>")
    vystup.WriteLine("<scaledata>")
    vystup.WriteLine($"{TAB}<date_times>")
    vystup.WriteLine($"{TAB}{TAB}<date_time mode=""write"">")
    vystup.WriteLine($"{TAB}{TAB}</date_time>")
    vystup.WriteLine($"{TAB}</date_times>")

    Dim poradie As Integer
    Dim karta As tKartaSkladova
    Dim cena As Decimal

    vystup.WriteLine($"{TAB}<articles>")
    For Each KG As Guid In kartysG
      poradie += 1
      karta = Uow.FindObjectByOid(Of tKartaSkladova)(KG, False)
      If karta?.Katalog Is Nothing Then Continue For
      AplikaciaWin.SplashUpdate(karta.Katalog.Nazov, String.Empty, poradie, False)

      cena = karta.PlatnaCenaSDPH
      vystup.WriteLine($"{TAB}{TAB}<article mode=""write"">")
      PridajVystupRiadok(vystup, "department_no", "1")
      PridajVystupRiadok(vystup, "plu_no", karta.CisloPLU.ToString)
      PridajVystupRiadok(vystup, "name", karta.Katalog.Nazov)
      ' The formatted price has its decimal point removed, so a value formatted as "12.50" is sent
      ' as "1250".
      PridajVystupRiadok(vystup, "price1", cena.ToStringInvariant(2, 2).Replace(".", ""))
      PridajVystupRiadok(vystup, "uan", VratUAN(karta.CisloPLU))
      vystup.WriteLine($"{TAB}{TAB}</article>")
      If cena <= 0 Then pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Chybná cena: ""{karta.Katalog.Cislo} - {karta.Katalog.Nazov}""!"})
    Next
    vystup.WriteLine($"{TAB}</articles>")

    Dim zlozenie As String

    vystup.WriteLine($"{TAB}<articles_ingredients>")
    For Each KG In kartysG
      poradie += 1
      karta = Uow.FindObjectByOid(Of tKartaSkladova)(KG, False)
      If karta?.Katalog Is Nothing Then Continue For
      AplikaciaWin.SplashUpdate(karta.Katalog.Nazov, String.Empty, poradie, False)

      ' Cards whose composition text comes out empty get no ingredient element at all.
      zlozenie = VratZlozenie(karta)
      If zlozenie.IsEmpty Then Continue For

      vystup.WriteLine($"{TAB}{TAB}<article_ingredient mode=""write"">")
      PridajVystupRiadok(vystup, "department_no", "1")
      PridajVystupRiadok(vystup, "plu_no", karta.CisloPLU.ToString)
      PridajVystupRiadok(vystup, "ingredients_no", "1")
      PridajVystupRiadok(vystup, "ingredients", zlozenie)
      vystup.WriteLine($"{TAB}{TAB}</article_ingredient>")
    Next
    vystup.WriteLine($"{TAB}</articles_ingredients>")

    vystup.WriteLine("</scaledata>")

    AplikaciaWin.SplashClose(False)

    UlozenieOdoslanieXML(vystup.ToString, "Export kariet bol úspešný.", pChyby)

    Return (From li In pChyby Where li.Typ = ErrorType.Critical).Count = 0
  End Function

  ''' <summary>
  ''' Sends only an empty date_time write element, the same block that also opens the card export.
  ''' It relies on a prior successful Inicializacia, as UlozenieOdoslanieXML uses AdresarExport and
  ''' TransUC3.
  ''' </summary>
  Function NastavitDatumCas(ByRef pChyby As List(Of ListRiadok)) As Boolean
    pChyby.Clear()

    Dim vystup As New StringWriter
    vystup.WriteLine("<?xml version=""1.0"" encoding=""UTF-16"" ?>")
    vystup.WriteLine("<scaledata>")

    vystup.WriteLine($"{TAB}<date_times>")
    vystup.WriteLine($"{TAB}{TAB}<date_time mode=""write"">")
    vystup.WriteLine($"{TAB}{TAB}</date_time>")
    vystup.WriteLine($"{TAB}</date_times>")

    vystup.WriteLine("</scaledata>")

    UlozenieOdoslanieXML(vystup.ToString, "Nastavenie dátumu a času bolo úspešné.", pChyby)

    Return (From li In pChyby Where li.Typ = ErrorType.Critical).Count = 0
  End Function

  ''' <summary>
  ''' Sends one article in "deleteall" mode for department 1 with an empty plu_no, without touching
  ''' the card data.
  ''' </summary>
  Function VymazatVsetkyPLU(ByRef pChyby As List(Of ListRiadok)) As Boolean
    pChyby.Clear()

    Dim vystup As New StringWriter
    vystup.WriteLine("<?xml version=""1.0"" encoding=""UTF-16"" ?>")
    vystup.WriteLine("<scaledata>")

    vystup.WriteLine($"{TAB}<articles>")
    vystup.WriteLine($"{TAB}{TAB}<article mode=""deleteall"">")
    vystup.WriteLine($"{TAB}{TAB}{TAB}<department_no>1</department_no>")
    vystup.WriteLine($"{TAB}{TAB}{TAB}<plu_no/>")
    vystup.WriteLine($"{TAB}{TAB}</article>")
    vystup.WriteLine($"{TAB}</articles>")

    vystup.WriteLine("</scaledata>")

    UlozenieOdoslanieXML(vystup.ToString, "Vymazanie všetkých PLU bolo úspešné.", pChyby)

    Return (From li In pChyby Where li.Typ = ErrorType.Critical).Count = 0
  End Function

  ''' <summary>
  ''' Adds exactly one entry to pChyby on each path: a critical one for a failed write, a failed
  ''' delete, a missing status file or a reported exception, and otherwise an information entry
  ''' carrying pOznamOK.
  ''' </summary>
  Private Sub UlozenieOdoslanieXML(pXML As String, pOznamOK As String, ByRef pChyby As List(Of ListRiadok))
    Dim chyba As String = String.Empty
    Dim chystatus As String = String.Empty
    Dim stav As String
    Dim chystav As String = String.Empty

    Dim subVaha As New FileInfo(Path.Combine(AdresarExport.FullName, $"vaha.xml"))
    Dim suborOdpoved As New FileInfo(Path.Combine(AdresarExport.FullName, $"odpoved.xml"))
    Dim subORStatus As New FileInfo(Path.Combine(AdresarExport.FullName, $"odpoved_Status.xml"))

    ' Uloz xml vstup:
    Try
      ' Encoding.Unicode writes UTF-16, which matches the encoding named in the XML declaration
      ' built by the callers.
      Global.ObneDor.EcoSun.Win.My.Computer.FileSystem.WriteAllText(subVaha.FullName, pXML, False, System.Text.Encoding.Unicode)
    Catch ex As Exception
      chyba = ex.Message
    End Try

    If chyba.IsNotEmpty Then
      pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Chyba uloženia: ""{chyba}""!"})
      Exit Sub

    Else
      chyba = String.Empty
      ' Vymaz stavovy subor:
      If subORStatus.Exists Then
        Try
          ' Removing the previous status file ensures that a status file found after the run was
          ' produced by this run.
          subORStatus.Delete()
        Catch ex As Exception
          chyba = ex.Message
        End Try
      End If
      If chyba.IsNotEmpty Then
        pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Chyba vymazania: ""{chyba}""!"})
        Exit Sub

      Else

        ' Spust program a cakaj na dokoncenie:
        SpolFun.WaitForStartApp(True, "Komunikácia s váhou...", "ČP", Nothing, Nothing, False)

        Systemove.Spust(TransUC3.FullName, ProcessWindowStyle.Hidden, True, False, $"-i""{subVaha.FullName}""", $"-o""{suborOdpoved.FullName}""")

        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        ' Skontroluj status:
        subORStatus.Refresh()
        ' A status file without the word "exception" counts as success. One that contains it but
        ' yields neither error tag also falls through to success.
        If subORStatus.Exists Then
          stav = Subory.FileToStr(subORStatus.FullName)
          If stav.IsNotEmpty AndAlso stav.ToLower.Contains("exception") Then
            SpracujStatusChyba(stav, chystatus, chystav)
            If chystatus.IsNotEmpty Or chystav.IsNotEmpty Then
              pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Chyba pri komunikácii, kód: ""{chystatus}"", popis: ""{chystav}""!"})
              Exit Sub
            End If
          End If
        Else
          pChyby.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = $"Žiadna odpoveď, chýba súbor: ""{subORStatus.FullName}""!"})
          Exit Sub
        End If
        ' Je vsetko vporiadku ...
        pChyby.Add(New ListRiadok With {.Typ = ErrorType.Information, .Text = pOznamOK})
      End If
    End If
  End Sub

  Private Sub SpracujStatusChyba(pStatus As String, ByRef pKod As String, ByRef pChyba As String)
    pKod = VratHodnotu(pStatus, "error_no")
    pChyba = VratHodnotu(pStatus, "error")
  End Sub

  ''' <summary>
  ''' Returns the text between the first opening and first closing tag of that name, or empty if
  ''' either is missing. For "&lt;error_no&gt;5&lt;/error_no&gt;" with tag "error_no" (length 8),
  ''' the start is 0+8+2=10 and the length is 11-0-8-2=1, giving "5". The search for "&lt;error&gt;"
  ''' does not match "&lt;error_no&gt;", because the closing bracket is part of the searched text.
  ''' </summary>
  Private Function VratHodnotu(pXML As String, pTag As String) As String
    Dim L As Integer = pTag.Length
    Dim index As Integer = pXML.IndexOf($"<{pTag}>")
    Dim index2 As Integer = pXML.IndexOf($"</{pTag}>")

    If index = -1 Or index2 = -1 Then
      Return String.Empty
    Else
      Return pXML.Substring(index + pTag.Length + 2, index2 - index - pTag.Length - 2)
    End If
  End Function

  ''' <summary>
  ''' The prefix falls back to "28" when it is not set. The PLU is padded to at least four digits
  ''' but never cut, so PLU 7 gives "280007" and PLU 12345 gives "2812345".
  ''' </summary>
  Private Function VratUAN(pPLU As Integer) As String
    Dim ret As String = If(ADE.Nastavenia.Pocitac.MettlerToledoPrefix.IsNotEmpty, ADE.Nastavenia.Pocitac.MettlerToledoPrefix, "28")

    Return $"{ret}{pPLU.ToString.PadLeft(4, "0"c)}"
  End Function

  ''' <summary>
  ''' The default of three tabs places the element inside the article element, which sits two tabs
  ''' deep.
  ''' </summary>
  Private Sub PridajVystupRiadok(ByRef pVystup As StringWriter, pTag As String, pHodnota As String, Optional pPocetTAB As Integer = 3)
    pVystup.WriteLine($"{StrDup(pPocetTAB, TAB)}<{pTag}>{pHodnota}</{pTag}>")
  End Sub

  ''' <summary>
  ''' Lines are added only for parts that are filled in. Angle brackets are replaced so the text
  ''' cannot open or close tags inside the ingredients element, and CR and LF characters are trimmed
  ''' from both ends.
  ''' </summary>
  Private Function VratZlozenie(pKarta As tKartaSkladova) As String
    Dim vystup As New StringWriter
    If pKarta.Katalog.Popis.IsNotEmpty Then vystup.WriteLine(pKarta.Katalog.Popis)
    If pKarta.Katalog.Zlozenie.IsNotEmpty Then
      vystup.WriteLine("Zloženie:")
      vystup.WriteLine(pKarta.Katalog.Zlozenie)
    End If
    If pKarta.Katalog.Vyrobca IsNot Nothing Then vystup.WriteLine($"Výrobca: {pKarta.Katalog.Vyrobca.Nazov}")
    If pKarta.Katalog.KrajinaPovodu IsNot Nothing Then vystup.WriteLine($"Krajina pôvodu: {pKarta.Katalog.KrajinaPovodu.Stat}")
    If pKarta.Katalog.SkladovanieTeplota.IsNotEmpty Then vystup.WriteLine($"Skladovať pri teplote: {pKarta.Katalog.SkladovanieTeplota}")

    Return vystup.ToString.Replace("<", "&lt;").Replace(">", "&gt;").Trim(vbCrLf.ToCharArray)
  End Function

  ''' <summary>
  ''' The function returns True when the setting is on; otherwise it returns the default value,
  ''' False.
  ''' </summary>
  Public Shared Function VratJeZapnuty(pADE As AplikaciaDataSelnerix) As Boolean
    If pADE.Nastavenia.Pocitac.MettlerToledoFreshWayZapnuty Then Return True
  End Function

End Class
End Namespace
