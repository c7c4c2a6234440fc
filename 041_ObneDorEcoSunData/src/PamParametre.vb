' Keeps per-period parameter records of people and employment relations in step with the
' application's current month and year, and also offers small formatting and half-step rounding
' helpers. PamParametre reads the period once in its constructor and does all its work through one
' unit of work of its own. NastavPamParametreAktObdobia can first run an object-level pass over
' the parents. It then uses raw SQL, written for each database engine, to point each parent row at
' its parameter row for the current period. The duplicate cleanup and the date repair also commit
' through that shared unit of work.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win

Public Class PamHelper

#Region "Funkcie priamo volané cez jadro"
  ''' <summary>
  ''' The two arrays are parallel. Caption holds every word of the deviation type. After
  ''' GetFormatForTypOdchylky, DecimalPosition always has five slots, and -1 marks an unused slot.
  ''' </summary>
  Public Structure TypOdchylkyFormat
    Public Caption() As String
    Public DecimalPosition() As Integer
  End Structure

  ''' <summary>
  ''' Splits the text on underscores and spaces, then gives each of the first five words a number of
  ''' decimal places: 2 for čas, percento and počet, 0 for dátum, and 4 for sadzba or any other
  ''' word. Example: "počet_sadzba" gives Caption {"počet","sadzba"} and DecimalPosition
  ''' {2,4,-1,-1,-1}. Words past the fifth stay in Caption but get no slot. A Nothing argument fails
  ''' at Replace.
  ''' </summary>
  Public Shared Function GetFormatForTypOdchylky(in_odchylka As String) As TypOdchylkyFormat
    Dim struct As New TypOdchylkyFormat With {.Caption = in_odchylka.Replace("_", " ").Split(" "c)}
    Dim fParamCount As Integer = struct.Caption.Length
    If fParamCount > 5 Then
      fParamCount = 5
    End If
    struct.DecimalPosition = {-1, -1, -1, -1, -1}
    For pindex As Integer = 0 To fParamCount - 1
      struct.DecimalPosition(pindex) = 4
      ' ToLower makes the match ignore case, so "Dátum" and "dátum" both give 0.
      Select Case struct.Caption(pindex).ToLower()
        Case "čas", "percento"
          struct.DecimalPosition(pindex) = 2
        Case "dátum"
          struct.DecimalPosition(pindex) = 0
        Case "počet"
          struct.DecimalPosition(pindex) = 2
        Case "sadzba"
          struct.DecimalPosition(pindex) = 4
      End Select
    Next
    Return struct
  End Function

  ''' <summary>
  ''' Rounds to the nearest half, judged by the fraction above Int, which floors (also for negative
  ''' numbers). Example: 3.3 gives 3.5, 3.8 gives 4, and 3.25 gives 3. Because the upper bounds are
  ''' inclusive, 3.75 gives 3.5. For -2.3, Int gives -3 and the fraction is 0.7, so the result is
  ''' -2.5.
  ''' </summary>
  Public Shared Function ZaokruhlitNaPolovicu(lCislo As Decimal) As Decimal
    Dim lZazok As Decimal = lCislo - Int(lCislo)
    Dim tmpVysl As Decimal = Int(lCislo)
    If lZazok > 0.25 And lZazok <= 0.75 Then
      tmpVysl += 0.5D
    ElseIf lZazok > 0.75 Then
      tmpVysl += 1
    End If
    Return tmpVysl
  End Function

  ''' <summary>
  ''' Rounds up to the next half, but lets a fraction of up to 0.01 fall back down. Example: 12.005
  ''' gives 12, 12.3 gives 12.5, 12.5 stays 12.5, and 12.6 gives 13.
  ''' </summary>
  Public Shared Function ZaokruhlitNaPolovicuHore(lCislo As Decimal) As Decimal
    Dim lZazok As Decimal = lCislo - Int(lCislo)
    Dim tmpVysl As Decimal = Int(lCislo)
    If lZazok > 0.01 And lZazok <= 0.5 Then
      tmpVysl += 0.5D
    ElseIf lZazok > 0.5 Then
      tmpVysl += 1
    End If
    Return tmpVysl
  End Function

#End Region

End Class

Public Class PamParametre

  ''' <summary>
  ''' Created in the constructor and shared by every method here, so all loads, deletions and
  ''' commits of one instance go through the same session.
  ''' </summary>
  Dim uow As UnitOfWorkEcoSun
  Dim AppData As AplikaciaData
  ''' <summary>
  ''' The period is read once in the constructor, so a later change to AppData.ROT does not reach an
  ''' existing instance.
  ''' </summary>
  Dim lAktualnyMesiac As Integer = 0
  Dim lAktualnyRok As Integer = 0

  Public Sub New(ByVal lAppData As AplikaciaData)
    AppData = lAppData
    lAktualnyMesiac = AppData.ROT.Obdobie
    lAktualnyRok = AppData.ROT.AppRok.Rok

    uow = New UnitOfWorkEcoSun(AppData)
  End Sub

  ''' <summary>
  ''' When in_Vytvarat is set, first walks the parent objects through XPO. It then always runs the
  ''' three SQL updates. Both kmeň parameter kinds are written into the tOsoba table, each into its
  ''' own reference column.
  ''' </summary>
  Public Sub NastavPamParametreAktObdobia(in_Vytvarat As Boolean)
    Dim dictionary As DevExpress.Xpo.Metadata.XPDictionary = CType(AppData, AplikaciaDataEcosun).DictionarySun
    ' Podľa aktuálneho obdobia vytvoriť záznamy parametrov pre kmeň a pamätníky
    If in_Vytvarat Then
      VytvorParametrePreObdobieBezObjectType(GetType(tKmen), GetType(tKmenParametre), "KmenParametre")

      VytvorParametrePreObdobieBezObjectType(GetType(tPamKmen), GetType(tPamKmenParametre), "PamKmenParametre")
      VytvorParametrePreObdobieBezObjectType(GetType(tPamPracovnyPomer), GetType(tPamPracovnyPomerParametre), "Parametre")
    End If

    UpdateParametrePodlaAktualnehoObdobiaBezObjectType("tOsoba", "tKmenParametre", "KmenParametre")
    UpdateParametrePodlaAktualnehoObdobiaBezObjectType("tOsoba", "tPamKmenParametre", "PamKmenParametre")
    UpdateParametrePodlaAktualnehoObdobiaBezObjectType("tPamPracovnyPomer", "tPamPracovnyPomerParametre", "Parametre")
  End Sub

#Region "UpdateParametrePodlaAktualnehoObdobiaBezObjectType"
  Private Sub VytvorParametrePreObdobieBezObjectType(lTabulka As System.Type, lTabulkaParam As System.Type, lParamNazov As String)
    Dim tmpCollectionCelaTabulka As XPCollectionSun
    Dim tmpTabulkaParam As Object
    Dim tmpTabulkaParamPrikladZhotovny As Object
    Dim tmpExist As Boolean = False

    'Vyberiem pamätník (bez parametrov pre daný mesiac)
    tmpCollectionCelaTabulka = New XPCollectionSun(uow, lTabulka, CriteriaOperator.Parse(String.Format("{0} IS NULL Or {0}.Mesiac <> {1} Or {0}.Rok <> {2}", lParamNazov, lAktualnyMesiac, lAktualnyRok)))
    For Each tmpFullObject As XPObjectObneDor In tmpCollectionCelaTabulka
      ' overenie, či už existuje parameter pre aktuálne obdobie
      tmpTabulkaParam = uow.FindObject(lTabulkaParam, CriteriaOperator.Parse("Rodic.Oid = ? And Mesiac = ? And Rok = ?", tmpFullObject.Oid, lAktualnyMesiac, lAktualnyRok))
      If tmpTabulkaParam Is Nothing Then
        'Nemá záznam za aktuálne obdobie
        ' Zisti či nezhotovuje príklad
        tmpTabulkaParamPrikladZhotovny = tmpFullObject.GetMemberValue(lParamNazov)
        If tmpTabulkaParamPrikladZhotovny IsNot Nothing Then
          ' Only a parent whose referenced parameter already carries the current month and year is
          ' saved. The flag then triggers a single commit after the loop instead of one commit per
          ' object.
          If CInt(tmpTabulkaParamPrikladZhotovny.GetMemberValue("Mesiac")) = lAktualnyMesiac AndAlso
            CInt(tmpTabulkaParamPrikladZhotovny.GetMemberValue("Rok")) = lAktualnyRok Then
            tmpFullObject.Save()
            tmpExist = True
          End If
        End If
      End If
    Next
    If tmpExist Then
      uow.CommitChanges()
      tmpExist = False
    End If

  End Sub

  ''' <summary>
  ''' Builds one statement that sets column paramNazov of tabulka1 to the Oid of the tabulka2 row
  ''' with GCRecord null, a Rodic equal to the parent, and Mesiac and Rok equal to the cached
  ''' period. Table names, column names and numbers are formatted straight into the text. In every
  ''' engine branch, rows that have no such parameter keep their current value.
  ''' </summary>
  Private Sub UpdateParametrePodlaAktualnehoObdobiaBezObjectType(tabulka1 As String, tabulka2 As String, paramNazov As String)
    Dim cmd As String
    Select Case AppData.SQLEngine
      Case eSQLEngineType.PostgreSQL
        cmd = String.Format("merge into ""{0}"" PP " +
                          " Using ""{1}"" PAR " +
                          " On ""PAR"".""Rodic"" = ""PP"".""Oid"" And ""PAR"".""Mesiac"" = {3} And ""PAR"".""Rok"" = {4} And ""PAR"".""GCRecord"" Is NULL " +
                          " when matched then " +
                          " Update SET ""PP"".""{2}"" = ""PAR"".""Oid""", tabulka1, tabulka2, paramNazov, lAktualnyMesiac, lAktualnyRok)
      Case eSQLEngineType.SQLServer, eSQLEngineType.Access
        cmd = String.Format("UPDATE PP SET PP.{2} = PAR.Oid " +
                          "FROM {0} PP " +
                          "LEFT JOIN {1} PAR ON PAR.Rodic = PP.Oid " +
                          "WHERE PAR.Mesiac = {3} " +
                          "AND PAR.Rok = {4} " +
                          "AND PAR.GCRecord IS NULL", tabulka1, tabulka2, paramNazov, lAktualnyMesiac, lAktualnyRok)
      Case eSQLEngineType.MySQL
        cmd = String.Format(
                          "UPDATE {0} PP " +
                          "LEFT JOIN {1} PAR ON PAR.Rodic = PP.Oid " +
                          "SET PP.{2} = PAR.Oid " +
                          "WHERE PAR.Mesiac = {3} " +
                          "AND PAR.Rok = {4} " +
                          "AND PAR.GCRecord IS NULL", tabulka1, tabulka2, paramNazov, lAktualnyMesiac, lAktualnyRok)
      ' SQLite gets a correlated subquery that supplies the value. The EXISTS clause stops rows
      ' without a matching parameter from being set to NULL.
      Case eSQLEngineType.SQLite
        cmd = String.Format(
                          "UPDATE {0} SET {2} = " +
                          "(SELECT PAR.Oid FROM {1} PAR " +
                           "WHERE PAR.Rodic = {0}.Oid " +
                          "AND PAR.Mesiac = {3} " +
                          "AND PAR.Rok = {4} " +
                          "AND PAR.GCRecord IS NULL) " +
                          "WHERE EXISTS " +
                          "(SELECT 1 FROM {1} PAR " +
                           "WHERE PAR.Rodic = {0}.Oid " +
                          "AND PAR.Mesiac = {3} " +
                          "AND PAR.Rok = {4} " +
                          "AND PAR.GCRecord IS NULL);", tabulka1, tabulka2, paramNazov, lAktualnyMesiac, lAktualnyRok)
      ' For any other engine no statement is built, and the method returns without touching the
      ' data.
      Case Else
        Return
    End Select
    ' If the statement fails, the exception is caught and discarded, so the remaining updates in
    ' NastavPamParametreAktObdobia still run.
    Try
      uow.ExecuteNonQuery(cmd)
    Catch ex As Exception

    End Try
  End Sub
#End Region

  ''' <summary>
  ''' Repairs Od on kmeň parameter rows whose date disagrees with Rok or Mesiac, setting it to day 1
  ''' of that month; for example, Mesiac 3 gives the first of March in year Rok. A Mesiac outside 1
  ''' to 12 makes the Date constructor throw before the commit.
  ''' </summary>
  Public Sub OpravitPamKmenParametre()

    Dim tmpZoznam As New XPCollectionSun(Of tPamKmenParametre)(uow, CriteriaOperator.Parse(String.Format("(GetYear({0}) <> {1}) Or (GetMonth({2}) <> {3})", "Od", "Rok", "Od", "Mesiac")))
    For Each nastavenie As tPamKmenParametre In tmpZoznam
      nastavenie.Od = New Date(nastavenie.Rok, nastavenie.Mesiac, 1)
      nastavenie.Save()
    Next

    uow.CommitChanges()
  End Sub

  ''' <summary>
  ''' Removes one duplicate per pass. It takes the first flagged row whose tPamKmen parent exists,
  ''' finds another row with the same Rodic, Mesiac and Rok, deletes one of the two and commits. It
  ''' then calls itself to reload the flagged rows and leaves the stale loop. The recursion ends
  ''' when a pass finds no flagged row with an existing parent, so its depth equals the number of
  ''' rows deleted.
  ''' </summary>
  Private Sub RekurzivneMazanieDuplicit()
    Dim tmpDuplicity As New XPCollectionSun(Of tPamKmenParametre)(uow, CriteriaOperator.Parse("PocetDuplicit > 0"))
    Dim tmpZaznam As tPamKmenParametre
    Dim tmpKmen As tPamKmen
    For Each tmpDuplicita As tPamKmenParametre In tmpDuplicity
      tmpZaznam = uow.FindObject(Of tPamKmenParametre)(CriteriaOperator.Parse("Oid <> ? And Rodic = ? And Mesiac = ? And Rok = ?", tmpDuplicita.Oid, tmpDuplicita.Rodic, tmpDuplicita.Mesiac, tmpDuplicita.Rok))
      tmpKmen = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse("Oid = ?", tmpDuplicita.Rodic))
      If tmpKmen Is Nothing Then
        Continue For
      End If
      ' Zisti či nie je potrebné mazať skutočný duplicitný záznam
      If tmpZaznam IsNot Nothing AndAlso tmpZaznam.ZdravotnaPoist Is Nothing Then
        If tmpKmen.PamKmenParametre.Oid = tmpZaznam.Oid Then
          ' Namiesto mazať skutočnú duplicitu tak najskôr nahradím za duplicitný záznam
          tmpKmen.PamKmenParametre = tmpDuplicita
        End If
        tmpZaznam.Delete()
      Else
        If tmpKmen.PamKmenParametre.Oid = tmpDuplicita.Oid Then
          If tmpZaznam IsNot Nothing Then
            tmpKmen.PamKmenParametre = tmpZaznam
          End If
        End If
        tmpDuplicita.Delete()
      End If

      uow.CommitChanges()
      RekurzivneMazanieDuplicit()
      Exit For
    Next
  End Sub

  ''' <summary>
  ''' Follows the same one-deletion-per-pass scheme as RekurzivneMazanieDuplicit, applied to
  ''' tKmenParametre under tKmen. Here RodinnyStav decides which row of the pair survives.
  ''' </summary>
  Private Sub RekurzivneMazanieDuplicitKmenParametre()
    Dim tmpDuplicity As New XPCollectionSun(Of tKmenParametre)(uow, CriteriaOperator.Parse("PocetDuplicit > 0"))
    Dim tmpZaznam As tKmenParametre
    Dim tmpKmen As tKmen
    For Each tmpDuplicita As tKmenParametre In tmpDuplicity
      tmpZaznam = uow.FindObject(Of tKmenParametre)(CriteriaOperator.Parse("Oid <> ? And Rodic = ? And Mesiac = ? And Rok = ?", tmpDuplicita.Oid, tmpDuplicita.Rodic, tmpDuplicita.Mesiac, tmpDuplicita.Rok))
      tmpKmen = uow.FindObject(Of tKmen)(CriteriaOperator.Parse("Oid = ?", tmpDuplicita.Rodic))
      If tmpKmen Is Nothing Then
        Continue For
      End If
      ' Zisti či nie je potrebné mazať skutočný duplicitný záznam
      If tmpZaznam IsNot Nothing AndAlso tmpZaznam.RodinnyStav Is Nothing Then
        If tmpKmen.KmenParametre.Oid = tmpZaznam.Oid Then
          ' Namiesto mazať skutočnú duplicitu tak najskôr nahradím za duplicitný záznam
          tmpKmen.KmenParametre = tmpDuplicita
        End If
        tmpZaznam.Delete()
      Else
        If tmpKmen.KmenParametre.Oid = tmpDuplicita.Oid Then
          If tmpZaznam IsNot Nothing Then
            tmpKmen.KmenParametre = tmpZaznam
          End If
        End If
        tmpDuplicita.Delete()
      End If

      uow.CommitChanges()
      RekurzivneMazanieDuplicitKmenParametre()
      Exit For
    Next
  End Sub

  ''' <summary>
  ''' Every deletion is committed before the next pass reloads the flagged rows.
  ''' </summary>
  Public Sub VymazatDuplicityPamKmenParametre()
    RekurzivneMazanieDuplicit()
  End Sub

  Public Sub VymazatDuplicityKmenParametre()
    RekurzivneMazanieDuplicitKmenParametre()
  End Sub

End Class
