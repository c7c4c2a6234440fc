' Imports payroll data from Visual FoxPro tables in the "pamw" folder of a given directory into
' XPO objects: family members, creditors and tax offices, employee deductions and employee bank
' accounts. Each routine first checks that its .dbf exists, opens a VFP OLE DB connection with Set
' Deleted Off and fills the shared ObneDorDSKmen dataset through the shared adapter field. It then
' walks the rows in one UnitOfWorkEcoSun, committing after each row. Progress goes out through
' Informuj: -1 with the row total at the start, -3 while deleting or processing, and -2 at the
' end. Employees are matched by the kmen birth number with its slash removed, and deduction
' creditors are looked up by the code importVeritelov writes into PamKodV1.
Imports System.IO
Imports VfpOleDb
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.DataObj
imports System.Globalization

Partial Public Class ImportMzdovychUdajov : Implements IDisposable






  ''' <summary>
  ''' Replaces the stored family members with those in subor\rodina.dbf, keeping only members of
  ''' employees found in tPamKmen by birth number who were not terminated before the application
  ''' period; it returns without changes when the table file is missing.
  ''' </summary>
  Sub importRodinnyPrislusnik(ByVal lAdresaPam As String)
    Dim path = lAdresaPam & "\pamw"
    If My.Computer.FileSystem.FileExists(path & "\subor\rodina.dbf") = False Then
      Exit Sub
    End If

    Dim connectionString = "Provider=VFPOLEDB.1;Data Source=" & path
    Dim sqlPrikaz As String = String.Empty

    Using Connection As New OleDbConnection(connectionString)
      Connection.Open()

      ' Makes VFP also return rows marked for deletion, so the deleted() column can be used to
      ' skip them explicitly.
      Dim cmd As New OleDbCommand("Set Deleted Off", Connection)
      cmd.ExecuteNonQuery()


      ' The left join keeps family rows without a kmen match, and ukoncenypp is 1 when the
      ' employee has a termination date.
      sqlPrikaz = String.Format("SELECT deleted() as del_zaznam,kmen.osc as osc, kmen.rodcislo as rodcislo, kmen.vypoved as vypoved, iif(empty(kmen.vypoved),0,1) as ukoncenypp, rmeno, rpriez, rrodpriez, rtitul, rdatnar, rrodcis, rpomer, rnadan FROM subor\rodina left join subor\kmen on kmen.osc = rodina.osc")

      adapter = New OleDbDataAdapter(sqlPrikaz, connection)
      ObneDorDSKmen = New System.Data.DataSet
      adapter.Fill(ObneDorDSKmen, "rodina")
      Dim dt As DataTable = ObneDorDSKmen.Tables("rodina")
      Dim pocet As Integer

      RaiseEvent Informuj("Import rodinných príslušníkov", String.Empty, String.Empty, -1, dt.Rows.Count)
      pocet = dt.Rows.Count

      Using UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim zoznamRodina = New List(Of tPamRodina)
        Dim XPColZamestnanci = New XPCollectionSun(UnitOfWorkEcoSun, GetType(tPamRodina))
        If XPColZamestnanci IsNot Nothing Then
          ' The collection is first copied into a list so that Delete is not called while the
          ' XPCollection itself is being enumerated.
          For Each zaznamRodina As tPamRodina In XPColZamestnanci
            zoznamRodina.Add(zaznamRodina)
          Next

          For Each zamestRodina In zoznamRodina
            zamestRodina.Delete()
            RaiseEvent Informuj("Mazanie rodinných príslušníkov", String.Empty, String.Empty, -3, 0)
          Next
          ' Deletions are committed before any insert, so the import below rebuilds the
          ' family-member data rather than adding to it.
          UnitOfWorkEcoSun.CommitChanges()
        End If
        Dim poradie As Integer = 0
        Dim poradiePoc As Integer = 0
        For Each Zaznam As System.Data.DataRow In dt.Rows
          ' Import mzdových dát
          Dim delPrislusnik As Boolean

          ' Rows flagged as deleted by VFP are ignored.
          delPrislusnik = CType(Zaznam.Item("del_zaznam"), Boolean)
          If delPrislusnik = True Then
            Continue For
          End If

          ' An empty VFP date arrives as #12/30/1899#; it becomes Nothing, whose year is 1, so
          ' employees without a termination date pass the next check.
          Dim rVypoved As Date = IIf(CType(Zaznam.Item("vypoved"), Date) = #12/30/1899#, Nothing, Zaznam.Item("vypoved"))
          Dim rUkoncenyPPStr As String = Zaznam.Item("ukoncenypp").ToString.Trim
          ' Skips members of employees whose termination date is before the first day of month
          ' Obdobie in year Rok of the application period; a termination in or after that month
          ' keeps the row.
          If rVypoved.Year > 1899 And rVypoved < New Date(CType(AplikaciaData.ROT.AppRok.Rok, Integer), AplikaciaData.ROT.Obdobie, 1) Then
            Continue For
          End If

          Dim rodneCislo As String = String.Empty
          Dim icoZamest As Integer
          Dim rTitul As String
          Dim rMeno As String
          Dim rPriezvisko As String
          Dim rRodPriezvisko As String
          Dim rRcRodicaBM As String
          Dim rRodneCisloRodina As String
          Dim rPomer As String
          Dim rDatumNarodenia As String
          Dim rNadanie As Boolean

          icoZamest = CInt(Zaznam.Item("osc").ToString.Trim)
          ' Removes the slash from the employee's birth number by joining the parts before and
          ' after it, e.g. "123456/7890" becomes "1234567890", the form compared with
          ' tPamKmen.RodneCislo.
          rodneCislo = Strings.Split(Zaznam.Item("rodcislo").ToString.Trim, "/")(0) + Strings.Split(Zaznam.Item("rodcislo").ToString.Trim, "/")(1)
          rTitul = Zaznam.Item("rtitul").ToString.Trim
          rMeno = Zaznam.Item("rmeno").ToString.Trim
          rPriezvisko = Zaznam.Item("rpriez").ToString.Trim
          rRodPriezvisko = Zaznam.Item("rrodpriez").ToString.Trim

          rRodneCisloRodina = Zaznam.Item("rrodcis").ToString.Trim
          ' The family member's birth number is joined the same way, but only when it contains a
          ' slash; otherwise it is kept as read.
          Dim rRodCislo() As String = rRodneCisloRodina.Split("/"c)
          If rRodCislo.Count > 1 Then
            rRodneCisloRodina = rRodCislo(0) + rRodCislo(1)
          End If
          rPomer = Zaznam.Item("rpomer").ToString.Trim
          rDatumNarodenia = Zaznam.Item("rdatnar").ToString.Trim
          ' Only the value "A" enables the tax bonus; any other value, including empty, disables
          ' it.
          If Zaznam.Item("rnadan").ToString.Trim = "A" Then
            rNadanie = True
          Else
            rNadanie = False
          End If

          ' poradiePoc counts processed rows and is sent with the person's name in each -3
          ' progress event.
          poradiePoc += 1
          RaiseEvent Informuj(rPriezvisko & " " & rMeno, String.Empty, String.Empty, -3, poradiePoc)

          Dim novyRodina As tPamRodina = Nothing
          Dim existujeZamestnanec As tPamKmen = Nothing
          ' When no employee matches, nothing is saved for the row, though the commit at the end
          ' of the loop still runs.
          existujeZamestnanec = UnitOfWorkEcoSun.FindObject(Of DataObj.tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", rodneCislo))

          If existujeZamestnanec IsNot Nothing Then

            Dim existuje As tPamRodina = Nothing
            ' Matching by the member's birth number means a later row with the same number,
            ' including an empty one, updates the object already imported in this run and
            ' reassigns it to the later employee instead of creating another.
            existuje = UnitOfWorkEcoSun.FindObject(Of DataObj.tPamRodina)(CriteriaOperator.Parse("RodneCislo=?", rRodneCisloRodina))
            If existuje Is Nothing Then
              novyRodina = New DataObj.tPamRodina(UnitOfWorkEcoSun)
            Else
              novyRodina = existuje
            End If

            novyRodina.RodneCislo = rRodneCisloRodina

            If Not String.IsNullOrEmpty(rTitul) Then
              Dim titul As DataObj.tTitul
              ' Titles are shared lookup records: an unknown title text is created and saved once,
              ' and later rows reuse it.
              titul = UnitOfWorkEcoSun.FindObject(Of DataObj.tTitul)(CriteriaOperator.Parse("Titul=?", rTitul))
              If titul Is Nothing Then
                titul = New DataObj.tTitul(UnitOfWorkEcoSun)
                titul.Titul = rTitul
                titul.Save()
              End If
              novyRodina.TitulPred = titul
            End If
            novyRodina.Meno = rMeno
            novyRodina.Priezvisko = rPriezvisko

            novyRodina.PamKmen = existujeZamestnanec
            ' The birth date text is parsed with sk-SK culture rules; an empty or unparsable value
            ' throws and ends the import.
            novyRodina.DatumNarodenia = DateTime.Parse(rDatumNarodenia, CultureInfo.CreateSpecificCulture("sk-SK"))

            novyRodina.DanovyBonus = rNadanie

            ' With the bonus enabled, it is treated as valid from the date of birth.
            If rNadanie = True Then
              novyRodina.BonusOd = novyRodina.DatumNarodenia
            End If
            ' The relationship text must match exactly: "dcéra", "syn" and any unrecognised value
            ' give a child, "manžel(ka)" a spouse, and "druh" or "družka" a partner.
            Select Case rPomer
              Case "dcéra"
                novyRodina.TypOsoby = DataObj.enumTypOsoby.Dieťa
              Case "syn"
                novyRodina.TypOsoby = DataObj.enumTypOsoby.Dieťa
              Case "manžel(ka)"
                novyRodina.TypOsoby = DataObj.enumTypOsoby.Manžel_Manželka
              Case "druh"
                novyRodina.TypOsoby = DataObj.enumTypOsoby.Druh_Družka
              Case "družka"
                novyRodina.TypOsoby = DataObj.enumTypOsoby.Druh_Družka
              Case Else
                novyRodina.TypOsoby = DataObj.enumTypOsoby.Dieťa
            End Select

            novyRodina.Save()

          End If
          ' Committing per row makes each imported member visible to the FindObject lookups of
          ' later rows.
          UnitOfWorkEcoSun.CommitChanges()
        Next
        RaiseEvent Informuj("Import rodinných príslušníkov - OK", String.Empty, String.Empty, -2, 0)
      End Using
    End Using

    ' The dataset field is released only after the connection has been closed.
    ObneDorDSKmen.Dispose()
  End Sub

  ''' <summary>
  ''' Imports creditors from cisel\cverit.dbf, splitting them into tax offices and other
  ''' organizations keyed by the creditor code in PamKodV1; records that already exist under that
  ''' code are left unchanged.
  ''' </summary>
  Sub importVeritelov(ByVal lAdresaPam As String)
    Dim path = lAdresaPam & "\pamw"
    ' pathObneDor ends with a backslash so that it can be placed directly in front of the instal
    ' table name in the query.
    Dim pathObneDor = lAdresaPam & "\obnedor\"
    If My.Computer.FileSystem.FileExists(path & "\cisel\cverit.dbf") = False Then
      Exit Sub
    End If

    Dim connectionString = "Provider=VFPOLEDB.1;Data Source=" & path
    Dim sqlPrikaz As String = String.Empty

    Using Connection As New OleDbConnection(connectionString)
      Connection.Open()

      Dim cmd As New OleDbCommand("Set Deleted Off", Connection)
      cmd.ExecuteNonQuery()


      ' Joining instal on .t. attaches its danurad column to every creditor row; if instal had
      ' several rows, each creditor would repeat, and the repeats are skipped because the code
      ' already exists.
      sqlPrikaz = String.Format("SELECT deleted() as del_zaznam, kod as kod, nazov as nazov, numkod as numkod, cisuctu as cisuctu, vars as vars, kons as kons, spes as spes, vulica as vulica, vmesto as vmesto, vpsc as vpsc, swift as swift, bankanaz as bankanaz, bankaadr1 as bankaadr1, bankaadr2 as bankaadr2, bankaadr3 as bankaadr3, typpoplat as typpoplat, cielkraj as cielkraj, priorplat as priorplat, instal.danurad as danurad FROM cisel\cverit left join {0}instal on .t.", pathObneDor)

      adapter = New OleDbDataAdapter(sqlPrikaz, connection)
      ObneDorDSKmen = New System.Data.DataSet
      adapter.Fill(ObneDorDSKmen, "zrazky")
      Dim dt As DataTable = ObneDorDSKmen.Tables("zrazky")
      Dim pocet As Integer = dt.Rows.Count
      RaiseEvent Informuj("Import veriteľov", String.Empty, String.Empty, -1, dt.Rows.Count)

      Using UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim poradie As Integer = 0
        Dim poradiePoc As Integer = 0
        ' 1. Z kódu vyberieme jedinečné organizácie, tj. organizácie podľa PamKodV1(VS)
        For Each Zaznam As System.Data.DataRow In dt.Rows
          Dim kodsort As String = Zaznam.Item("kod").ToString.Trim
          Dim nazovsort As String = Zaznam.Item("nazov").ToString.Trim
          Dim ucet As String = Zaznam.Item("cisuctu").ToString.Trim
          poradiePoc += 1

          RaiseEvent Informuj(nazovsort, String.Empty, String.Empty, -3, poradiePoc)

          ' An account longer than 10 characters that starts with 500259 marks the creditor as a
          ' tax office; everything else, including short or empty accounts, becomes a plain
          ' organization.
          If Len(ucet) > 10 AndAlso ucet.Substring(0, 6) = "500259" Then

            Dim existujeUrad As tDanovyUrad = Nothing
            existujeUrad = UnitOfWorkEcoSun.FindObject(Of DataObj.tDanovyUrad)(CriteriaOperator.Parse("PamKodV1=?", kodsort))
            If existujeUrad Is Nothing Then
              existujeUrad = New tDanovyUrad(UnitOfWorkEcoSun)
              existujeUrad.IdOrganizacie = kodsort
              existujeUrad.PamKodV1 = kodsort
              ' The office name comes from instal.danurad, not from the creditor's own name.
              existujeUrad.Nazov = Zaznam.Item("danurad").ToString.Trim
              existujeUrad.VariabilnyZavisla = Zaznam.Item("vars").ToString.Trim
              existujeUrad.KonstantnyZavisla = Zaznam.Item("kons").ToString.Trim
              existujeUrad.SpecifickyZavisla = Zaznam.Item("spes").ToString.Trim
              Dim Variabilny As String
              Variabilny = Zaznam.Item("cisuctu").ToString.Trim
              ' OUD takes up to 10 characters starting at index 7 of the account: an 18-character
              ' account gives characters 7 to 16, while a 12-character one gives characters 7 to
              ' 11 (length 12 - 7 = 5).
              existujeUrad.OUD = Zaznam.Item("cisuctu").ToString.Trim.Substring(7, IIf(Variabilny.Length > 15, 10, Variabilny.Length - 7))
              ' The account text and bank code are passed on with the new office only when the
              ' office is created in this call.
              importDDS_SOLLATRAExtracted(UnitOfWorkEcoSun, existujeUrad, Zaznam.Item("cisuctu").ToString.Trim, Zaznam.Item("numkod").ToString.Trim, True)
            End If
          Else
            Dim existuje As DataObj.tOrganizacia = Nothing
            existuje = UnitOfWorkEcoSun.FindObject(Of DataObj.tOrganizacia)(CriteriaOperator.Parse("PamKodV1=?", kodsort))
            If existuje Is Nothing Then
              Dim Vsetky = New DataObj.tOrganizacia(UnitOfWorkEcoSun)
              Vsetky.IdOrganizacie = kodsort
              Vsetky.PamKodV1 = kodsort
              Vsetky.Nazov = nazovsort
              Vsetky.Save()
            End If
          End If
          ' Per-row commits let later rows with the same code find the record created here.
          UnitOfWorkEcoSun.CommitChanges()
        Next
        RaiseEvent Informuj("Import veriteľov - OK", String.Empty, String.Empty, -2, 0)
      End Using
    End Using

    ObneDorDSKmen.Dispose()
  End Sub


  ''' <summary>
  ''' Imports employee deductions from subor\zrazky.dbf and, for rows of kind "100", the employees'
  ''' own bank accounts. When neimportovatZrazky is set, existing deductions are kept and only the
  ''' bank account rows are processed.
  ''' </summary>
  Sub importZrazokZamestnancov(ByVal lAdresaPam As String)
    Dim path As String = String.Concat(lAdresaPam, "\pamw")
    If My.Computer.FileSystem.FileExists(String.Concat(path, "\subor\zrazky.dbf")) = False Then
      Exit Sub
    End If

    Dim connectionString As String = String.Concat("Provider=VFPOLEDB.1;Data Source=", path)
    Dim sqlPrikaz As String = String.Empty

    Using Connection As New OleDbConnection(connectionString)
      Connection.Open()

      Dim cmd As New OleDbCommand("Set Deleted Off", Connection)
      cmd.ExecuteNonQuery()

      ' Deductions without an employee in kmen come through the left join with an empty rodcislo
      ' and are skipped below.
      sqlPrikaz = String.Format("SELECT deleted() as del_zaznam, kmen.rodcislo as rodcislo, zrazky.osc, kmen.stred, druh, ciastka, veritel, ucet, celkom, vyradit, zrazka, kmen.priez, numkod, ss, vs, ks, sprava, prednost FROM subor\zrazky left join subor\kmen on kmen.osc = zrazky.osc")

      adapter = New OleDbDataAdapter(sqlPrikaz, connection)
      ObneDorDSKmen = New System.Data.DataSet
      adapter.Fill(ObneDorDSKmen, "zrazky")
      Dim dt As DataTable = ObneDorDSKmen.Tables("zrazky")
      Dim pocet As Integer = dt.Rows.Count
      RaiseEvent Informuj("Import zrážok zamestnancov", String.Empty, String.Empty, -1, dt.Rows.Count)
      Using UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

        ' Existing deductions are deleted, through a list copy, only when deductions are going to
        ' be re-imported.
        If Not neimportovatZrazky Then
          Dim zoznamZrazky = New List(Of tPamZrazky)
          Dim XPColZamestnanci = New XPCollectionSun(UnitOfWorkEcoSun, GetType(tPamZrazky))
          If XPColZamestnanci IsNot Nothing Then
            For Each zaznamZrazky As tPamZrazky In XPColZamestnanci
              zoznamZrazky.Add(zaznamZrazky)
            Next

            For Each zamestZrazka In zoznamZrazky
              zamestZrazka.Delete()
              RaiseEvent Informuj("Mazanie zrážok zamestnancov", String.Empty, String.Empty, -3, 0)
            Next
            UnitOfWorkEcoSun.CommitChanges()
          End If
        End If

        Dim poradie As Integer = 0
        Dim poradiePoc As Integer = 0
        For Each Zaznam As System.Data.DataRow In dt.Rows
          ' Import mzdových dát
          Dim rodneCislo As String
          ' Rows with no kmen match have an empty rodcislo and are skipped.
          If String.IsNullOrEmpty(Zaznam.Item("rodcislo").ToString.Trim) Then
            Continue For
          End If

          Dim druh As String
          Dim ciastka As Decimal
          Dim veritel As String
          Dim ucet As String
          Dim celkom As Decimal
          Dim zrazka As Decimal
          Dim vyradit As String
          Dim kodBanky As String
          Dim ss As String
          Dim vs As String
          Dim ks As String
          Dim sprava As String

          druh = Zaznam.Item("druh").ToString.Trim
          ' ciastka is converted implicitly from the column value, while celkom and zrazka go
          ' through their trimmed text, so their conversion follows the current culture.
          ciastka = Zaznam.Item("ciastka")
          veritel = Zaznam.Item("veritel").ToString.Trim
          ucet = Zaznam.Item("ucet").ToString.Trim
          ucet = ucet.Replace(" ", "")

          celkom = Zaznam.Item("celkom").ToString.Trim
          zrazka = Zaznam.Item("zrazka").ToString.Trim
          vyradit = Zaznam.Item("vyradit").ToString.Trim
          kodBanky = Zaznam.Item("numkod").ToString.Trim

          ss = Zaznam.Item("ss").ToString.Trim
          vs = Zaznam.Item("vs").ToString.Trim
          ks = Zaznam.Item("ks").ToString.Trim
          sprava = Zaznam.Item("sprava").ToString.Trim


          rodneCislo = String.Empty
          Dim icoZamest As Integer
          icoZamest = CInt(Zaznam.Item("osc").ToString.Trim)
          rodneCislo = Strings.Split(Zaznam.Item("rodcislo").ToString.Trim, "/")(0) + Strings.Split(Zaznam.Item("rodcislo").ToString.Trim, "/")(1)

          ' Zistim, či zamestnanec existuje
          Dim predcislo As String = "000000"
          Dim novyZrazka As tPamZrazky = Nothing
          Dim existujeZamestnanec As tPamKmen = Nothing
          existujeZamestnanec = UnitOfWorkEcoSun.FindObject(Of DataObj.tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", rodneCislo))
          ' Rows are dropped when the employee is unknown or the kind or creditor is empty; an
          ' empty account becomes ten zeros.
          If existujeZamestnanec Is Nothing Then Continue For
          If String.IsNullOrEmpty(druh) Then Continue For
          If String.IsNullOrEmpty(veritel) Then Continue For
          If String.IsNullOrEmpty(ucet) Then ucet = "0000000000"
          ' Accounts longer than 10 characters are split into prefix, number and sometimes bank
          ' code. A value starting with a letter is read as a Slovak IBAN: for 24 characters,
          ' characters 4–7 give the bank code (overriding numkod), 8–13 the prefix, and the last
          ' 10 the number. Otherwise a "prefix-number" value is split at the dash, and without a
          ' dash the prefix stays 000000.
          If ucet.Length > 10 Then
            If Not IsNumeric(Left(ucet, 1)) Then
              kodBanky = ucet.Substring(4, 4)
              ' With fewer than 14 characters, only the characters from index 8 to the end form
              ' the prefix.
              predcislo = ucet.Substring(8, IIf(ucet.Length > 13, 6, ucet.Length - 8))
              ucet = Strings.Right(ucet, 10)
            Else
              Dim predcisloSplit() As String = ucet.Split("-"c)
              If predcisloSplit.Count > 1 Then
                predcislo = predcisloSplit(0)
                ucet = predcisloSplit(1)
              Else
                If predcisloSplit.Count = 1 Then
                  predcislo = "000000"
                  ucet = predcisloSplit(0)
                Else
                  predcislo = "000000"
                  ucet = "0000000000"
                End If
              End If

            End If
          Else
            predcislo = "000000"
            ' Short accounts are left-padded, e.g. "12345" becomes "0000012345", with a zero
            ' prefix.
            ucet = ucet.PadLeft(10, "0")
          End If
          ' Final length limits are 10 characters for the number, 4 for the bank code and 6 for
          ' the prefix.
          If ucet.Length > 10 Then
            ucet = ucet.Substring(0, 10)
          End If
          If kodBanky.Length > 4 Then
            kodBanky = kodBanky.Substring(0, 4)
          End If
          If predcislo.Length > 6 Then
            predcislo = predcislo.Substring(0, 6)
          End If
          poradiePoc += 1
          ' Unlike the other imports, the progress value sent here is always 1.
          RaiseEvent Informuj("Import zrážok zamestnancov", String.Empty, String.Empty, -3, 1)

          ' Platnost is set through the type, so ImpDatumMin minus ten years applies to tPamZrazky
          ' throughout the loop and is cleared after it.
          tPamZrazky.Platnost = ImpDatumMin.AddYears(-10)

          ' Kind "100" records the employee's bank account, not a deduction, and it is processed
          ' even when neimportovatZrazky is set.
          Select Case druh
            Case "100" 'Bankový účet
              Dim existujePRIC As tPamPracovnyPomer
              ' The employment relation is found by Cislo equal to the osc personal number, so
              ' that the account can become its payout account.
              existujePRIC = UnitOfWorkEcoSun.FindObject(Of DataObj.tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", icoZamest))

              Dim existuje As DataObj.tBankovyUcet = Nothing
              ' An account is reused when the employee already has one with the same 10-digit
              ' number; prefix and bank code are not part of the match.
              existuje = UnitOfWorkEcoSun.FindObject(Of DataObj.tBankovyUcet)(CriteriaOperator.Parse("Kmen=? And CisloUctu=?", existujeZamestnanec.Oid, Left(ucet, 10)))
              If existuje Is Nothing Then
                Dim ustav As tBankovyUstav = Nothing
                ' Unknown bank codes get a placeholder institution named "Banka " followed by the
                ' code.
                ustav = UnitOfWorkEcoSun.FindObject(Of DataObj.tBankovyUstav)(CriteriaOperator.Parse("Kod=?", kodBanky))
                If ustav Is Nothing Then
                  ustav = New DataObj.tBankovyUstav(UnitOfWorkEcoSun)
                  ustav.Kod = kodBanky
                  ustav.Nazov = "Banka " & kodBanky
                  ustav.Save()
                End If


                existuje = New DataObj.tBankovyUcet(UnitOfWorkEcoSun)
                existuje.PredCisloUctu = predcislo
                existuje.CisloUctu = Left(ucet, 10)
                existuje.KodBanky = kodBanky
                existuje.IBAN = IbanUctu.VratIbanUctuSK(predcislo, existuje.CisloUctu, ustav.Kod, False, String.Empty)
                If ustav IsNot Nothing Then
                  existuje.Swift = ustav.SWIFT
                End If

                existuje.BankUstav = ustav
                existuje.Kmen = existujeZamestnanec
                existujeZamestnanec.BankoveUcty.Add(existuje)

                ' The first account created for an employee without a main account becomes the
                ' main one.
                If existujeZamestnanec.HlavnyUcet Is Nothing Then
                  existujeZamestnanec.HlavnyUcet = existuje
                End If
              Else
                If existujeZamestnanec.HlavnyUcet Is Nothing Then
                  existujeZamestnanec.HlavnyUcet = existuje
                End If
                ' For an existing account, the bank code, IBAN and SWIFT are refreshed from this
                ' row, with the IBAN built from this row's prefix.
                existuje.KodBanky = kodBanky
                existuje.IBAN = IbanUctu.VratIbanUctuSK(predcislo, existuje.CisloUctu, kodBanky, False, String.Empty)
                If existuje.BankUstav IsNot Nothing Then existuje.Swift = existuje.BankUstav.SWIFT
              End If
              ' Payment to an account is switched on and pointed at this account, so the last
              ' "100" row for an employee decides the account.
              If existujePRIC IsNot Nothing Then
                existujePRIC.Parametre.NaUcet = True
                existujePRIC.Parametre.BankovyUcet = existuje
              End If

              If existujeZamestnanec.HlavnyUcet Is Nothing Then existujeZamestnanec.HlavnyUcet = existuje

            Case Else
              If Not neimportovatZrazky Then
                ' Učet zrážky
                Dim existujeVeritel As tOrganizacia = Nothing
                ' Deductions are created only when the creditor code matches an organization's
                ' PamKodV1, as written by importVeritelov; otherwise the row adds nothing.
                existujeVeritel = UnitOfWorkEcoSun.FindObject(Of DataObj.tOrganizacia)(CriteriaOperator.Parse("PamKodV1=?", veritel))
                If existujeVeritel IsNot Nothing Then
                  novyZrazka = New DataObj.tPamZrazky(UnitOfWorkEcoSun)
                  ' "001" gives a mandatory deduction of kind 0 and "002" one of kind 5; "003",
                  ' "004" and "005" give optional kinds 6, 4 and 5, and any other code gives
                  ' optional kind 7.
                  Select Case druh
                    Case "001"
                      novyZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky
                      novyZrazka.DruhZrazky = CType(0, UInt32)
                    Case "002"
                      novyZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky
                      novyZrazka.DruhZrazky = CType(5, UInt32)
                    Case Else
                      novyZrazka.TypZrazky = enumTypZrazky.Nepovinné_zrážky
                      Select Case druh
                        Case "003"
                          novyZrazka.DruhZrazky = CType(6, UInt32)
                        Case "004"
                          novyZrazka.DruhZrazky = CType(4, UInt32)
                        Case "005"
                          novyZrazka.DruhZrazky = CType(5, UInt32)
                        Case Else
                          novyZrazka.DruhZrazky = CType(7, UInt32)
                      End Select
                  End Select
                  novyZrazka.Zrazka = ciastka

                  ' The owed total is celkom, falling back to zrazka when celkom is 0.
                  If celkom = 0 Then
                    novyZrazka.DlznaSuma = zrazka
                  Else
                    novyZrazka.DlznaSuma = celkom
                  End If
                  novyZrazka.Veritel = existujeVeritel
                  novyZrazka.Popis = String.Concat("Zrážka zamestnanca - ", druh)
                  novyZrazka.VariabilnySymbol = vs
                  ' Only the first four characters of the constant symbol are kept.
                  novyZrazka.KonstantnySymbol = Left(ks, 4)
                  novyZrazka.SpecifickySymbol = ss

                  ' Nájdeme, či existuje účet v organizácii, alebo ho vytvoríme nový
                  Dim filterPredCisloUctu As CriteriaOperator
                  filterPredCisloUctu = CriteriaOperator.Parse("PredCisloUctu=? And CisloUctu=?", predcislo, ucet)
                  ' Filtering the creditor's account collection by prefix and number decides
                  ' whether the creditor already has this account; the filter stays set on the
                  ' collection afterwards.
                  CType(existujeVeritel.BankoveUcty, XPBaseCollection).Filter = filterPredCisloUctu

                  Dim novyUcet As tBankovyUcet = Nothing
                  If existujeVeritel.BankoveUcty.Count = 0 Then
                    ' A new creditor account is labelled with the employee's full name, and its
                    ' bank institution is found or created by code.
                    novyUcet = New tBankovyUcet(UnitOfWorkEcoSun)
                    novyUcet.Organizacia = existujeVeritel
                    novyUcet.PredCisloUctu = predcislo
                    novyUcet.CisloUctu = ucet
                    ' Bankový ústav
                    Dim ustavNovy As tBankovyUstav = UnitOfWorkEcoSun.FindObject(Of DataObj.tBankovyUstav)(CriteriaOperator.Parse("Kod=?", kodBanky))
                    If ustavNovy Is Nothing Then
                      ustavNovy = New tBankovyUstav(UnitOfWorkEcoSun)
                      ustavNovy.Kod = kodBanky
                      ustavNovy.Nazov = "Banka " & kodBanky
                    End If
                    novyUcet.BankUstav = ustavNovy
                    novyUcet.Popis = "Účet zrážky zamestnanca " + existujeZamestnanec.CeleMenoBezFunkcie.Trim
                  Else
                    novyUcet = CType(existujeVeritel.BankoveUcty(0), DataObj.tBankovyUcet)
                  End If
                  ' A stored number longer than 10 characters is cut to 10 characters, and its
                  ' bank code and IBAN are rebuilt from this row.
                  If novyUcet.CisloUctu.Length > 10 Then
                    novyUcet.CisloUctu = novyUcet.CisloUctu.Substring(0, 10)
                    novyUcet.KodBanky = kodBanky
                    novyUcet.IBAN = IbanUctu.VratIbanUctuSK(predcislo, novyUcet.CisloUctu, kodBanky, False, String.Empty)
                  End If
                  If novyUcet.BankUstav IsNot Nothing Then
                    novyUcet.Swift = novyUcet.BankUstav.SWIFT
                  End If

                  novyZrazka.UcetZrazky = novyUcet
                  ' Adding the deduction to the employee's Zrazky collection links it to that
                  ' employee.
                  existujeZamestnanec.Zrazky.Add(novyZrazka)
                End If
              End If

          End Select

          ' Each row's account and deduction changes are committed before the next row is read.
          UnitOfWorkEcoSun.CommitChanges()

        Next
        ' Clearing Platnost ends its effect on tPamZrazky once the import loop is done.
        tPamZrazky.Platnost = Nothing
        RaiseEvent Informuj("Import zrážok zamestnancov - OK", String.Empty, String.Empty, -2, 0)
      End Using
    End Using

    ObneDorDSKmen.Dispose()

  End Sub


End Class
