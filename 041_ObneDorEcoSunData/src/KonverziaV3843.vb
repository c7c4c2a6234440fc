' Drops redundant foreign keys and indexes from the tDokladFS tables on MySQL and keeps them out
' of the schema model. KonverziaV3843 registers its one rule in the constructor when the stored
' data version is below 3843, and the rule delegates to IndexyDokladFS.OdstranExistujuce.
' IndexyDokladFS holds the shared helpers. UpravSchemu filters DBTable definitions, and
' OdstranExistujuceObjekty runs information-schema queries against every known tDokladFS table and
' drops matches through the KonverziaV3841 helper. ObnovPreVfp adds single-column indexes for
' Zaz_hpr and Zaz_hpr1 back to the mapped table, up to the index-count limit.
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.KonverzBase
Imports ObneDor.Fw.Data.eDruhKonverzie
Imports DevExpress.XtraEditors.DXErrorProvider

''' <summary>
''' Odstránenie indexov na stĺpcoch <c>P_ico</c>, <c>ZakaznickaKarta</c>,
''' <c>Zaz_hpr</c> a <c>Zaz_hpr1</c> v skladových dokladoch
''' </summary>
Public Class KonverziaV3843
  Inherits KonverzBase

  Friend Const Verzia As Integer = 3843

  Public Sub New(lAplikaciaData As AplikaciaData, aktualnaVerziaDat As Integer)
    MyBase.New(lAplikaciaData)

    ' The rule is added here, not in InicializaciaPravidiel, and only for older data. For example,
    ' a current version of 3842 adds it, while 3843 or higher leaves the list empty.
    If aktualnaVerziaDat < KonverziaV3843.Verzia Then
      PridajPravidlo(New OdstranenieIndexovDokladFS(oAplikaciaData), Me)
    End If
  End Sub

  Private Class OdstranenieIndexovDokladFS
    Inherits KonverznePravidlo

    Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eProcedura
      Sprava = "Odstránenie nadbytočných indexov " _
          & "skladových dokladov neprebehlo."
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Konvertuj() As Boolean
      Dim aplikaciaData As AplikaciaDataEcosun =
          DirectCast(oAplikaciaData, AplikaciaDataEcosun)
      ' Non-MySQL engines return success with no schema change. No option flag is checked here,
      ' unlike KonverziaV3841 and KonverziaV3842.
      If aplikaciaData.SQLEngine <> eSQLEngineType.eMySQL Then
        Return True
      End If

      Using uow As New UnitOfWorkEcoSun(aplikaciaData)
        IndexyDokladFS.OdstranExistujuce(uow, aplikaciaData)
      End Using

      Return True
    End Function

  End Class
End Class

Partial Friend NotInheritable Class IndexyDokladFS

  ''' <summary>
  ''' Compared with the count of distinct index names on a table. At or above this count,
  ''' ObnovPreVfp returns False instead of adding an index.
  ''' </summary>
  Private Const LimitIndexovMySql As Integer = 64

  ''' <summary>
  ''' Finds single-column foreign keys from ZakaznickaKarta in tdokladfs% tables to
  ''' tzakaznickakarta.Oid in the current schema. HAVING COUNT(*) = 1 drops composite keys, so each
  ''' MAX yields the one row's value.
  ''' </summary>
  Private Const SqlCudziKlucKarty As String =
      "SELECT TABLE_NAME, CONSTRAINT_NAME " &
      "FROM INFORMATION_SCHEMA.KEY_COLUMN_USAGE " &
      "WHERE TABLE_SCHEMA = DATABASE() " &
      "AND CONSTRAINT_SCHEMA = DATABASE() " &
      "AND LOWER(TABLE_NAME) LIKE 'tdokladfs%' " &
      "AND REFERENCED_TABLE_NAME IS NOT NULL " &
      "GROUP BY TABLE_NAME, CONSTRAINT_NAME " &
      "HAVING COUNT(*) = 1 " &
      "AND MAX(REFERENCED_TABLE_SCHEMA) = DATABASE() " &
      "AND LOWER(MAX(REFERENCED_TABLE_NAME)) = 'tzakaznickakarta' " &
      "AND MAX(REFERENCED_COLUMN_NAME) = 'Oid' " &
      "AND MAX(COLUMN_NAME) = 'ZakaznickaKarta';"

  ''' <summary>
  ''' Finds non-unique BTREE indexes that cover exactly one of the four listed columns at full
  ''' length. SUB_PART NULL rules out prefix indexes.
  ''' </summary>
  Private Const SqlIndexyNaOdstranenie As String =
      "SELECT TABLE_NAME, INDEX_NAME " &
      "FROM INFORMATION_SCHEMA.STATISTICS " &
      "WHERE TABLE_SCHEMA = DATABASE() " &
      "AND LOWER(TABLE_NAME) LIKE 'tdokladfs%' " &
      "AND NON_UNIQUE = 1 " &
      "AND INDEX_TYPE = 'BTREE' " &
      "GROUP BY TABLE_NAME, INDEX_NAME " &
      "HAVING COUNT(*) = 1 " &
      "AND MAX(SUB_PART) IS NULL " &
      "AND MAX(COLUMN_NAME) IN (" &
      "'P_ico', 'ZakaznickaKarta', 'Zaz_hpr', " &
      "'Zaz_hpr1');"

  ''' <summary>
  ''' Returns one row with two values: the number of distinct indexes on the table, and 1 when some
  ''' BTREE index starts with the given column without a prefix length. COALESCE turns the NULL from
  ''' an index-less table into 0. Parameters bind the column first, then the table.
  ''' </summary>
  Private Const SqlStavIndexu As String =
      "SELECT COUNT(DISTINCT INDEX_NAME), " &
      "COALESCE(MAX(CASE WHEN COLUMN_NAME = ? " &
      "AND SEQ_IN_INDEX = 1 " &
      "AND SUB_PART IS NULL " &
      "AND INDEX_TYPE = 'BTREE' " &
      "THEN 1 ELSE 0 END), 0) " &
      "FROM INFORMATION_SCHEMA.STATISTICS " &
      "WHERE TABLE_SCHEMA = DATABASE() " &
      "AND TABLE_NAME = ?;"

  ''' <summary>
  ''' Columns that ObnovPreVfp restores indexes for; both also appear in StlpceBezIndexov.
  ''' </summary>
  Private Shared ReadOnly StlpceVfp As String() = {
      "Zaz_hpr",
      "Zaz_hpr1"
  }

  ''' <summary>
  ''' Base set of columns whose single-column foreign keys and non-unique indexes UpravSchemu
  ''' removes from the model.
  ''' </summary>
  Private Shared ReadOnly StlpceBezIndexov As String() = {
      "P_ico",
      "ZakaznickaKarta",
      "Zaz_hpr",
      "Zaz_hpr1"
  }

  ''' <summary>
  ''' The private constructor means the class is used only through its Shared members.
  ''' </summary>
  Private Sub New()
  End Sub

  Friend Shared Sub UpravSchemu(
      tabulky As DBTable(),
      aplikaciaData As AplikaciaDataEcosun)

    ' Both sets compare case-insensitively. The extended set is the base four columns plus three
    ' more.
    Dim stlpceBezIndexovBelrelin As New HashSet(Of String)(
        StlpceBezIndexov, StringComparer.OrdinalIgnoreCase)
    Dim stlpceBezIndexovSyreza As New HashSet(Of String)(
        stlpceBezIndexovBelrelin, StringComparer.OrdinalIgnoreCase)
    stlpceBezIndexovSyreza.UnionWith(New String() {
        "Zamestnanec",
        "PohybClenenie",
        "Skladnik"
    })
    Dim nazvyTabuliek As HashSet(Of String) = DajNazvyTabuliek(aplikaciaData)

    For Each tabulka In tabulky
      With tabulka
        ' Skips any table that is neither in the known name set nor named tDokladFS or tDokladFS_
        ' followed by four digits.
        If Not JeTabulkaDokladFS(tabulka.Name, nazvyTabuliek) Then
          Continue For
        End If

        ' The extended set applies only with LorreRex and a name matching tDokladFS or
        ' tDokladFS_ plus four digits. A name known only from DajNazvyTabuliek gets the base
        ' set.
        Dim stlpceBezIndexov As HashSet(Of String) =
            If(aplikaciaData.SpolocneAppData.LorreRex AndAlso
               JeStandardnaTabulkaDokladFS(tabulka.Name),
               stlpceBezIndexovSyreza,
               stlpceBezIndexovBelrelin)

        ' A foreign key is removed whenever its single column is in the set, whatever table it
        ' references.
        .ForeignKeys.RemoveAll(
            Function(fk) fk.Columns.Count = 1 AndAlso
                         stlpceBezIndexov.Contains(fk.Columns(0)))

        ' Only non-unique single-column indexes are removed, so a unique index on one of these
        ' columns stays in the model.
        .Indexes.RemoveAll(
            Function(index) Not index.IsUnique AndAlso
                            index.Columns.Count = 1 AndAlso
                            stlpceBezIndexov.Contains(
                              index.Columns(0)))
      End With
    Next
  End Sub

  ''' <summary>
  ''' Entry point for KonverziaV3843. It pairs the ZakaznickaKarta foreign-key query with the
  ''' four-column index query.
  ''' </summary>
  Friend Shared Sub OdstranExistujuce(
      uow As UnitOfWorkEcoSun, aplikaciaData As AplikaciaDataEcosun)

    OdstranExistujuceObjekty(uow, aplikaciaData,
        SqlCudziKlucKarty, SqlIndexyNaOdstranenie)
  End Sub

  Friend Shared Sub OdstranExistujuceObjekty(
      uow As UnitOfWorkEcoSun,
      aplikaciaData As AplikaciaDataEcosun,
      sqlCudzieKluce As String,
      sqlIndexy As String)

    ' Throws before any change when the session reports FOREIGN_KEY_CHECKS as 0.
    If Not CBool(uow.ExecuteScalar("SELECT @@SESSION.FOREIGN_KEY_CHECKS;")) Then
      Throw New InvalidOperationException(
          "Pred odstránením indexov musí MySQL " &
          "kontrolovať cudzie kľúče.")
    End If

    Dim nazvyTabuliek As HashSet(Of String) =
        DajNazvyTabuliek(aplikaciaData)
    ' Adds the table name mapped for tDokladFS. Because the set ignores case, a mapped name that
    ' differs from the literal only in case adds nothing.
    nazvyTabuliek.Add(uow.GetClassInfo(GetType(tDokladFS)).TableName)

    ' Foreign keys go first, because MySQL will not drop an index that a foreign key still needs.
    KonverziaV3841.OdstranenieVaziebOsob.OdstranObjekty(uow, nazvyTabuliek, sqlCudzieKluce, "FOREIGN KEY")
    KonverziaV3841.OdstranenieVaziebOsob.OdstranObjekty(uow, nazvyTabuliek, sqlIndexy, "INDEX")
  End Sub

  ''' <summary>
  ''' Returns True once every existing StlpceVfp column of the mapped tDokladFS table has a leading
  ''' BTREE index. Returns False when the table already holds LimitIndexovMySql indexes. Year tables
  ''' are not touched.
  ''' </summary>
  Friend Shared Function ObnovPreVfp(uow As UnitOfWorkEcoSun) As Boolean
    Const SqlStlpce As String =
        "SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS " &
        "WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = ?;"
    Dim tabulka As String = uow.GetClassInfo(GetType(tDokladFS)).TableName
    ' Collects the table's column names so that a column the table lacks is skipped rather than
    ' indexed.
    Dim stlpce As New HashSet(Of String)(
        (From riadok In uow.ExecuteQuery(SqlStlpce, New Object() {tabulka}).ResultSet(0).Rows
         Select CStr(riadok.Values(0))), StringComparer.OrdinalIgnoreCase)

    For Each stlpec In StlpceVfp
      If Not stlpce.Contains(stlpec) Then
        Continue For
      End If

      Dim stavIndexu As (PocetIndexov As Integer, MatchingIndex As Boolean) =
          DajStavIndexu(uow, tabulka, stlpec)

      If stavIndexu.MatchingIndex Then
        Continue For
      ElseIf stavIndexu.PocetIndexov >= LimitIndexovMySql Then
        Return False
      End If

      ' The index name is built from the column and the table; for example, Zaz_hpr on tDokladFS
      ' gives iZaz_hpr_tDokladFS.
      Dim index As String = $"i{stlpec}_{tabulka}"

      Try
        uow.ExecuteNonQuery(
            $"ALTER TABLE {CitujIdentifikator(tabulka)} " &
            $"ADD INDEX {CitujIdentifikator(index)} " &
            $"({CitujIdentifikator(stlpec)});")
      Catch
        ' After a failed ADD INDEX, the state is read again. A matching index that now exists
        ' counts as done, a full table returns False, and any other failure is rethrown.
        stavIndexu = DajStavIndexu(uow, tabulka, stlpec)

        If stavIndexu.MatchingIndex Then
          Continue For
        ElseIf stavIndexu.PocetIndexov >= LimitIndexovMySql Then
          Return False
        End If

        Throw
      End Try
    Next

    Return True
  End Function

  Private Shared Function DajStavIndexu(
      uow As UnitOfWorkEcoSun,
      tabulka As String,
      stlpec As String) As (
          PocetIndexov As Integer, MatchingIndex As Boolean)

    Dim hodnoty As Object() = uow.ExecuteQuery(SqlStavIndexu,
        New Object() {stlpec, tabulka}).ResultSet(0).Rows(0).Values
    ' CBool maps the 0/1 flag from the query's second column.
    Return (CInt(hodnoty(0)), CBool(hodnoty(1)))
  End Function

  ''' <summary>
  ''' Builds the case-insensitive set of known tDokladFS names: the base name, the current year's
  ''' table when ROT.AppRok.Rok is non-empty, and each main year. Null-conditional access leaves out
  ''' any part whose source object is missing. For example, Rok 0001 adds tDokladFS_0001.
  ''' </summary>
  Private Shared Function DajNazvyTabuliek(
      aplikaciaData As AplikaciaDataEcosun) As HashSet(Of String)
    Dim nazvyTabuliek As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "tDokladFS"
    }
    Dim aktualnyRok As String = aplikaciaData.ROT?.AppRok?.Rok

    If Not String.IsNullOrEmpty(aktualnyRok) Then
      nazvyTabuliek.Add($"tDokladFS_{aktualnyRok}")
    End If

    Dim hlavneRoky As IEnumerable(Of String) =
        aplikaciaData.ROTDict?.HlavneRoky?.Keys

    If hlavneRoky IsNot Nothing Then
      For Each rokiter As String In hlavneRoky
        nazvyTabuliek.Add($"tDokladFS_{rokiter}")
      Next
    End If

    Return nazvyTabuliek
  End Function

  Private Shared Function JeTabulkaDokladFS(
      tabulka As String, nazvyTabuliek As HashSet(Of String)) As Boolean

    Return nazvyTabuliek.Contains(tabulka) OrElse
        JeStandardnaTabulkaDokladFS(tabulka)
  End Function

  ''' <summary>
  ''' Matches tDokladFS alone or followed by an underscore and exactly four digits, ignoring case.
  ''' tDokladFS_01 and tDokladFS_0001x do not match.
  ''' </summary>
  Private Shared Function JeStandardnaTabulkaDokladFS(
      tabulka As String) As Boolean

    Return Text.RegularExpressions.Regex.IsMatch(
        tabulka, "^tDokladFS(_[0-9]{4})?$",
        Text.RegularExpressions.RegexOptions.IgnoreCase)
  End Function

  ''' <summary>
  ''' Wraps a name in backticks and doubles any backtick inside it, so a`b becomes `a``b`.
  ''' </summary>
  Private Shared Function CitujIdentifikator(nazov As String) As String
    Return $"`{nazov.Replace("`", "``")}`"
  End Function

End Class
