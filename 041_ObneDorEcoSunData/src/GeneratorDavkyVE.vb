' Configures the shared stock batch generator for external issue documents: it sets progress text,
' stock mode, module and document number, filters the candidate documents, words the batch notes
' per grouping mode and passes differences to the stock routine.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class GeneratorDavkyVE
  Inherits GeneratorDavkyFS

  Public Overrides Property PriebehText As String

  Public Overrides Property GenFaSkl As eFaSkl

  Public Overrides Property Modul As eDennikModul

  Public Sub New(gd As GenerovanieDavkyOasis)
    MyBase.New(gd)
    PriebehText = "Generovanie dávky výdaja externého"
    GenFaSkl = eFaSkl.Skl
    Modul = eDennikModul.VE
    ' When grouping per document, CisloDokladu keeps whatever the base constructor set.
    If Not (gdo.SkladDoklad = eGenerSkladDoklad.PoDokladoch) Then CisloDokladu = gdo.CisdokVE
  End Sub

  Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
    ' The query picks documents not yet posted to stock, with DL set, whose type has NeuctovatSkl
    ' empty or False. It is stored before the base call runs.
    QVsetkyDoklady = From doklad In New XPQuery(Of tDokladVE)(uow) Where doklad.ZauctSkl = False And doklad.DL = True And (doklad.Typ.NeuctovatSkl Is Nothing Or doklad.Typ.NeuctovatSkl = False)
    Return MyBase.VyberDokladovPreGenerovanie()
  End Function

  Protected Overrides Function DajPoznamku(zaznam As GeneratorDavky.KontaciaSum) As String
    ' PoDokladoch and any other mode fall through to the base note.
    Select Case gdo.SkladDoklad
      Case eGenerSkladDoklad.PoSkladoch
        Return String.Format("Výdaj externý zo skladu {0}", zaznam.Sklad)
      Case eGenerSkladDoklad.Hromadný
        Return "Výdaj zo skladu externý"
      Case Else
        Return MyBase.DajPoznamku(zaznam)
    End Select
  End Function

  Protected Overrides Sub KorekciaRozdielu(dendok As tDennikDoklad)
    SpracujRozdielSklad(dendok)
  End Sub

End Class
