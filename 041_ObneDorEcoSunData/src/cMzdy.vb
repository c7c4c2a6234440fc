' Defines three value types that carry data between other parts of the program and compute nothing
' themselves. The first holds identifiers, a name, a start and end Date and several amounts, and
' the second pairs two results whose types are defined elsewhere. The third is a wide row that
' joins a month and year selection with payout amounts and many Decimal figures. The import lets
' names from ObneDor.Fw be used without qualification.
Imports ObneDor.Fw

Public Structure ZozZamestnancov


  Public Property OSC As Integer

  Public Property Oid As Guid

  Public Property Cislo As Integer

  Public Property PriezviskoMenoTitul As String

  Public Property Zaciatok As Date
  ''' <summary>
  ''' Date properties default to Date.MinValue, so an unassigned Koniec cannot be told apart from
  ''' one explicitly set to that value.
  ''' </summary>
  Public Property Koniec As Date
  Public Property TypZamestnancaSPcislo As Integer
  Public Property TypPracovnehoPomeru As EnumPracovnyPomerTyp
  Public Property DruhZamestnania As String
  Public Property RodneCislo As String

  Public Property NaPrikaze As Decimal
  Public Property NaUcet As Decimal
  Public Property NaZalohu As Decimal
  Public Property UvazokHodin As Decimal
  Public Property UvazokHodinZP As Decimal

End Structure


Public Structure Dochadzka

  Public Property VypocitaneMzdy As tPamMzdyVypocet

  Public Property utf As tPamDochVyhodnotenie

End Structure

''' <summary>
''' Because SelectData is a Structure, code that holds it in a collection must change a local copy
''' and assign that copy back. Any unassigned String stays Nothing and any unassigned Decimal stays
''' zero.
''' </summary>
Public Structure SelectData
  Public Property StrediskoCislo As String
  Public Property Mesiac As Integer
  Public Property Rok As Integer
  Public Property CisloPP As Integer
  Public Property Zamestnanec As String
  Public Property BankovyUcet As String
  Public Property NaVyplatu As Decimal
  Public Property NaUcet As Decimal
  Public Property PracPomer As tPamPracovnyPomer

  Public Property Stredisko As String
  Public Property zostatokDni As Decimal
  Public Property DovolenkaZostatokHodiny As Decimal
  Public Property PocetHodinDovolenka As Decimal
  Public Property DovolenkaPreplateneHodiny As Decimal
  Public Property PriemerNaNahradu As Decimal
  Public Property NahradaZaDovolenku As Decimal
  Public Property RezervaZPDov As Decimal
  Public Property rezervaSPDoc As Decimal
  Public Property vyskaNahradyPrDov As Decimal
  Public Property NarokDovCelkom As Decimal
  Public Property DovolenkaKratene As Decimal
  Public Property DovolenkaZost As Decimal
  Public Property DovolenkaCerpanieDni As Decimal
  Public Property Rlfo As String
  Public Property VymZakladZP As Decimal
  Public Property PercentoZPztel As Decimal
  Public Property ZdravPoiMinRocDov As Decimal
  Public Property VymZakladSocPoi As Decimal
  Public Property PercentoSocPoi As Decimal
  Public Property SocPoiMinRocDov As Decimal
End Structure
