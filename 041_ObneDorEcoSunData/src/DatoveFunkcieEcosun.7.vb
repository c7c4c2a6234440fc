' Seeds code-list tables for the EcoSun data layer. Each public routine builds a TabulkaCiselnika
' over one persistent type with its own UnitOfWorkEcoSun, then feeds it fixed rows whose values
' follow the order of the field-name array given to the constructor. Document kinds get an
' optional mask that depends on a module flag. The tax and accounting depreciation tables get
' identical dated rows. Asset movement kinds also get a Typ value and, for some codes, a link to
' an analytic account read through the same unit of work. A private helper fills a VAT record's
' Samozdanenie reference from a list of codes.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun

 Public Shared Sub VytvorDruhUctDokladu(ByVal lAplikaciaData As AplikaciaData)
    Dim lZmOd = True
    Dim lPolia() = {"Druh", "Nazov", "Maska"}
    ' The values in each PridajRiadok array line up by position with lPolia, so index 0 is Druh, 1
    ' is Nazov and 2 is Maska.
    Dim lTc = New TabulkaCiselnika(lAplikaciaData, lZmOd, lPolia, GetType(tDruhUctDokladu), New UnitOfWorkEcoSun(lAplikaciaData))
    lTc.PoliaIbaPreNoveZaznamy = {"Maska"}
    ' When the Pu module flag is on, lLPmaska is "RRMMCC"; otherwise it is Nothing, and the ID and
    ' KR rows below get no mask, like every other row in this table.
    Dim lLPmaska = If(lAplikaciaData.SpolocneAppData.Moduly.Pu, "RRMMCC", Nothing)
    lTc.PridajRiadok({"FD", "Faktúra došlá/prijatá", Nothing})
    lTc.PridajRiadok({"FV", "Faktúra vystavená", Nothing})
    lTc.PridajRiadok({"DLP", "Dodací list prijatý", Nothing})
    lTc.PridajRiadok({"DLV", "Dodací list vystavený", Nothing})
    lTc.PridajRiadok({"PRI", "Interná príjemka", Nothing})
    lTc.PridajRiadok({"VYD", "Interná výdajka", Nothing})
    lTc.PridajRiadok({"PDP", "Pokladničný doklad príjmový", Nothing})
    lTc.PridajRiadok({"PDV", "Pokladničný doklad vystavený", Nothing})

    lTc.PridajRiadok({"PDPC", "Pokladničný doklad príjmový v cudzej mene", Nothing})
    lTc.PridajRiadok({"PDVC", "Pokladničný doklad vystavený v cudzej mene", Nothing})

    lTc.PridajRiadok({"BV", "Bankový výpis", Nothing})
    lTc.PridajRiadok({"BVC", "Bankový  v cudzej mene", Nothing})
    lTc.PridajRiadok({"ID", "Interný doklad", lLPmaska})
    lTc.PridajRiadok({"EMO", "Evidencia majetku - odpisy", Nothing})
    lTc.PridajRiadok({"EMP", "Evidencia majetku - pohyby", Nothing})
    lTc.PridajRiadok({"PFD", "Preddavková faktúra prijatá", Nothing})
    lTc.PridajRiadok({"PFV", "Preddavková faktúra vystavená", Nothing})
    lTc.PridajRiadok({"INV", "Inventúrny doklad", Nothing})
    lTc.PridajRiadok({"KS", "Konečný stav", Nothing})
    lTc.PridajRiadok({"PS", "Počiatočný stav", Nothing})
    lTc.PridajRiadok({"KR", "Kurzový rozdiel", lLPmaska})


  End Sub

  ''' <summary>
  ''' Sets the Samozdanenie reference of a row to the first tDphPlnenie whose Kod matches one of the
  ''' given codes, and leaves an already filled reference untouched.
  ''' </summary>
  Private Shared Sub PridajSamozdanenia(ByVal riadok As XPObjectObneDor, ByVal samozdanenia() As String)


    ' Narrowing cast from XPObjectObneDor; a row that is not a tDphPlnenie throws
    ' InvalidCastException here.
    Dim lDphPlnenie As tDphPlnenie = riadok

    ' Codes are tried in array order, and once a match is assigned the remaining codes are
    ' skipped. For {"A","B"}, if no record has Kod A the reference stays Nothing and B is looked
    ' up; if A is found, B is never queried. An empty array leaves the reference unchanged.
    For Each lKod In samozdanenia

      If lDphPlnenie.Samozdanenie Is Nothing Then

        ' The lookup runs in the row's own unit of work, so the found object belongs to the same
        ' session as the row that references it. The code is passed as a criteria parameter rather
        ' than spliced into the criteria text.
        lDphPlnenie.Samozdanenie = lDphPlnenie.Uow.FindObject(Of tDphPlnenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Kod=?", lKod))

      End If
    Next

  End Sub

  Public Shared Sub VytvorDanovaOdpisSkupinaMajetok(ByVal lAplikaciaData As AplikaciaData)
    Dim lZmOd = True
    Dim lPolia() = {"OdpisovaSkupina", "DatumPlatnosti", "DobaOdpisovania"}
    ' Each row is one group with a validity start date and a DobaOdpisovania value, and a group
    ' may appear several times with different dates. For example, group 3 has rows from 01.01.1900
    ' (15), 01.01.2003 (12) and 01.01.2015 (8). The trailing argument 2 is the same for every row.
    Dim lTc = New TabulkaCiselnika(lAplikaciaData, lZmOd, lPolia, GetType(tDanovaOdpisSkupinaMajetok), New UnitOfWorkEcoSun(lAplikaciaData))
    lTc.PridajRiadok({"0", "01.01.2019", "2"}, 2)
    lTc.PridajRiadok({"1", "01.01.1900", "4"}, 2)
    lTc.PridajRiadok({"2", "01.01.1900", "8"}, 2)
    lTc.PridajRiadok({"2", "01.01.2003", "6"}, 2)
    lTc.PridajRiadok({"3", "01.01.1900", "15"}, 2)
    lTc.PridajRiadok({"3", "01.01.2003", "12"}, 2)
    lTc.PridajRiadok({"3", "01.01.2015", "8"}, 2)
    lTc.PridajRiadok({"4", "01.01.1900", "30"}, 2)
    lTc.PridajRiadok({"4", "01.01.2003", "20"}, 2)
    lTc.PridajRiadok({"4", "01.01.2015", "12"}, 2)
    lTc.PridajRiadok({"5", "01.01.1900", "50"}, 2)
    lTc.PridajRiadok({"5", "01.01.1997", "40"}, 2)
    lTc.PridajRiadok({"5", "01.01.2003", "30"}, 2)
    lTc.PridajRiadok({"5", "01.01.2004", "20"}, 2)
    lTc.PridajRiadok({"6", "01.01.2015", "40"}, 2)
    lTc.PridajRiadok({"99", "01.01.1900", "0"}, 2)
  End Sub
  Public Shared Sub VytvorUctovnaOdpisSkupinaMajetok(ByVal lAplikaciaData As AplikaciaData)
    Dim lZmOd = True
    Dim lPolia() = {"OdpisovaSkupina", "DatumPlatnosti", "DobaOdpisovania"}
    ' Uses exactly the same literal rows as the tax table above but stores them as
    ' tUctovnaOdpisSkupinaMajetok. The two lists are separate copies, so a change to one does not
    ' reach the other.
    Dim lTc = New TabulkaCiselnika(lAplikaciaData, lZmOd, lPolia, GetType(tUctovnaOdpisSkupinaMajetok), New UnitOfWorkEcoSun(lAplikaciaData))
    lTc.PridajRiadok({"0", "01.01.2019", "2"}, 2)
    lTc.PridajRiadok({"1", "01.01.1900", "4"}, 2)
    lTc.PridajRiadok({"2", "01.01.1900", "8"}, 2)
    lTc.PridajRiadok({"2", "01.01.2003", "6"}, 2)
    lTc.PridajRiadok({"3", "01.01.1900", "15"}, 2)
    lTc.PridajRiadok({"3", "01.01.2003", "12"}, 2)
    lTc.PridajRiadok({"3", "01.01.2015", "8"}, 2)
    lTc.PridajRiadok({"4", "01.01.1900", "30"}, 2)
    lTc.PridajRiadok({"4", "01.01.2003", "20"}, 2)
    lTc.PridajRiadok({"4", "01.01.2015", "12"}, 2)
    lTc.PridajRiadok({"5", "01.01.1900", "50"}, 2)
    lTc.PridajRiadok({"5", "01.01.1997", "40"}, 2)
    lTc.PridajRiadok({"5", "01.01.2003", "30"}, 2)
    lTc.PridajRiadok({"5", "01.01.2004", "20"}, 2)
    lTc.PridajRiadok({"6", "01.01.2015", "40"}, 2)
    lTc.PridajRiadok({"99", "01.01.1900", "0"}, 2)

  End Sub
  Public Shared Sub VytvorDruhPohybuMajetok(ByVal lAplikaciaData As AplikaciaData)
    Dim lZmOd = True
    Dim lPolia() = {"Kod", "Nazov"}
    ' lTypUctu names the field that PridajEnum fills. PridajEnum takes a code, not a row, so lKod
    ' must be set to the new row's code before each call; otherwise the call is made with the
    ' previous code.
    Dim lTypUctu = "Typ"
    Dim lTc = New TabulkaCiselnika(lAplikaciaData, lZmOd, lPolia, GetType(tDruhPohybuMajetok), New UnitOfWorkEcoSun(lAplikaciaData))
    ' Analytic accounts are read through lTc.uow, the same unit of work that holds the new rows,
    ' so PridajVazbu can attach accounts from this collection to rows created in that session.
    Dim lVazbaUcty = New XPCollectionSun(lTc.uow, GetType(tUcetAnalytika))
    Dim lKod As String = "01"
    Dim lRiadok = lTc.PridajRiadok({"01", "Zaradenie nového odpisovaného majetku"})
    lTc.PridajEnum(lKod, lTypUctu, 10)
    lKod = "02" : lRiadok = lTc.PridajRiadok({"02", "Zaradenie opotrebovaného odpisovaného majetku"})
    lTc.PridajEnum(lKod, lTypUctu, 10)
    lKod = "03" : lRiadok = lTc.PridajRiadok({"03", "Bezplatné nadobudnutie majetku"})
    ' Only some codes get an account link through PridajVazbu, with the account number as the
    ' next-to-last argument. Rows such as 01, 02 and 05 get a Typ value but no account.
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "042", True)
    lTc.PridajEnum(lKod, lTypUctu, 10)
    lKod = "04" : lRiadok = lTc.PridajRiadok({"04", "Zaradenie preradením z osobného užívania"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "491", True)
    lTc.PridajEnum(lKod, lTypUctu, 10)
    lKod = "05" : lRiadok = lTc.PridajRiadok({"05", "Zaradenie už odpisovaného majetku"})
    lTc.PridajEnum(lKod, lTypUctu, 80)
    lKod = "11" : lRiadok = lTc.PridajRiadok({"11", "Vyradenie majetku predajom"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "541", True)
    lTc.PridajEnum(lKod, lTypUctu, 40)
    lKod = "11A" : lRiadok = lTc.PridajRiadok({"11A", "Vyradenie predajom a daňový odpis nulový"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "541", True)
    lTc.PridajEnum(lKod, lTypUctu, 40)
    lKod = "12" : lRiadok = lTc.PridajRiadok({"12", "Vyradenie fyzickou likvidáciou - opotrebovanie"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "551", True)
    lTc.PridajEnum(lKod, lTypUctu, 40)
    lKod = "13" : lRiadok = lTc.PridajRiadok({"13", "Vyradenie fyzickou likvidáciou - manko, škoda"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "582", True)
    lTc.PridajEnum(lKod, lTypUctu, 40)
    lKod = "14" : lRiadok = lTc.PridajRiadok({"14", "Vyradenie bezplatným prevodom - dar"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "543", True)
    lTc.PridajEnum(lKod, lTypUctu, 40)
    lKod = "15" : lRiadok = lTc.PridajRiadok({"15", "Vyradenie bezplatným prevodom - povinne"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "543", True)
    lTc.PridajEnum(lKod, lTypUctu, 40)
    lKod = "16" : lRiadok = lTc.PridajRiadok({"16", "Vyradenie preradením do osobného užívania"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "491", True)
    lTc.PridajEnum(lKod, lTypUctu, 40)
    lKod = "17" : lRiadok = lTc.PridajRiadok({"17", "Čiastočné vyradenie"})
    lTc.PridajEnum(lKod, lTypUctu, 50)
    lKod = "18" : lRiadok = lTc.PridajRiadok({"18", "Čiastočné vyradenie (daňové celý rok)"})
    lTc.PridajEnum(lKod, lTypUctu, 50)
    lKod = "19" : lRiadok = lTc.PridajRiadok({"19", "Čiastočné vyradenie (pomernou časťou)"})
    lTc.PridajEnum(lKod, lTypUctu, 50)
    lKod = "20" : lRiadok = lTc.PridajRiadok({"20", "Čiastočné vyradenie (daňový odpis nulový)"})
    lTc.PridajEnum(lKod, lTypUctu, 50)
    ' 211 is added before 21. Both carry Typ 20, but only 21 also gets an account link.
    lKod = "211" : lRiadok = lTc.PridajRiadok({"211", "Technické zhodnotenie majetku v 1.roku"})
    lTc.PridajEnum(lKod, lTypUctu, 20)
    lKod = "21" : lRiadok = lTc.PridajRiadok({"21", "Technické zhodnotenie majetku"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "042", True)
    lTc.PridajEnum(lKod, lTypUctu, 20)
    lKod = "31" : lRiadok = lTc.PridajRiadok({"31", "Škoda na majetku"})
    lTc.PridajVazbu(lVazbaUcty, lRiadok, "Ucet", "Ucet", "582", True)
    lTc.PridajEnum(lKod, lTypUctu, 90)
    lKod = "32" : lRiadok = lTc.PridajRiadok({"32", "Technické zhodnotenie po odpísaní"})
    lTc.PridajEnum(lKod, lTypUctu, 20)
    lKod = "40" : lRiadok = lTc.PridajRiadok({"40", "Zníženie obstarávacej hodnoty"})
    lTc.PridajEnum(lKod, lTypUctu, 90)
    lKod = "41" : lRiadok = lTc.PridajRiadok({"41", "Zníženie obstar.hodnoty po odpísaní"})
    lTc.PridajEnum(lKod, lTypUctu, 90)
    ' From 50 onward each code receives its own Typ value (110, 200, 210, 300, 310), and none gets
    ' an account link.
    lKod = "50" : lRiadok = lTc.PridajRiadok({"50", "Zmrazenie ročného odpisu"})
    lTc.PridajEnum(lKod, lTypUctu, 110)
    lKod = "60" : lRiadok = lTc.PridajRiadok({"60", "Zmena odpisovej skupiny"})
    lTc.PridajEnum(lKod, lTypUctu, 200)
    lKod = "61" : lRiadok = lTc.PridajRiadok({"61", "Zmena spôsobu odpisovania"})
    lTc.PridajEnum(lKod, lTypUctu, 210)
    lKod = "70" : lRiadok = lTc.PridajRiadok({"70", "Tvorba opravnej položky k majetku"})
    lTc.PridajEnum(lKod, lTypUctu, 300)
    lKod = "71" : lRiadok = lTc.PridajRiadok({"71", "Zrušenie opravnej položky k majetku"})
    lTc.PridajEnum(lKod, lTypUctu, 310)


  End Sub

End Class
