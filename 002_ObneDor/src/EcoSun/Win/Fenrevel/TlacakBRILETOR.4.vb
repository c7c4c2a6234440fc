' Builds the rows for a report on catalog items whose customs tariff entry has the BRILETOR flag
' set. It combines stock movements within a date range with the stock states stored on stock
' cards. Movement lines are read once from the database through the unit of work and then
' regrouped in memory into receipt and issue summaries per item and organization. Stock cards are
' read separately and summed per item across warehouses. All row kinds share the KartaBRILETOR
' shape and are told apart by Tpoh, with 600 marking a stock row.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Docs

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakBRILETOR

   Inherits TlacakEcoSun




#Region " METODY PRE DÁTOVÉ VRSTVY"
#End Region

#Region " METODY PRE UI"

#End Region

#Region " METODY PRE ZOBRAZENIE"

   ''' <summary>
   ''' Returns movement summaries followed by stock summaries. Each filter list narrows the result
   ''' only when it has entries, so an empty list lets every warehouse, group or main supplier
   ''' through. Dates are compared on their date part and both ends are inclusive, so a document
   ''' dated konDatum at 23:00 is still included. None of the lists may be Nothing, because Count is
   ''' read on each.
   ''' </summary>
   Private Function DajPolozkySBLXML(ByVal pocDatum As Date, ByVal konDatum As Date, ByVal sklady As List(Of String), ByVal skupinyKariet As List(Of String), ByVal hlavnyDodavatelia As List(Of String), ByVal zahrnutAjVI As Boolean) As List(Of KartaBRILETOR)

      Dim vratKarty As List(Of KartaBRILETOR) = Nothing
      Dim prijemVydajPol As List(Of KartaBRILETOR) = Nothing
      ' Loads every matching document line into memory in one query and leaves out virtual
      ' collection lines. Tpoh1 labels types 200 and 250 as "V" and every other type as "P". The
      ' organization fields come from the line's document, so lines of one item from different
      ' organizations stay in separate rows below.
      prijemVydajPol = (From k As tPolFS In Uow.Query(Of tPolFS)()
                        Where If(sklady.Count > 0, sklady.Contains(k.SkladKarta.Sklad.Cislo), True) And
                          If(skupinyKariet.Count > 0, skupinyKariet.Contains(k.Katalog.KartaSkupina.Skupina), True) And
                          If(hlavnyDodavatelia.Count > 0, hlavnyDodavatelia.Contains(k.Katalog.HlavnyDodavatel.Organizacia.Nazov), True) And
                          k.Katalog.ColnySadzobnik.BRILETOR And
                          k.DokladFS.Datum.Date >= pocDatum And
                          k.DokladFS.Datum.Date <= konDatum And
                          k.TypZbernejPolozky <> eTypZbernaPolozka.Virtualna
          Select New KartaBRILETOR With
                     {
                       .EANKarty = k.Katalog.EAN,
                       .NazovKarty = k.Katalog.Nazov,
                       .BriletorCislo = k.DokladFS.Organizacia.BriletorCislo,
                       .BriletorForma = k.DokladFS.Organizacia.BriletorForma,
                       .Tpoh = k.DokladFS.Tpoh,
                        .Tpoh1 = If(k.DokladFS.Tpoh = 200 Or k.DokladFS.Tpoh = 250, "V", "P"),
                       .Prijem = k.Prijem_mj,
                       .Vydaj = k.Vydaj_mj
                     }).ToList()

      ' Types 100 and 200 are summed per item, type and organization, so each type keeps its own
      ' row. For example, two type 100 lines of one EAN and organization with Prijem 4 and 6 give
      ' one row with Prijem 10. Lines of any type other than 100, 150, 200 or 250 are loaded but
      ' never reach the result. The stock columns are zeroed because these rows carry only
      ' movement quantities.
      vratKarty = (From k As KartaBRILETOR In prijemVydajPol
                   Where k.Tpoh = 100 Or k.Tpoh = 200
             Group By k.EANKarty, k.NazovKarty, k.Tpoh, k.BriletorCislo, k.BriletorForma Into Group
             Select New KartaBRILETOR With
                    {
                      .EANKarty = EANKarty,
                      .NazovKarty = NazovKarty,
                      .BriletorCislo = BriletorCislo,
                      .BriletorForma = BriletorForma,
                      .Tpoh = Tpoh,
                      .Prijem = Group.Sum(Function(x) x.Prijem),
                      .Vydaj = Group.Sum(Function(x) x.Vydaj),
                       .stav00 = 0,
                       .stav01 = 0,
                       .stav02 = 0,
                       .stav03 = 0,
                       .stav04 = 0,
                       .stav05 = 0,
                       .stav06 = 0,
                       .stav07 = 0,
                       .stav08 = 0,
                       .stav09 = 0,
                       .stav10 = 0,
                       .stav11 = 0,
                       .stav12 = 0
                    }).ToList()
      ' Types 150 and 250 are grouped without Tpoh, so both fold into one row stamped 150. For
      ' example, a 150 line with Prijem 5 and a 250 line with Vydaj 3 for the same item and
      ' organization become one row with Prijem 5, Vydaj 3 and Tpoh 150.
      vratKarty.AddRange((From k As KartaBRILETOR In prijemVydajPol
                          Where k.Tpoh = 150 Or k.Tpoh = 250
             Group By k.EANKarty, k.NazovKarty, k.BriletorCislo, k.BriletorForma Into Group
                          Select New KartaBRILETOR With
                                 {
                                   .EANKarty = EANKarty,
                                   .NazovKarty = NazovKarty,
                                   .BriletorCislo = BriletorCislo,
                                   .BriletorForma = BriletorForma,
                                   .Tpoh = 150,
                                   .Prijem = Group.Sum(Function(x) x.Prijem),
                                   .Vydaj = Group.Sum(Function(x) x.Vydaj),
                                      .stav00 = 0,
                                      .stav01 = 0,
                                      .stav02 = 0,
                                      .stav03 = 0,
                                      .stav04 = 0,
                                      .stav05 = 0,
                                      .stav06 = 0,
                                      .stav07 = 0,
                                      .stav08 = 0,
                                      .stav09 = 0,
                                      .stav10 = 0,
                                      .stav11 = 0,
                                      .stav12 = 0
                                 }).ToList())

      Dim stavKarty As List(Of KartaBRILETOR) = Nothing
      ' Stock cards get the same warehouse, group, supplier and BRILETOR filters but no date
      ' range. The stav columns therefore hold the card values as stored, not values for the
      ' chosen period.
      stavKarty = (From k As tKarta In Uow.Query(Of tKarta)()
                   Where If(sklady.Count > 0, sklady.Contains(k.Sklad.Cislo), True) And
                      If(skupinyKariet.Count > 0, skupinyKariet.Contains(k.Katalog.KartaSkupina.Skupina), True) And
                      If(hlavnyDodavatelia.Count > 0, hlavnyDodavatelia.Contains(k.Katalog.HlavnyDodavatel.Organizacia.Nazov), True) And
                      k.Katalog.ColnySadzobnik.BRILETOR
           Select New KartaBRILETOR With {
             .EANKarty = k.Katalog.EAN,
             .NazovKarty = k.Katalog.Nazov,
              .stav00 = k.Stav00,
              .stav01 = k.Stav01,
              .stav02 = k.Stav02,
              .stav03 = k.Stav03,
              .stav04 = k.Stav04,
              .stav05 = k.Stav05,
              .stav06 = k.Stav06,
              .stav07 = k.Stav07,
              .stav08 = k.Stav08,
              .stav09 = k.Stav09,
              .stav10 = k.Stav10,
              .stav11 = k.Stav11,
              .stav12 = k.Stav12
           }).ToList()

      Dim zoskupeneKarty As List(Of KartaBRILETOR) = Nothing
      ' Cards of one item held in several warehouses are summed into a single row per EAN and
      ' name. Each row is marked Tpoh 600 and Tpoh1 "Z", with no organization and zero movements,
      ' so stock rows can be told from movement rows by Tpoh alone.
      zoskupeneKarty = (From k As KartaBRILETOR In stavKarty
              Group By k.EANKarty, k.NazovKarty Into Group
                        Select New KartaBRILETOR With
                           {
                                    .EANKarty = EANKarty,
                                    .NazovKarty = NazovKarty,
                                    .BriletorCislo = "",
                                    .BriletorForma = 0,
                                    .Tpoh = 600,
                                    .Tpoh1 = "Z",
                                    .Prijem = 0,
                                    .Vydaj = 0,
                                    .stav00 = Group.Sum(Function(x) x.stav00),
                                    .stav01 = Group.Sum(Function(x) x.stav01),
                                    .stav02 = Group.Sum(Function(x) x.stav02),
                                    .stav03 = Group.Sum(Function(x) x.stav03),
                                    .stav04 = Group.Sum(Function(x) x.stav04),
                                    .stav05 = Group.Sum(Function(x) x.stav05),
                                    .stav06 = Group.Sum(Function(x) x.stav06),
                                    .stav07 = Group.Sum(Function(x) x.stav07),
                                    .stav08 = Group.Sum(Function(x) x.stav08),
                                    .stav09 = Group.Sum(Function(x) x.stav09),
                                    .stav10 = Group.Sum(Function(x) x.stav10),
                                    .stav11 = Group.Sum(Function(x) x.stav11),
                                    .stav12 = Group.Sum(Function(x) x.stav12)
                           }).ToList()

      ' Stock rows are appended last, so the result runs from the 100/200 rows to the 150 rows to
      ' the 600 rows. No sorting is applied within each block.
      For Each k In zoskupeneKarty
         vratKarty.Add(k)
      Next

      Return vratKarty
   End Function


#End Region

End Class
End Namespace
