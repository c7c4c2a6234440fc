' Runs closing checks on a report and reports progress in an info window, line by line.
' DajFilterParametre turns the report's period range and comma-separated HS list into a tuple that
' is passed unchanged to every check. If any check fails, the user's Yes/No answer becomes the
' result.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pu

Module UctZavVykazExtensions

  ''' <summary>
  ''' Returns (ObdobieOd, ObdobieDo, oids, flag). An empty or missing ZoznamHS gives Nothing and
  ''' False. A list containing Guid.Empty sets the flag and drops that entry, so "x,Guid.Empty,y"
  ''' becomes [x, y] with True.
  ''' </summary>
  Private Function DajFilterParametre(vykaz As tUctZavVykaz) As (Integer, Integer, IEnumerable(Of Guid), Boolean)

    Dim oidHospodarskeStrediska As List(Of Guid) = Nothing
    Dim isVsetkyHS As Boolean = False

    Dim zoznamHS As String = vykaz.ZoznamHS
    If Not String.IsNullOrEmpty(zoznamHS) Then

      'Podla StringOid, ktore su oddelene ciarkou vytvorim zoznam Guid
      Dim zoznamOidHS() As String = zoznamHS.Split(CChar(","))
      ' Guid.Parse throws on any malformed or blank entry, including one left by a trailing comma.
      oidHospodarskeStrediska = zoznamOidHS.Select(Function(oidStr) Guid.Parse(oidStr)).ToList

      'Zistim ci medzi HS je aj Guid.Empty
      isVsetkyHS = oidHospodarskeStrediska.Exists(Function(oid) oid = Guid.Empty)

      'Ak su tam vsetky HS, nacitam do zoznamu HS vsetky HS, t.j. vyfiltrujem HS, ktore nie su prazdne
      'Inac ponecham vytvoreny zoznam HS
      If isVsetkyHS Then
        oidHospodarskeStrediska = oidHospodarskeStrediska _
          .Where(Function(oid) oid <> Guid.Empty) _
          .ToList
      End If

    End If

    Return (vykaz.ObdobieOd, vykaz.ObdobieDo, oidHospodarskeStrediska, isVsetkyHS)

  End Function

  Public Function DajDennikQuery(vykaz As tUctZavVykaz, filter As (Integer, Integer, IEnumerable(Of Guid), Boolean)) As IQueryable(Of tDennik)

    ' Keeps rows with month 0 whose document is posted and not month 13, or rows whose month is
    ' within Item1..Item2 inclusive.
    Return New XPQuery(Of tDennik)(vykaz.Uow).
      Where(Function(d) (d.DennikDoklad.Zauctovane And d.DennikDoklad.ObdobieMesiac <> 13 And d.ObdobieMesiac = 0) Or
              (d.ObdobieMesiac >= filter.Item1 And d.ObdobieMesiac <= filter.Item2))
  End Function

  <System.Runtime.CompilerServices.Extension()> Public Function KontrolaUctovnejZavierky(vykaz As tUctZavVykaz) As Boolean

    Dim il As New InfoList(vykaz.Uow.AplikaciaData.OdkazAplikaciaWin)
    il.NastavNadpis("Kontrola účtovnej závierky")
    il.ShowWindow()


    Dim result As Boolean = True

    Dim listKontrol = New List(Of KontrolaVykaz) From {
      New KontrolaDennik,
      New KontrolaDennikUcetMaDatDal
    }

    Dim filterParam = DajFilterParametre(vykaz)

    For Each kontrola In listKontrol

      il.PridajRiadok(kontrola.Nazov, "Kontrolujem...", EnumObrazok.ObrazokInfo)

      Dim kontrolaOK = kontrola.Kontroluj(vykaz, filterParam)

      If kontrolaOK Then
        il.PridajRiadok(kontrola.Nazov, "Všetko v poriadku", EnumObrazok.ObrazokInfo)
      Else
        il.PridajRiadok(kontrola.Nazov, kontrola.Chyba, EnumObrazok.ObrazokChyba)
        ' The loop continues after a failure, so all checks still run and are listed.
        result = False
      End If
    Next

    If Not result Then

      ' Answering Yes overrides the failures and returns True.
      result = Info.Yn("Kontrola účtovnej závierky", "Pri kontrole účtovnej závierky boli nájdené chyby. Ak zvolíte Áno, aj napriek tomu bude pokračovať Nápočet účtovnej závierky.")

    End If

    Return result
  End Function

End Module

End Namespace
