' Defines a series of database conversion steps, each a KonverzBase subclass that registers one
' nested KonverznePravidlo rule when its rule list is still empty. Each rule's constructor marks
' it as automatic, sets a critical error type and sets a resource message formatted with
' KonvertorName. Each rule's Validacia returns True, so Konvertuj holds all the work. Konvertuj
' takes one of three forms. It runs raw SQL chosen by engine through UnitOfWorkEcoSun, or edits
' mapped objects and then calls CommitChanges, or passes one mapped field to KonvertujPoleNadrocna
' or KonvertujPoleRocna. Tables split by year are named by appending the value of
' AplikaciaDataEcoSun.Rok() to a base table name.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

#Region "2025"

''' <summary>
''' Conversion step for MySQL. In each yearly document table it removes the foreign key and then the
''' index on the EcosunXmlAuditLog column.
''' </summary>
Public Class KonverziaRocnaV3365

   Inherits KonverzBase

   ''' <summary>
   ''' Passes the application data to the base class, which keeps it as oAplikaciaData for the rules
   ''' created later.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
   End Sub

   ''' <summary>
   ''' Inicializácia pravidiel na konverzie.
   ''' </summary>
   Public Overrides Sub InicializaciaPravidiel()
      ' The base call comes first, so any rules it adds are counted by the check below.
      MyBase.InicializaciaPravidiel()

      ' Guard against duplicate registration: if InicializaciaPravidiel is called again, the rule
      ' is not added a second time.
      If Pravidla.Count = 0 Then
         PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
      End If
   End Sub

   'SFA-5746 - odstranenie FK a indexu pre stĺpec EcosunXmlAuditLog pre mysql
   Public Class KonverznePravidloZmena1

      Inherits KonverznePravidlo

#Region " Konstruktor "

      ''' <summary>
      ''' The rule gets the same application data as its owning conversion, so the unit of work it
      ''' opens later targets the same database.
      ''' </summary>
      Public Sub New(lAplikaciaData As AplikaciaData)
         MyBase.New(lAplikaciaData)
         ' Automatic kind: the rule's Konvertuj is run as part of the conversion.
         Druh = eDruhKonverzie.Automaticka
         ' The message template receives KonvertorName as its only placeholder argument.
         Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
         ' A failure of this rule is reported at critical level in the DevExpress error provider.
         TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
      End Sub

#End Region

#Region " Funkcie "

      ''' <summary>
      ''' Returns True unconditionally, so validation never blocks this rule and Konvertuj always
      ''' gets called.
      ''' </summary>
      Public Overrides Function Validacia() As Boolean

         Return True

      End Function

      ''' <summary>
      ''' Only the MySQL branch changes anything. On every other engine the Select falls through and
      ''' the method returns True without touching the database. Any exception is rethrown
      ''' unchanged.
      ''' </summary>
      Public Overrides Function Konvertuj() As Boolean
         Try
            Dim bOK As Boolean = True
            ' The Using block disposes the unit of work even when a statement throws, and that
            ' exception reaches the Catch below.
            Using unitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
               ' The year string is read once and used as the suffix of every table name in the
               ' loop.
               Dim rok As String = unitOfWork.AplikaciaDataEcoSun.Rok()
               Select Case unitOfWork.SQLEngineType
                  Case eSQLEngineType.FIREBIRD
                  Case eSQLEngineType.POSTGRES
                  Case eSQLEngineType.MSSQL
                  Case eSQLEngineType.ORACLE
                  Case eSQLEngineType.MYSQL
                     ' Base names of the document tables whose yearly copies carry the
                     ' EcosunXmlAuditLog column.
                     Dim zoznamDokladov As String() = {"tDokladFS", "tDokladOPF", "tDokladCPCD", "tDokladInventura", "tVyrobnyPrikaz"}
                     For Each dokladName In zoznamDokladov
                        ' For example, dokladName "tDokladFS" with Rok() returning "2025" gives
                        ' "tDokladFS_2025".
                        Dim tableName = $"{dokladName}_{rok}"
                        Dim columnName As String = "EcosunXmlAuditLog"
                        ' COUNT(*) on INFORMATION_SCHEMA.TABLES limited to the current schema
                        ' (DATABASE()) is 1 when the table exists and 0 when it does not.
                        Dim existsCount As Integer = Convert.ToInt32(unitOfWork.ExecuteScalar(
                        $"SELECT COUNT(*) FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = '{tableName}';"))

                        ' A yearly table that does not exist in this database is skipped instead
                        ' of failing the ALTER statements below.
                        If existsCount <> 1 Then
                           Continue For
                        End If

                        ' 1. Nájdi FK constraint pre daný stĺpec
                        Dim foreignKeyName As String = unitOfWork.ExecuteScalar(String.Format(
            "SELECT CONSTRAINT_NAME FROM INFORMATION_SCHEMA.KEY_COLUMN_USAGE WHERE CONSTRAINT_SCHEMA = DATABASE() AND TABLE_NAME = '{0}' AND REFERENCED_TABLE_NAME IS NOT NULL AND column_name = '{1}'",
                           tableName, columnName))?.ToString()

                        ' 2. Odstrániť FK, ak existuje
                        If Not ExtensionsString.IsEmpty(foreignKeyName) Then
                           ' The foreign key is dropped before the index, because MySQL refuses to
                           ' drop an index that a foreign key constraint still uses.
                           unitOfWork.ExecuteNonQuery($"ALTER TABLE `{tableName}` DROP FOREIGN KEY `{foreignKeyName}`;")
                        Else
                           ' When no foreign key is found on the column, the index step is skipped
                           ' as well, so such a table keeps its index.
                           Continue For
                        End If

                        ' 3. Nájdi názov indexu pre daný stĺpec
                        Dim indexName As String = unitOfWork.ExecuteScalar(
                           $"SELECT INDEX_NAME FROM INFORMATION_SCHEMA.STATISTICS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = '{tableName}' and COLUMN_NAME = '{columnName}'").ToString()

                        ' 4. Odstrániť index, ak existuje
                        If Not ExtensionsString.IsEmpty(indexName) Then
                           ' The index name comes from INFORMATION_SCHEMA.STATISTICS, so whatever
                           ' name MySQL gave the index is used, not an assumed one.
                           unitOfWork.ExecuteNonQuery($"ALTER TABLE `{tableName}` DROP INDEX `{indexName}`;")
                        Else
                           Continue For
                        End If

                     Next

                  Case Else
               End Select
            End Using
            ' The flag is never set to False, so the result is True whenever no exception occurs.
            Return bOK
         Catch ex As Exception

            ' A bare Throw keeps the original stack trace for the caller.
            Throw
         End Try
      End Function

#End Region

   End Class

End Class

''' <summary>
   ''' SFA-5694 Aktivácia automatického stiahnutia termínov úloh po zmene UI
   ''' </summary>
   ''' <remarks></remarks>
   Public Class KonverziaRocnaV3363

      Inherits KonverzBase

      ''' <summary>
      ''' Passes the application data to the base conversion class.
      ''' </summary>
      Public Sub New(lAplikaciaData As AplikaciaData)
         MyBase.New(lAplikaciaData)
      End Sub

      ''' <summary>
      ''' Inicializácia pravidiel na konverzie.
      ''' </summary>
      Public Overrides Sub InicializaciaPravidiel()
         ' Base initialization runs before the rule count is checked, as in the other conversions
         ' here.
         MyBase.InicializaciaPravidiel()

         If Pravidla.Count = 0 Then
            ' The nested rule is added only when no rule has been registered yet.
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
         End If
      End Sub

      ''' <summary>
      ''' SFA-5694 Aktivácia automatického stiahnutia termínov úloh po zmene UI
      ''' </summary>
      Public Class KonverznePravidloZmena1

         Inherits KonverznePravidlo

#Region " Konstruktor "

         ''' <summary>
         ''' Marks the rule as automatic with a critical error level and the shared resource
         ''' message.
         ''' </summary>
         Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Automaticka
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
         End Sub

#End Region

#Region " Funkcie "

         ''' <summary>
         ''' Validation always passes for this rule.
         ''' </summary>
         Public Overrides Function Validacia() As Boolean

            Return True

         End Function

         Public Overrides Function Konvertuj() As Boolean

            Dim bOK As Boolean = True

            Return bOK

         End Function

#End Region

      End Class

   End Class
'SFA-5671
Public Class KonverziaRocnaV3358

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' The base initialization must run first so the count below reflects its rules.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' The single rule is registered only once, even if initialization runs again.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
''' Vymazanie indexu a unique constraintu na iDavkaVyskladnenie v tabulke tDokladFS_{rok}
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes, so Konvertuj is what decides the outcome.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Builds a DROP INDEX statement only for MySQL and leaves sql empty for every other engine. A
   ''' MySQL error saying the key does not exist counts as success, so a database where the index is
   ''' already gone still converts.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = True
      Using unitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
         ' Year suffix used in both the table name and the index name.
         Dim upravRok As String = unitOfWork.AplikaciaDataEcoSun.Rok()
         Dim sql As String = String.Empty
         Try
            Select Case unitOfWork.SQLEngineType
               Case eSQLEngineType.MYSQL
                  ' With Rok() returning "2025" this becomes ALTER TABLE `tDokladFS_2025` DROP
                  ' INDEX `iDavkaVyskladnenie_tDokladFS_2025`. The index name includes the year.
                  sql = $"ALTER TABLE `tDokladFS_{upravRok}` DROP INDEX `iDavkaVyskladnenie_tDokladFS_{upravRok}`;"
               Case eSQLEngineType.MSSQL
               Case eSQLEngineType.POSTGRES
               Case eSQLEngineType.ORACLE
               Case Else
            End Select
            ' Engines other than MySQL leave sql empty, so nothing is executed for them.
            If ExtensionsString.IsNotEmpty(sql) Then
               unitOfWork.ExecuteNonQuery(sql)
            End If
         Catch ex As Exception
            ' Both message fragments must be present. Only the "index not found" error is
            ' accepted, and any other failure is rethrown.
            If ex.Message.Contains("Can't DROP") AndAlso ex.Message.Contains("check that column/key exists") Then
               bOK = True
               Return bOK
            Else
               Throw
            End If
         End Try
      End Using
      Return bOK

   End Function

#End Region

End Class

End Class
#End Region


#Region "2024"

''' <summary>
''' Nastavenie hodnoty Typ = 1 v tOrganizaciaOdbytMesiac pre záznamy bez typu |3645
''' </summary>
''' <remarks></remarks>
Public Class KonverziaV3645

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base rules are initialized before the emptiness check.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Adds the single nested rule when none is registered.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
''' Nastavenie hodnoty Typ = 1 v tOrganizaciaOdbytMesiac pre záznamy bez typu.
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Sets Typ to 1 where it is NULL. The same unquoted statement serves MySQL, MSSQL and Oracle.
   ''' For any other engine nothing runs and the method returns True.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = True
      Using unitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
         Select Case unitOfWork.SQLEngineType
            Case eSQLEngineType.MYSQL
               unitOfWork.ExecuteNonQuery("UPDATE tOrganizaciaOdbytMesiac SET Typ = 1 WHERE Typ IS NULL")
            Case eSQLEngineType.MSSQL
               unitOfWork.ExecuteNonQuery("UPDATE tOrganizaciaOdbytMesiac SET Typ = 1 WHERE Typ IS NULL")
            Case eSQLEngineType.ORACLE
               unitOfWork.ExecuteNonQuery("UPDATE tOrganizaciaOdbytMesiac SET Typ = 1 WHERE Typ IS NULL")
            Case eSQLEngineType.POSTGRES
               Try
                  ' PostgreSQL folds unquoted identifiers to lower case, so the mixed-case table
                  ' and column names are quoted to match them exactly.
                  unitOfWork.ExecuteNonQuery("UPDATE ""tOrganizaciaOdbytMesiac"" SET ""Typ"" = 1 WHERE ""Typ"" IS NULL")
               Catch ex As Exception
                  ' If the quoted update throws, a second statement runs without the IS NULL
                  ' condition and sets Typ to 1 on every row of the table.
                  unitOfWork.ExecuteNonQuery("UPDATE ""tOrganizaciaOdbytMesiac"" SET ""Typ"" = 1")
               End Try
         End Select
      End Using
      Return bOK

   End Function

#End Region

End Class

End Class
#End Region

#Region "2023"

#Region "SFA-5326 Ponúknuť možnosť nastaviť generovaný text prílohy e-mailu|3628"
''' <summary>
'''  SFA-5326 Ponúknuť možnosť nastaviť generovaný text prílohy e-mailu ku denn
''' </summary>
''' <remarks></remarks>
Public Class KonverziaV3628

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base initialization runs before the rule count is checked.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Registers the nested rule once.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
'''  SFA-5326 Ponúknuť možnosť nastaviť generovaný text prílohy e-mailu ku denn
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Writes one generated mail text into every tNastaveniaEcoSunUzivatel row and replaces whatever
   ''' text each row held before. The text depends on a flag in SpolocneAppData, not on the
   ''' individual row.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = True
      Dim generovanyMailtext As String
      Using unitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)

         'SFA-5829  - doplnenie úpravy textu prílohy ku DL pre EVVEVIO
         generovanyMailtext = String.Empty

         ' When the flag is set, the longer multi-line template is used. Otherwise the
         ' single-sentence template is used.
         If oAplikaciaData.SpolocneAppData.Evvevio Then
            ' The lines are joined with vbCrLf, and the doubled vbCrLf leaves an empty line before
            ' the closing block. <cislo_dl> and <dnesny_datum> are stored as literal text, not
            ' filled in here.
            generovanyMailtext =
               "V prílohe Vám posielame dodací list č. <cislo_dl> zo dňa <dnesny_datum>." & vbCrLf &
               "Skontrolujte si prosím údaje na dodacom liste a v prípade nezrovnalostí nás kontaktujte na predaj@firma.example." & vbCrLf &
            vbCrLf &
            "S pozdravom kolektív" & vbCrLf &
            "Vzorová firma, s. r. o." & vbCrLf &
            "Vzorové Mesto"
         Else
            ' Same first sentence and placeholders as the longer template, without the closing
            ' lines.
            generovanyMailtext = "V prílohe Vám posielame dodací list č. <cislo_dl> zo dňa <dnesny_datum>."
         End If

         'SFA-5829
         Dim nastaveniaEcoSunUzivatelList = (From x In unitOfWork.Query(Of tNastaveniaEcoSunUzivatel)() Select x).ToList
         For Each itm In nastaveniaEcoSunUzivatelList
            itm.PrinoRelTextGenerovanehoMailuKuDL = generovanyMailtext
         Next

         ' One commit saves the changes for all rows together. With no rows there is nothing to
         ' save.
         unitOfWork.CommitChanges()

      End Using
      Return bOK

   End Function

#End Region

End Class

End Class
#End Region

#Region "SFA-5086 Nastavenie OTP na odosielanie dodacích listov"
''' <summary>
''' SFA-5086 Nastavenie OTP na odosielanie dodacích listov | V3559
''' </summary>
''' <remarks></remarks>
Public Class KonverziaV3559

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base initialization runs before the rule count is checked.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Registers the nested rule once.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
''' SFA-5086 Nastavenie OTP na odosielanie dodacích listov 
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Runs the field conversion for NmvsCertificateFilePath. A False result gives False. An
   ''' exception is swallowed on PostgreSQL, leaving the result True, and rethrown on every other
   ''' engine.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = True
      '
      ' pridanie noveho pola NmvsCertificateFilePath
      '
      Try
         ' NameOf ties the field name to the mapped property, so renaming the property updates
         ' this argument at compile time.
         If Not KonvertujPoleNadrocna(GetType(tNastaveniaOasisGlobal), NameOf(tNastaveniaOasisGlobal.NmvsCertificateFilePath)) Then
            bOK = False
         End If
      Catch ex As Exception
         ' The engine is read from oAplikaciaData here because no unit of work is open in this
         ' method.
         If oAplikaciaData.SQLEngine = eSQLEngineType.POSTGRES Then
            ' na postgrese sa chyba pri konverzii pola ignoruje
         Else
            Throw
         End If
      End Try
      Return bOK
   End Function

#End Region

End Class

End Class
#End Region

#Region "SFA-4824 doplnenie identifikačného čísla organizacie do globálnych nastavení OASIS"
''' <summary>
''' SFA-4824 doplnenie identifikačného čísla organizacie do globálnych nastavení OASIS | V3509
''' </summary>
''' <remarks></remarks>
Public Class KonverziaV3509

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base initialization runs before the rule count is checked.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Registers the nested rule once.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
''' SFA-4824 doplnenie identifikačného čísla organizacie do globálnych nastavení OASIS 
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Runs the field conversion for tOrganizacia.IdOrganizacie. It handles errors the same way as
   ''' the NmvsCertificateFilePath conversion: swallowed on PostgreSQL, rethrown elsewhere.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = True
      '
      ' pridanie noveho pola IdOrganizacie
      '
      Try
         ' A False result from the field conversion makes this rule return False without throwing.
         If Not KonvertujPoleNadrocna(GetType(tOrganizacia), NameOf(tOrganizacia.IdOrganizacie)) Then
            bOK = False
         End If
      Catch ex As Exception
         If oAplikaciaData.SQLEngine = eSQLEngineType.POSTGRES Then
            ' na postgrese sa chyba pri konverzii pola ignoruje
         Else
            Throw
         End If
      End Try
      Return bOK
   End Function

#End Region

End Class

End Class
#End Region

#Region "SFA-4612 Zmena na tlačidle Uložiť v úlohe ak nie je pre inú osobu"
''' <summary>
''' SFA-4612 Zmena na tlačidle Uložiť v úlohe ak nie je pre inú osobu | V3493
''' </summary>
''' <remarks></remarks>
Public Class KonverziaV3493

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base initialization runs before the rule count is checked.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Registers the nested rule once.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
''' SFA-4612 Zmena na tlačidle Uložiť v úlohe ak nie je pre inú osobu |
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = False
      Using unitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
         ' The query filters on one permission type Id. It is run when the For Each enumerates it,
         ' inside the open unit of work.
         Dim nastaveniaList = From x In unitOfWork.Query(Of tOpravnenieTyp)()
                              Where x.Id = "CRM_PovolitZmenuUlohy"
         For Each itm In nastaveniaList
            ' Only the description text changes. Running the step again writes the same value.
            itm.Popis = "Používateľ môže zmeniť údaje na úlohách aj ak nie je jej zodpovedný/ak ju nevytvoril"
         Next

         ' Saves the description change. If no row has that Id, the loop does nothing and there is
         ' nothing to save.
         unitOfWork.CommitChanges()
      End Using

      Return bOK

   End Function

#End Region

End Class

End Class
#End Region

#Region "DPH šablona < oDatum > Nastavenie úrovne sadzby"
''' <summary>
''' Conversion step that gives VAT rate records with no level set the first level.
''' </summary>
Public Class KonverziaV3471

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base initialization runs before the rule count is checked.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Registers the nested rule once.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
''' DPH šablona &lt; oDatum &gt; Nastavenie úrovne sadzby
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Sets the result to True only after the commit succeeds. If the query or the commit throws,
   ''' the exception propagates.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = False
      Using unitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)

         Dim sadzby = From i In unitOfWork.Query(Of tDphSadzba)() Select i
         For Each itm In sadzby
            ' Uroven stored as 0 is the enum's unset value. For example, a rate with Uroven 0
            ' becomes eDphUroven.Prvá, and rates already at any non-zero level are left alone.
            If itm.Uroven = CType(0, eDphUroven) Then
               itm.Uroven = eDphUroven.Prvá
            End If
         Next

         ' Saves all level changes at once after the loop.
         unitOfWork.CommitChanges()
         bOK = True
      End Using

      Return bOK

   End Function

#End Region

End Class

End Class
#End Region

#Region "SFA-4611 Zmena programovania spôsobu úhrady záloh"
Public Class KonverziaV3303

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base initialization runs before the rule count is checked.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Registers the nested rule once.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
''' SFA-4611 Zmena programovania spôsobu úhrady záloh
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Reconverts the TypDokladu field of tSaldo. Exceptions are not caught here, and a False result
   ''' gives False.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = True
      ' The field name is a string literal, not NameOf, so renaming the property will not update
      ' this argument automatically.
      If Not KonvertujPoleNadrocna(GetType(tSaldo), "TypDokladu") Then
         bOK = False
      End If
      Return bOK
   End Function

#End Region

End Class

End Class
#End Region

Public Class KonverziaRocnaV3297

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base initialization runs before the rule count is checked.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Registers the nested rule once.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
''' Úprava hodnoty Kod z false -> ZAL na true -> ZF a false na ZP-F
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Uses KonvertujPoleRocna rather than KonvertujPoleNadrocna for the Kod field of tDokladTyp. A
   ''' False result gives False, and exceptions propagate.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = True
      '
      ' kvoli uprave typu -> prevod tabulky
      '
      If Not KonvertujPoleRocna(GetType(tDokladTyp), NameOf(tDokladTyp.Kod)) Then
         bOK = False
      End If

      Return bOK
   End Function

#End Region

End Class

End Class

#Region "SFA-4566 Evidovanie stavu objednávky"
''' <summary>
''' úprava dĺžky poľa "Popis" v tabuľke "tStavOD"
''' </summary>
Public Class KonverziaV3267

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base initialization runs before the rule count is checked.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Registers the nested rule once.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub

''' <summary>
''' SFA-4566 Evidovanie stavu objednávky
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Reconverts the Popis field of tStavOD through KonvertujPoleNadrocna. A False result gives
   ''' False, and exceptions propagate.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = True

      ' zmena dĺžky pola Popis tabuľky tStavOD
      If Not KonvertujPoleNadrocna(GetType(tStavOD), NameOf(tStavOD.Popis)) Then
         bOK = False
      End If

      Return bOK
   End Function

#End Region

End Class

End Class
#End Region

#Region "SFA-4316 Rozdelenie sadzby daňového plnenia do samostatných stĺpcov na výkazu DPH"
''' <summary>
''' SFA-4316 Rozdelenie sadzby daňového plnenia do samostatných stĺpcov na výkazu DPH
''' </summary>
Public Class KonverziaV3223

Inherits KonverzBase

''' <summary>
''' Passes the application data to the base conversion class.
''' </summary>
Public Sub New(lAplikaciaData As AplikaciaData)
   MyBase.New(lAplikaciaData)
End Sub

''' <summary>
''' Inicializácia pravidiel na konverzie.
''' </summary>
Public Overrides Sub InicializaciaPravidiel()
   ' Base initialization runs before the rule count is checked.
   MyBase.InicializaciaPravidiel()

   If Pravidla.Count = 0 Then
      ' Registers the nested rule once.
      PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
   End If
End Sub


''' <summary>
''' SFA-4316 Rozdelenie sadzby daňového plnenia do samostatných stĺpcov na výkazu DPH
''' </summary>
Public Class KonverznePravidloZmena1

   Inherits KonverznePravidlo

#Region " Konstruktor "

   ''' <summary>
   ''' Marks the rule as automatic with a critical error level and the shared resource message.
   ''' </summary>
   Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.Automaticka
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
   End Sub

#End Region

#Region " Funkcie "

   ''' <summary>
   ''' Validation always passes.
   ''' </summary>
   Public Overrides Function Validacia() As Boolean

      Return True

   End Function

   ''' <summary>
   ''' Copies each VAT entry's UcetDphZnizena into its new UcetDphDruhaZnizena column. Existing
   ''' values in the new column are overwritten, and running the step again gives the same result.
   ''' </summary>
   Public Overrides Function Konvertuj() As Boolean

      Dim bOK As Boolean = True

      'SFA-4316

      Using unitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
         ' ToList loads all entries first, so they are changed in memory before the single commit.
         Dim dphPlnenieList = (From x In unitOfWork.Query(Of tDphPlnenie)() Select x).ToList
         ' For example, an entry whose UcetDphZnizena holds account X ends up with X in
         ' UcetDphDruhaZnizena as well. A null value is copied as null.
         dphPlnenieList.ForEach(Sub(f) f.UcetDphDruhaZnizena = f.UcetDphZnizena)
         unitOfWork.CommitChanges()
      End Using

      Return bOK
   End Function

#End Region

End Class

End Class
#End Region

#End Region
