' Collects several version conversions. Each is a KonverzBase subclass whose
' InicializaciaPravidiel registers one nested rule when the inherited rule list is empty. Every
' rule's Validacia accepts unconditionally, so the work lies in Konvertuj. The rules update stored
' settings or texts, convert named fields through KonvertujPoleNadrocna, or drop a column with
' engine-specific SQL. Rules that open their own UnitOfWorkSelneRix commit inside it. Two rules
' instead change the settings objects held by AplikaciaDataSelnerix and commit through those
' objects. Each rule hands its outcome to the base class through the Boolean that Konvertuj
' returns.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

''' <summary>
''' Tieto konverzie nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaV3730
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

      MyBase.New(lAplikaciaData)

      ' Druh marks the rule as a table conversion and TypChyby as Critical. Sprava is built from a
      ' resource format string with KonvertorName filled in, and the same three settings recur in
      ' every rule below.
      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function

    Public Overrides Function Konvertuj() As Boolean
      Dim lRet As Boolean
      lRet = True

      ' Changes the description of the permission agenda type whose Id is Dokumenty. With no
      ' matching row the list is empty and the commit has nothing to write. Any exception inside
      ' the block is caught, and the method still returns True.
      Try
        Dim rec As tOpravnenieAgendaTyp
        Using Uow As New UnitOfWorkSelneRix(Me.oAplikaciaData)
          ' The query is turned into a list with ToList before the loop, so the rows are edited
          ' after the query has finished rather than while it is being read.
          Dim rz = (From x As tOpravnenieAgendaTyp In New XPQuery(Of tOpravnenieAgendaTyp)(Uow) Where x.Id = "Dokumenty").ToList

          For Each rec In rz
            rec.Popis = "Dokumenty a prílohy"
          Next
          Uow.CommitChanges()
        End Using
      Catch ex As Exception
      End Try
      Return lRet
    End Function
  End Class
End Class
''' <summary>
''' Tieto konverzie nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaV3657
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

      MyBase.New(lAplikaciaData)

      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function

    Public Overrides Function Konvertuj() As Boolean
      Dim lRet As Boolean
      lRet = True

      ' Sets every tNastaveniaShopPocitac row to TaxISKverkomZapnut off and to fixed default bank
      ' lists for both payment variants, then commits once. With no rows, nothing changes. No Try
      ' block surrounds this work, so a failed query or commit propagates out of Konvertuj.
      Using Uow As New UnitOfWorkSelneRix(Me.oAplikaciaData)
        Dim rz = (From x As tNastaveniaShopPocitac In New XPQuery(Of tNastaveniaShopPocitac)(Uow) Select x).ToList
        Dim myImg As tNastaveniaShopPocitac

        For Each myImg In rz
          myImg.TaxISKverkomZapnut = False
          myImg.TaxISKverkomBankyPrePayme1p3 = "ČSOB, VÚB, SLSP, Tatra Banka"
          myImg.TaxISKverkomBankyPrePayme2p0 = "365 Banka, Poštová banka, SLSP, Tatra Banka"
        Next
        Uow.CommitChanges()
      End Using

      Return lRet
    End Function
  End Class
End Class
''' <summary>
''' Tieto konverzie nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaV3677
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

      MyBase.New(lAplikaciaData)

      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function

    Public Overrides Function Konvertuj() As Boolean
      'Konvertor normalny(nie cez Uzkopil), zmenene struktury prepisuje FW prostrednictvom klas
      Dim lRet As Boolean
      lRet = True
      ' Runs KonvertujPoleNadrocna on three tStlpec caption fields in order. A False result marks
      ' the rule as failed, but the later fields are still converted.
      Try
        If Not KonvertujPoleNadrocna(GetType(tStlpec), "GridCaptionSK") Then
          lRet = False
        End If

        If Not KonvertujPoleNadrocna(GetType(tStlpec), "GridCaptionEN") Then
          lRet = False
        End If

        If Not KonvertujPoleNadrocna(GetType(tStlpec), "GridCaptionVL") Then
          lRet = False
        End If

      Catch ex As Exception
        ' An exception stops the remaining fields. On PostgreSQL it is absorbed, and the rule
        ' returns the result gathered so far. On every other engine it is rethrown unchanged. For
        ' example, if the second call throws on PostgreSQL, the third field is not attempted, and
        ' True is returned unless the first call returned False.
        If oAplikaciaData.SQLEngine = eSQLEngineType.PostgreSQL Then
        Else
          Throw
        End If
      End Try

      Return lRet
    End Function
  End Class
End Class

''' <summary>
''' Tieto konverzie  nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaV3703
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

      MyBase.New(lAplikaciaData)

      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function

    Public Overrides Function Konvertuj() As Boolean
      'Konvertor normalny(nie cez Uzkopil), zmenene struktury prepisuje FW prostrednictvom klas
      Dim lRet As Boolean
      lRet = True
      Try
        ' Follows the same pattern as the caption conversion, applied to the single ExpresionVyraz
        ' field of tStlpec, including absorbing exceptions only on PostgreSQL.
        If Not KonvertujPoleNadrocna(GetType(tStlpec), "ExpresionVyraz") Then
          lRet = False
        End If

      Catch ex As Exception
        If oAplikaciaData.SQLEngine = eSQLEngineType.PostgreSQL Then
        Else
          Throw
        End If
      End Try

      Return lRet
    End Function
  End Class
End Class

''' <summary>
''' Drops the GCRecord column of tNotifikaciaOdber using SQL written separately for each of four
''' engines.
''' </summary>
Public Class KonverziaV3705
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)

      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function


    Public Overrides Function Konvertuj() As Boolean
      'http://stackoverflow.com/questions/1271057/alter-table-to-drop-my-column
      Dim lRet As Boolean
      lRet = True
      Using Uow As New UnitOfWorkSelneRix(Me.oAplikaciaData)
        Try
          ' On each engine the index on GCRecord is removed before the column. A failure there,
          ' such as a missing index, is caught on its own so that the column drop is still
          ' attempted. A failure of the column drop itself reaches the outer Catch.
          Select Case Uow.SQLEngineType
            Case eSQLEngineType.MySql
              Try
                Uow.ExecuteNonQuery("ALTER TABLE `tNotifikaciaOdber` DROP KEY `iGCRecord_tNotifikaciaOdber`;")
              Catch
              End Try
              Uow.ExecuteNonQuery("ALTER TABLE `tNotifikaciaOdber` DROP COLUMN `GCRecord`;")
            Case eSQLEngineType.MsSql
              Try
                Uow.ExecuteNonQuery("DROP INDEX iGCRecord_tNotifikaciaOdber ON tNotifikaciaOdber;")
              Catch
              End Try
              Uow.ExecuteNonQuery("ALTER TABLE tNotifikaciaOdber DROP COLUMN GCRecord;")
            Case eSQLEngineType.SQLite
              ' SQLite uses IF EXISTS, rather than a Try block, to tolerate a missing index.
              Uow.ExecuteNonQuery("DROP INDEX IF EXISTS ""iGCRecord_tNotifikaciaOdber"";")
              Uow.ExecuteNonQuery("ALTER TABLE ""tNotifikaciaOdber"" DROP COLUMN ""GCRecord"";")
            Case eSQLEngineType.PostgreSQL
              Try
                Uow.ExecuteNonQuery("DROP INDEX ""iGCRecord_tNotifikaciaOdber"";")
              Catch
              End Try
              ' PostgreSQL uses the short ALTER TABLE ... DROP form, in which the COLUMN keyword
              ' may be left out.
              Uow.ExecuteNonQuery("ALTER TABLE ""tNotifikaciaOdber"" DROP ""GCRecord"";")
          End Select
        Catch ex As Exception
        End Try
      End Using

      ' Returns True in every case, including when the column drop failed or the engine is not one
      ' of the four listed.
      Return lRet
    End Function
  End Class
End Class
''' <summary>
''' Tieto konverzie v tejto verzii nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaV3760
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

      MyBase.New(lAplikaciaData)

      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function

    Public Overrides Function Konvertuj() As Boolean
      Dim rec As tNastaveniaSelneRixGlobal

      ' Works on the global settings object already held by the application data rather than on a
      ' new unit of work. oAplikaciaData must therefore be an AplikaciaDataSelnerix, or DirectCast
      ' throws InvalidCastException. TypVzhladuVTZ moves to verzia3 and is saved only when
      ' NovyVzhladVTZ is set; otherwise nothing is written.
      rec = DirectCast(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global
      If rec.NovyVzhladVTZ Then
        rec.TypVzhladuVTZ = enumTypVzhladuVTZ.verzia3
        rec.SaveAndCommit()
      End If
      Return True
    End Function
  End Class
End Class
''' <summary>
''' Tieto konverzie v tejto verzii nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaV3763
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

      MyBase.New(lAplikaciaData)

      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function

    Public Overrides Function Konvertuj() As Boolean
      ' Sets Efaktura on the shared GlobalOasis settings and commits that object's own unit of
      ' work. Any other changes pending in that unit of work are committed at the same time.
      DirectCast(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.Efaktura = True
      DirectCast(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.Uow.CommitChanges()

      Return True
    End Function
  End Class
End Class
''' <summary>
''' Tieto konverzie v tejto verzii nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaV3777
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

      MyBase.New(lAplikaciaData)

      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function

    Public Overrides Function Konvertuj() As Boolean
      'Konvertor normalny(nie cez Uzkopil), zmenene struktury prepisuje FW prostrednictvom klas
      Dim lRet As Boolean
      lRet = True
      Try
        ' Converts tUzivatelBase.CisloKarty and then tNedostatok.Cislo under the same failure
        ' rules as the caption conversion. A False result is kept while the next field still runs,
        ' and an exception is absorbed only on PostgreSQL.
        If Not KonvertujPoleNadrocna(GetType(tUzivatelBase), "CisloKarty") Then
          lRet = False
        End If

        If Not KonvertujPoleNadrocna(GetType(tNedostatok), "Cislo") Then
          lRet = False
        End If

      Catch ex As Exception
        If oAplikaciaData.SQLEngine = eSQLEngineType.PostgreSQL Then
        Else
          Throw
        End If
      End Try

      Return lRet
    End Function
  End Class
End Class
Public Class KonverziaV3780
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  '! NECHAT:  PRAVIDLO/A Musí byť/byť postupne od prvej zmeny po poslednu
  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

      MyBase.New(lAplikaciaData)

      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function

    Public Overrides Function Konvertuj() As Boolean
      Dim lRet As Boolean
      lRet = True
      Try
        ' Converts the single eFakturaNotifikacneMaily field of tNastaveniaOasisGlobal. On
        ' PostgreSQL an exception leaves lRet at True; on other engines it is rethrown.
        If Not KonvertujPoleNadrocna(GetType(tNastaveniaOasisGlobal), "eFakturaNotifikacneMaily") Then
          lRet = False
        End If

      Catch ex As Exception
        If oAplikaciaData.SQLEngine = eSQLEngineType.PostgreSQL Then
        Else
          Throw
        End If
      End Try
      Return lRet
    End Function
  End Class
End Class

End Namespace
