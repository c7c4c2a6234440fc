' Drops single-column foreign keys to tosoba and single-column indexes on Chystal and Kontroloval
' from the tDokladFS tables on MySQL. The rule runs only when Belrelin or Syreza is set. It builds
' the set of table names from the mapped table and each main year, then calls OdstranObjekty once
' for foreign keys and once for indexes. OdstranObjekty is Friend Shared so that IndexyDokladFS
' can reuse it with other queries.
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.KonverzBase
Imports ObneDor.Fw.Data.eDruhKonverzie
Imports System.Text.RegularExpressions

''' <summary>
''' Odstránenie cudzích kľúčov a indexy stĺpcov <c>Chystal</c> a
''' <c>Kontroloval</c> v skladových dokladoch
''' </summary>
Public Class KonverziaV3841
  Inherits KonverzBase

  Friend Const Verzia As Integer = 3841

  Public Sub New(lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  ''' <summary>Prída konverzne pravidlá do zoznamu <see cref="Pravidla"/></summary>
  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()
    If Pravidla.Count = 0 Then
      PridajPravidlo(
          New OdstranenieVaziebOsob(oAplikaciaData), Me)
    End If
  End Sub

  Friend Class OdstranenieVaziebOsob
    Inherits KonverznePravidlo

    ''' <summary>
    ''' Lists constraints in tdokladfs% tables of the current schema that reference tosoba in the
    ''' same schema from Chystal or Kontroloval, keeping only those with exactly one column. With
    ''' one row per group, each MAX just returns that row's value.
    ''' </summary>
    Private Const SqlCudzieKluce As String =
        "SELECT TABLE_NAME, CONSTRAINT_NAME " &
        "FROM INFORMATION_SCHEMA.KEY_COLUMN_USAGE " &
        "WHERE TABLE_SCHEMA = DATABASE() " &
        "AND CONSTRAINT_SCHEMA = DATABASE() " &
        "AND LOWER(TABLE_NAME) LIKE 'tdokladfs%' " &
        "AND REFERENCED_TABLE_NAME IS NOT NULL " &
        "GROUP BY TABLE_NAME, CONSTRAINT_NAME " &
        "HAVING COUNT(*) = 1 " &
        "AND MAX(REFERENCED_TABLE_SCHEMA) = DATABASE() " &
        "AND LOWER(MAX(REFERENCED_TABLE_NAME)) = 'tosoba' " &
        "AND MAX(COLUMN_NAME) IN ('Chystal', 'Kontroloval');"

    ''' <summary>
    ''' Lists non-unique BTREE indexes that cover only Chystal or Kontroloval. The SUB_PART NULL
    ''' condition excludes prefix indexes.
    ''' </summary>
    Private Const SqlIndexy As String =
        "SELECT TABLE_NAME, INDEX_NAME " &
        "FROM INFORMATION_SCHEMA.STATISTICS " &
        "WHERE TABLE_SCHEMA = DATABASE() " &
        "AND LOWER(TABLE_NAME) LIKE 'tdokladfs%' " &
        "AND NON_UNIQUE = 1 " &
        "AND INDEX_TYPE = 'BTREE' " &
        "GROUP BY TABLE_NAME, INDEX_NAME " &
        "HAVING COUNT(*) = 1 " &
        "AND MAX(SUB_PART) IS NULL " &
        "AND MAX(COLUMN_NAME) IN ('Chystal', 'Kontroloval');"

    Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eProcedura
      Sprava = "Odstránenie cudzích kľúčov a indexov Chystal a " _
          & "Kontroloval neprebehlo."
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Konvertuj() As Boolean
      Dim aplikaciaData As AplikaciaDataEcosun = DirectCast(oAplikaciaData, AplikaciaDataEcosun)
      Dim spolocneAppData As SpolocneAppData = aplikaciaData.SpolocneAppData

      ' The rule reports success without touching the schema on engines other than MySQL. It
      ' does the same when neither Belrelin nor Syreza is set.
      If (Not spolocneAppData.Belrelin AndAlso Not spolocneAppData.Syreza) OrElse
         aplikaciaData.SQLEngine <> eSQLEngineType.eMySQL Then
        Return True
      End If

      Using uow As New UnitOfWorkEcoSun(aplikaciaData)
        ' The set ignores case, so the literal and the mapped name collapse into one entry when
        ' they differ only in case.
        Dim nazvyTabuliek As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "tDokladFS",
            uow.GetClassInfo(GetType(tDokladFS)).TableName
        }

        ' Adds one name per main year; for example, key 0001 gives tDokladFS_0001.
        For Each rokiter As String In aplikaciaData.ROTDict.HlavneRoky.Keys
          nazvyTabuliek.Add($"tDokladFS_{rokiter}")
        Next

        ' Foreign keys are dropped before indexes because MySQL refuses to drop an index that a
        ' foreign key still uses.
        OdstranObjekty(uow, nazvyTabuliek, SqlCudzieKluce, "FOREIGN KEY")
        OdstranObjekty(uow, nazvyTabuliek, SqlIndexy, "INDEX")
      End Using

      Return True
    End Function

    ''' <summary>
    ''' Runs the given query, whose rows hold the table name and then the object name, and issues
    ''' ALTER TABLE ... DROP druh for each row on an accepted table. A failing drop throws and
    ''' leaves later rows undone.
    ''' </summary>
    Friend Shared Sub OdstranObjekty(
        uow As UnitOfWorkEcoSun,
        tabulky As HashSet(Of String),
        sql As String,
        druh As String)

      Dim riadky As SelectStatementResultRow() =
          uow.ExecuteQuery(sql).ResultSet(0).Rows

      For Each riadok As SelectStatementResultRow In riadky
        Dim tabulka As String = CStr(riadok.Values(0))

        ' The LIKE filter also matches names such as tDokladFSX. A row is kept only when its table
        ' is in the set or is tDokladFS_ followed by four digits.
        If Not tabulky.Contains(tabulka) AndAlso
            Not Regex.IsMatch(tabulka, "^tDokladFS_[0-9]{4}$",
                RegexOptions.IgnoreCase) Then
          Continue For
        End If

        Dim objekt As String = CStr(riadok.Values(1))

        uow.ExecuteNonQuery(
            $"ALTER TABLE {CitujIdentifikator(tabulka)} DROP {druh} " &
            $"{CitujIdentifikator(objekt)};")
      Next
    End Sub

    ''' <summary>
    ''' Backtick-quotes a MySQL identifier and doubles any backtick inside it, so a`b becomes
    ''' `a``b`.
    ''' </summary>
    Private Shared Function CitujIdentifikator(nazov As String) As String
      Return $"`{nazov.Replace("`", "``")}`"
    End Function

  End Class

End Class
