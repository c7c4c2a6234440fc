' Writes one person's column of yearly data into the class's shared lXml writer. This covers
' identity, postal address, income, contributions, tax and bonus amounts, and month flags. There
' is a 2022 layout with "c5"-prefixed elements and a nested children list. There are 2021 and 2018
' layouts with a month-box row, and each has an all-empty counterpart that keeps the same element
' structure. Every method opens one element with StartElementText, writes its children in a fixed
' order and closes it with EndElement, so the caller must already have a parent element open.
' Nested helpers must be called between those two calls.
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Base.Resources
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam


#Region "Private attributes in Methods"

#End Region


#Region "Zdanovky"

#Region "2022"

#Region "RZD"

  ''' <summary>
  ''' Builds one "c5Stlpec" column from a yearly record. Zamestnanec must be a tOsoba, or every
  ''' CType here throws. Amounts are written with two decimals and a dot separator. The children
  ''' list is appended last, just before the column element is closed.
  ''' </summary>
  Private Sub NaplnStlpecRZDCast5Text2022(ByVal lRocneZD As tPamRocneZD, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

    lXml.StartElementText("c5Stlpec" & lCisloStlpca)

    ' Trim is called directly on RodneCislo and DICznec, so a Nothing value throws here rather
    ' than producing an empty element.
    lXml.ElementHodnotaText("c5RodneCislo", CType(lRocneZD.Zamestnanec, tOsoba).RodneCislo.Trim(), True)

    lXml.ElementHodnotaText("c5Ic", lRocneZD.Zamestnanec.DICznec.Trim(), True)
    lXml.ElementHodnotaText("c5priezvisko", CType(lRocneZD.Zamestnanec, tOsoba).Priezvisko, True)
    lXml.ElementHodnotaText("c5meno", CType(lRocneZD.Zamestnanec, tOsoba).Meno, True)

    ' Without a postal address, all four address elements are still written, but empty, and state
    ' falls back to the same fixed pair used below. The element set therefore never changes shape.
    If CType(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa IsNot Nothing Then
      lXml.ElementHodnotaText("c5ULica", CType(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Ulica, True)
      lXml.ElementHodnotaText("c5cislo", CType(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Orientacne, True)
      If String.IsNullOrEmpty(CType(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.PSC) Then
        lXml.ElementHodnotaText("c5psc", String.Empty, True)
      Else
        ' Spaces are removed from the postal code, so "811 01" is written as "81101". A null or
        ' empty code is written as an empty element instead of calling Replace on Nothing.
        lXml.ElementHodnotaText("c5psc", CType(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.PSC.Replace(" ", String.Empty), True)
      End If
      lXml.ElementHodnotaText("c5obec", CType(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Mesto, True)

      If CType(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat IsNot Nothing Then
        lXml.ElementHodnotaText("c5Stat", CType(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.Stat, True)
        lXml.ElementHodnotaText("c5kodStatu", CType(lRocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.StatKod, True)
      Else
        ' A missing state falls back to the fixed name/code pair. This call passes False as the
        ' third argument, unlike the filled branch.
        lXml.ElementHodnotaText("c5Stat", "Slovensko", False)
        lXml.ElementHodnotaText("c5kodStatu", "703", False)
      End If
    Else
      lXml.ElementHodnotaText("c5ULica", String.Empty, True)
      lXml.ElementHodnotaText("c5cislo", String.Empty, True)
      lXml.ElementHodnotaText("c5psc", String.Empty, True)
      lXml.ElementHodnotaText("c5obec", String.Empty, True)
      lXml.ElementHodnotaText("c5Stat", "Slovensko", False)
      lXml.ElementHodnotaText("c5kodStatu", "703", False)
    End If

    ' The custom format has no group separator, so the only comma it can produce is a culture
    ' decimal separator. Under a comma culture, 1234.5 becomes "1234,50" and then "1234.50". A
    ' negative value keeps its sign, for example "-25.40".
    lXml.ElementHodnotaText("c5R3a", lRocneZD.UhrnPrijmov.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("c5R3b", lRocneZD.PrijmyZamestnavatel.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("c5R4a", lRocneZD.Socialne.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("c5R4b", lRocneZD.Zdravotne.ToString("#############0.00").Replace(",", "."), True)

    ' This pattern has one fewer '#', but '#' placeholders left of the point never truncate
    ' digits. The output therefore matches the other amounts.
    lXml.ElementHodnotaText("c5R5", lRocneZD.ZnizenieNaDanovnika.ToString("############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("c5R6", lRocneZD.UhrnPreddavkovNaDan.ToString("#############0.00").Replace(",", "."), True)

    lXml.ElementHodnotaText("c5R7Suma", lRocneZD.ZnizenieNaManzelku.ToString("#############0.00").Replace(",", "."), True)


    lXml.ElementHodnotaText("c5R7SumaDds", lRocneZD.DoplnkoveDochSpor.ToString("#############0.00").Replace(",", "."), True)

    lXml.ElementHodnotaText("c5R8Suma", lRocneZD.NarokNaDBonus.ToString("#############0.00").Replace(",", "."), True)

    lXml.ElementHodnotaText("c5R8Deti", lRocneZD.PocetDeti, True)
    lXml.ElementHodnotaText("c5R9", lRocneZD.NarokNaBonusNaUroky.ToString("#############0.00").Replace(",", "."), True)

    ' c5R10 carries one signed figure. A non-zero NedoplatokDane is written as it is. Otherwise
    ' PreplatokDane is negated, so an overpayment of 25.40 becomes "-25.40". When both are zero,
    ' "0.00" is written.
    Dim lPreplatokDane As Decimal = 0
    If lRocneZD.NedoplatokDane <> Decimal.Zero Then
      lXml.ElementHodnotaText("c5R10", lRocneZD.NedoplatokDane.ToString("#############0.00").Replace(",", "."), True)
    Else
      lPreplatokDane = lRocneZD.PreplatokDane * (-1)
      lXml.ElementHodnotaText("c5R10", lPreplatokDane.ToString("#############0.00").Replace(",", "."), True)
    End If

    'Detí
    If lRocneZD.DetiDB.Count > 0 Then
      ' The detiZoznam element is emitted only when DetiDB has at least one entry. An empty
      ' collection leaves it out of the column entirely.
      NaplZoznamDetiPreDB2022(lRocneZD.DetiDB)
    End If

    lXml.EndElement()

  End Sub

  ''' <summary>
  ''' Writes a "detiZoznam" element with one "dietaUdaje" per child. Each entry holds the birth
  ''' number, the name and a "dietaMesiace" group of 13 month boxes. The opening and closing calls
  ''' are balanced per child.
  ''' </summary>
  Private Sub NaplZoznamDetiPreDB2022(in_Deti As ObneDor.Fw.Data.XPCollectionSun)

    lXml.StartElementText("detiZoznam")

    ' The loop variable is typed, so every item in the collection must be a tPamRocneZDDeti, or
    ' the cast fails mid-list.
    For Each lDieta As tPamRocneZDDeti In in_Deti

      lXml.StartElementText("dietaUdaje")
      lXml.ElementHodnotaText("dietaRodneCislo", lDieta.RodneCisloPreDB, True)
      lXml.ElementHodnotaText("dietaMenoPriezv", lDieta.DietaPreDB, True)

      'doplnenie mesiacov
      lXml.StartElementText("dietaMesiace")
      ' With a null RocneZD, the null-conditional yields Nothing, which If treats as False. Such
      ' children therefore take the Potvrdenie month source instead of the RZD one.
      If lDieta.RocneZD?.VykonatRZD Then
        NaplnJenotliveMesiaceDietaRZD2022(lDieta)
      Else
        NaplnJenotliveMesiaceDietaPotvrdenie2022(lDieta)
      End If
      lXml.EndElement()

      lXml.EndElement()
    Next

    lXml.EndElement()

  End Sub

  ''' <summary>
  ''' Writes box00 to box12 from the child's RZD month properties. When RZDdbPreMes00 equals 12,
  ''' box00 is "1" and every month box is forced to "0". Otherwise box00 is "0", and each month is
  ''' read by name, for example i = 3 reads "RZDdbPreMes03" into box03.
  ''' </summary>
  Private Sub NaplnJenotliveMesiaceDietaRZD2022(lDieta As tPamRocneZDDeti)
    If lDieta.RZDdbPreMes00 = 12 Then
      lXml.ElementHodnotaText("box00", "1", True)
      For i As Integer = 1 To 12
        lXml.ElementHodnotaText("box" & i.ToString.PadLeft(2, "0"), "0", True)
      Next
    Else
      lXml.ElementHodnotaText("box00", "0", True)
      For i As Integer = 1 To 12
        ' The property name is built as a string and resolved at run time. Renaming RZDdbPreMes01
        ' to RZDdbPreMes12 would compile but break here. Each value must also convert with CBool.
        lXml.ElementHodnotaText("box" & i.ToString.PadLeft(2, "0"),
                                    If(CBool(lDieta.GetMemberValue("RZDdbPreMes" & i.ToString.PadLeft(2, "0"))), "1", "0"), True)
      Next
    End If
  End Sub

  ''' <summary>
  ''' Same box layout as the RZD variant, but the data comes from DBMes00 and the DBMes01 to DBMes12
  ''' properties. DBMes00 equal to 12 again means box00 = "1" and all month boxes "0".
  ''' </summary>
  Private Sub NaplnJenotliveMesiaceDietaPotvrdenie2022(lDieta As tPamRocneZDDeti)
    If lDieta.DBMes00 = 12 Then
      lXml.ElementHodnotaText("box00", "1", True)
      For i As Integer = 1 To 12
        lXml.ElementHodnotaText("box" & i.ToString.PadLeft(2, "0"), "0", True)
      Next
    Else
      lXml.ElementHodnotaText("box00", "0", True)
      For i As Integer = 1 To 12
        lXml.ElementHodnotaText("box" & i.ToString.PadLeft(2, "0"),
                                 If(CBool(lDieta.GetMemberValue("DBMes" & i.ToString.PadLeft(2, "0"))), "1", "0"), True)
      Next
    End If
  End Sub

#End Region

#End Region

#Region "2021"

#Region "RZD"

  ''' <summary>
  ''' Writes one "stlpec" column from an income record in the 2021 layout. This layout includes the
  ''' "ic" element, unlike the 2018 one, and ends with the r8 months computed from Nczd.
  ''' </summary>
  Private Sub NaplnStlpecRZDCast4Text2021(ByVal lPrijemRZD As tPamRocneZDPrijmy, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

    lXml.StartElementText("stlpec" & lCisloStlpca)

    lXml.ElementHodnotaText("rodneCislo", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).RodneCislo.Trim(), True)
    lXml.ElementHodnotaText("ic", lPrijemRZD.RocneZD.Zamestnanec.DICznec.Trim(), True)
    ' An unset birth date (Date.MinValue) is written as an empty element. A set one is written as
    ' dd.MM.yyyy, and the third argument differs between the two cases.
    If CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).DatumNarodenia <> Date.MinValue Then lXml.ElementHodnotaText("datumNarodenia", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy"), False) _
    Else lXml.ElementHodnotaText("datumNarodenia", String.Empty, True)

    lXml.ElementHodnotaText("priezvisko", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).Priezvisko, True)
    lXml.ElementHodnotaText("meno", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).Meno, True)

    If CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa IsNot Nothing Then
      lXml.ElementHodnotaText("ulica", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Ulica, True)
      lXml.ElementHodnotaText("cislo", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Orientacne, True)
      ' The postal code is written as stored, spaces included, unlike the 2022 column.
      lXml.ElementHodnotaText("psc", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.PSC, True)
      lXml.ElementHodnotaText("obec", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Mesto, True)

      If CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat IsNot Nothing Then
        lXml.ElementHodnotaText("stat", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.Stat, True)
        lXml.ElementHodnotaText("kodStatu", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.StatKod, True)
      Else
        lXml.ElementHodnotaText("stat", "Slovensko", False)
        lXml.ElementHodnotaText("kodStatu", "703", False)
      End If
    Else
      lXml.ElementHodnotaText("ulica", String.Empty, True)
      lXml.ElementHodnotaText("cislo", String.Empty, True)
      lXml.ElementHodnotaText("psc", String.Empty, True)
      lXml.ElementHodnotaText("obec", String.Empty, True)
      lXml.ElementHodnotaText("stat", "Slovensko", False)
      lXml.ElementHodnotaText("kodStatu", "703", False)
    End If

    lXml.ElementHodnotaText("r3a", lPrijemRZD.Prijem.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r3b", lPrijemRZD.PrijemDohoda.ToString("#############0.00").Replace(",", "."), True)


    ' The r4 group emits one box per character of MesiaceZuctovania, numbered from box00. A
    ' 13-character string therefore gives box00 to box12.
    lXml.StartElementText("r4")

    Dim lCount As Integer
    Dim lPom As Char
    Dim lArr As Char() = Nothing

    ReDim Preserve lArr(lPrijemRZD.MesiaceZuctovania.Length)

    lArr = lPrijemRZD.MesiaceZuctovania.ToCharArray()
    lCount = 0
    ' The first character decides the mode for the whole row. An empty MesiaceZuctovania has no
    ' element 0 and throws here.
    lPom = lArr(0)

    ' If the first character is "1", box00 is "1" and every later box is "0", whatever the string
    ' holds. Otherwise each character is copied as is: "0110000000000" gives box00=0, box01=1,
    ' box02=1, and box03 to box12=0.
    For Each value As Char In lArr
      If lPom = "1" Then
        If lCount = 0 Then
          lXml.ElementHodnotaText("box0" & lCount.ToString, "1", True)
        Else
          ' Indexes 10 and above drop the extra leading zero, so names run box09, box10, box11 and
          ' stay two-digit.
          If lCount > 9 Then
            lXml.ElementHodnotaText("box" & lCount.ToString, "0", True)
          Else
            lXml.ElementHodnotaText("box0" & lCount.ToString, "0", True)
          End If

        End If

      Else
        If lCount > 9 Then
          lXml.ElementHodnotaText("box" & lCount.ToString, value.ToString(), True)
        Else
          lXml.ElementHodnotaText("box0" & lCount.ToString, value.ToString(), True)
        End If
      End If
      lCount = lCount + 1
    Next

    lXml.EndElement()


    lXml.ElementHodnotaText("r5a", lPrijemRZD.Socialne.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r5b", lPrijemRZD.Zdravotne.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r6", lPrijemRZD.PreddavokDan.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r7suma", lPrijemRZD.DanovyBonus.ToString("#############0.00").Replace(",", "."), True)

    ' When there is no bonus amount, the child count is forced to "0" even if PocetDeti is set.
    If lPrijemRZD.DanovyBonus = Decimal.Zero Then
      lXml.ElementHodnotaText("r7deti", "0", True)
    Else
      lXml.ElementHodnotaText("r7deti", lPrijemRZD.PocetDeti, True)
    End If

    If lPrijemRZD.UplatnujeNCZD = True Then
      lXml.ElementHodnotaText("r8ano", "1", False)

      Dim lRok = lPrijemRZD.Rok
      Select Case lRok
        Case Is >= 2021
          Dim lPocetMes381 As Integer
          ' The month count is Nczd divided by the fixed 381.61, rounded by CInt to the nearest
          ' integer, with halves going to even. For example, 4579.32 / 381.61 = 12 and 2289.66
          ' gives 6.
          lPocetMes381 = CInt(Convert.ToDouble(lPrijemRZD.Nczd) / 381.61)
          lXml.ElementHodnotaText("r8pm", lPocetMes381, True)
        ' Records before 2021 still claim NCZD but always report zero months in this layout.
        Case Else
          lXml.ElementHodnotaText("r8pm", "0", False)
      End Select

    Else
      lXml.ElementHodnotaText("r8ano", "0", False)
      lXml.ElementHodnotaText("r8pm", "0", False)
    End If

    lXml.EndElement()

  End Sub

  ''' <summary>
  ''' Writes the 2018-layout column. It is the same as the 2021 one except that there is no "ic"
  ''' element and r8pm depends on the year band.
  ''' </summary>
  Private Sub NaplnStlpecRZDCast4Text2018(ByVal lPrijemRZD As tPamRocneZDPrijmy, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

    lXml.StartElementText("stlpec" & lCisloStlpca)

    lXml.ElementHodnotaText("rodneCislo", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).RodneCislo.Trim(), True)
    If CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).DatumNarodenia <> Date.MinValue Then lXml.ElementHodnotaText("datumNarodenia", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy"), False) _
    Else lXml.ElementHodnotaText("datumNarodenia", String.Empty, True)

    lXml.ElementHodnotaText("priezvisko", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).Priezvisko, True)
    lXml.ElementHodnotaText("meno", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).Meno, True)

    If CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa IsNot Nothing Then
      lXml.ElementHodnotaText("ulica", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Ulica, True)
      lXml.ElementHodnotaText("cislo", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Orientacne, True)
      lXml.ElementHodnotaText("psc", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.PSC, True)
      lXml.ElementHodnotaText("obec", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Mesto, True)

      If CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat IsNot Nothing Then
        lXml.ElementHodnotaText("stat", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.Stat, True)
        lXml.ElementHodnotaText("kodStatu", CType(lPrijemRZD.RocneZD.Zamestnanec, tOsoba).PostovaAdresa.Stat.StatKod, True)
      Else
        lXml.ElementHodnotaText("stat", "Slovensko", False)
        lXml.ElementHodnotaText("kodStatu", "703", False)
      End If
    Else
      lXml.ElementHodnotaText("ulica", String.Empty, True)
      lXml.ElementHodnotaText("cislo", String.Empty, True)
      lXml.ElementHodnotaText("psc", String.Empty, True)
      lXml.ElementHodnotaText("obec", String.Empty, True)
      lXml.ElementHodnotaText("stat", "Slovensko", False)
      lXml.ElementHodnotaText("kodStatu", "703", False)
    End If

    lXml.ElementHodnotaText("r3a", lPrijemRZD.Prijem.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r3b", lPrijemRZD.PrijemDohoda.ToString("#############0.00").Replace(",", "."), True)


    lXml.StartElementText("r4")

    Dim lCount As Integer
    Dim lPom As Char
    Dim lArr As Char() = Nothing

    ReDim Preserve lArr(lPrijemRZD.MesiaceZuctovania.Length)

    lArr = lPrijemRZD.MesiaceZuctovania.ToCharArray()
    lCount = 0
    lPom = lArr(0)

    For Each value As Char In lArr
      If lPom = "1" Then
        If lCount = 0 Then
          lXml.ElementHodnotaText("box0" & lCount.ToString, "1", True)
        Else
          If lCount > 9 Then
            lXml.ElementHodnotaText("box" & lCount.ToString, "0", True)
          Else
            lXml.ElementHodnotaText("box0" & lCount.ToString, "0", True)
          End If

        End If

      Else
        If lCount > 9 Then
          lXml.ElementHodnotaText("box" & lCount.ToString, value.ToString(), True)
        Else
          lXml.ElementHodnotaText("box0" & lCount.ToString, value.ToString(), True)
        End If
      End If
      lCount = lCount + 1
    Next

    lXml.EndElement()


    lXml.ElementHodnotaText("r5a", lPrijemRZD.Socialne.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r5b", lPrijemRZD.Zdravotne.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r6", lPrijemRZD.PreddavokDan.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r7suma", lPrijemRZD.DanovyBonus.ToString("#############0.00").Replace(",", "."), True)

    If lPrijemRZD.DanovyBonus = Decimal.Zero Then
      lXml.ElementHodnotaText("r7deti", "0", True)
    Else
      lXml.ElementHodnotaText("r7deti", lPrijemRZD.PocetDeti, True)
    End If

    If lPrijemRZD.UplatnujeNCZD = True Then
      lXml.ElementHodnotaText("r8ano", "1", False)

      Dim lRok = lPrijemRZD.Rok
      Select Case lRok
        ' Cases are tested top-down, so 2020 and later use 367.85 and 2019 alone uses 328.11. For
        ' example, 3937.32 / 328.11 = 12. Earlier years count months instead.
        Case Is >= 2020
          Dim lPocetMes367 As Integer
          lPocetMes367 = CInt(Convert.ToDouble(lPrijemRZD.Nczd) / 367.85)
          lXml.ElementHodnotaText("r8pm", lPocetMes367, True)
        Case Is >= 2019
          Dim lPocetMes328 As Integer
          lPocetMes328 = CInt(Convert.ToDouble(lPrijemRZD.Nczd) / 328.11)
          lXml.ElementHodnotaText("r8pm", lPocetMes328, True)
        Case Else
          Dim lPocetMesiacov = 0
          ' A leading "1" counts as a full 12 months. Otherwise characters 1 to 12 are counted, so
          ' MesiaceZuctovania must be at least 13 characters long, or Substring throws.
          If lPrijemRZD.MesiaceZuctovania.Substring(0, 1) = "1" Then
            lPocetMesiacov = 12
          Else
            For i As Integer = 1 To 12
              If lPrijemRZD.MesiaceZuctovania.Substring(i, 1) = "1" Then
                lPocetMesiacov += 1
              End If
            Next
          End If

          ' A non-zero PocetMesiacov takes precedence over the counted months and is capped at 12.
          ' For example, 14 is written as "12" and 7 as "7".
          If lPrijemRZD.PocetMesiacov = 0 Then
            If lPocetMesiacov > 12 Then
              lPocetMesiacov = 12
            End If
            lXml.ElementHodnotaText("r8pm", lPocetMesiacov, True)
          Else
            lXml.ElementHodnotaText("r8pm", IIf(lPrijemRZD.PocetMesiacov > 12, "12", CStr(lPrijemRZD.PocetMesiacov)).ToString(), True)
          End If

      End Select

    Else
      lXml.ElementHodnotaText("r8ano", "0", False)
      lXml.ElementHodnotaText("r8pm", "0", False)
    End If

    lXml.EndElement()

  End Sub

  ''' <summary>
  ''' Writes an empty 2021-layout column with exactly the elements and order of the filled one,
  ''' including "ic". Every value is String.Empty.
  ''' </summary>
  Private Sub NaplnStlpecRZDCast4Text2021Prazdny(ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

    lXml.StartElementText("stlpec" & lCisloStlpca)

    lXml.ElementHodnotaText("rodneCislo", String.Empty, True)
    lXml.ElementHodnotaText("ic", String.Empty, True)
    lXml.ElementHodnotaText("datumNarodenia", String.Empty, True)
    lXml.ElementHodnotaText("priezvisko", String.Empty, True)
    lXml.ElementHodnotaText("meno", String.Empty, True)
    lXml.ElementHodnotaText("ulica", String.Empty, True)
    lXml.ElementHodnotaText("cislo", String.Empty, True)
    lXml.ElementHodnotaText("psc", String.Empty, True)
    lXml.ElementHodnotaText("obec", String.Empty, True)
    lXml.ElementHodnotaText("stat", String.Empty, True)
    lXml.ElementHodnotaText("kodStatu", String.Empty, True)

    lXml.ElementHodnotaText("r3a", String.Empty, True)
    lXml.ElementHodnotaText("r3b", String.Empty, True)

    lXml.StartElementText("r4")

    ' The loop runs from 0 to 12 inclusive, giving the 13 boxes box00 to box12, which match the
    ' 13-character month row of a filled column.
    For i As Integer = 0 To 12
      lXml.ElementHodnotaText("box" & i.ToString.PadLeft(2, "0"), String.Empty, True)
    Next

    lXml.EndElement()

    lXml.ElementHodnotaText("r5a", String.Empty, True)
    lXml.ElementHodnotaText("r5b", String.Empty, True)
    lXml.ElementHodnotaText("r6", String.Empty, True)
    lXml.ElementHodnotaText("r7suma", String.Empty, True)
    lXml.ElementHodnotaText("r7deti", String.Empty, True)
    lXml.ElementHodnotaText("r8ano", String.Empty, True)
    lXml.ElementHodnotaText("r8pm", String.Empty, True)

    lXml.EndElement()

  End Sub

  ''' <summary>
  ''' Writes an empty 2018-layout column. It matches the filled 2018 column in element order and
  ''' omits "ic", with all values empty and 13 empty month boxes.
  ''' </summary>
  Private Sub NaplnStlpecRZDCast4Text2018Prazdny(ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

    lXml.StartElementText("stlpec" & lCisloStlpca)

    lXml.ElementHodnotaText("rodneCislo", String.Empty, True)
    lXml.ElementHodnotaText("datumNarodenia", String.Empty, True)
    lXml.ElementHodnotaText("priezvisko", String.Empty, True)
    lXml.ElementHodnotaText("meno", String.Empty, True)
    lXml.ElementHodnotaText("ulica", String.Empty, True)
    lXml.ElementHodnotaText("cislo", String.Empty, True)
    lXml.ElementHodnotaText("psc", String.Empty, True)
    lXml.ElementHodnotaText("obec", String.Empty, True)
    lXml.ElementHodnotaText("stat", String.Empty, True)
    lXml.ElementHodnotaText("kodStatu", String.Empty, True)

    lXml.ElementHodnotaText("r3a", String.Empty, True)
    lXml.ElementHodnotaText("r3b", String.Empty, True)

    lXml.StartElementText("r4")

    For i As Integer = 0 To 12
      lXml.ElementHodnotaText("box" & i.ToString.PadLeft(2, "0"), String.Empty, True)
    Next

    lXml.EndElement()

    lXml.ElementHodnotaText("r5a", String.Empty, True)
    lXml.ElementHodnotaText("r5b", String.Empty, True)
    lXml.ElementHodnotaText("r6", String.Empty, True)
    lXml.ElementHodnotaText("r7suma", String.Empty, True)
    lXml.ElementHodnotaText("r7deti", String.Empty, True)
    lXml.ElementHodnotaText("r8ano", String.Empty, True)
    lXml.ElementHodnotaText("r8pm", String.Empty, True)

    lXml.EndElement()

  End Sub

#End Region

#End Region

#End Region


End Class
End Namespace
