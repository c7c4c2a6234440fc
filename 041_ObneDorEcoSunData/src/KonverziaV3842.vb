' Drops the single-column foreign key from BjOddelenie to tstupenpravo.Oid and single-column
' indexes on BjOddelenie from the tDokladFS tables on MySQL. The rule passes its two queries to
' IndexyDokladFS.OdstranExistujuceObjekty. That method checks that foreign key checks are on,
' gathers the table names, and drops foreign keys before indexes.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.KonverzBase
Imports ObneDor.Fw.Data.eDruhKonverzie
Imports DevExpress.XtraEditors.DXErrorProvider

''' <summary>
''' Odstránenie cudzieho kľúča a indexu stĺpca <c>BjOddelenie</c>
''' v skladových dokladoch
''' </summary>
Public Class KonverziaV3842
  Inherits KonverzBase

  Friend Const Verzia As Integer = 3842

  Public Sub New(lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  ''' <summary>Prída konverzne pravidlá do zoznamu <see cref="Pravidla"/></summary>
  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()
    If Pravidla.Count = 0 Then
      PridajPravidlo(
          New OdstranenieVazbyOddelenia(oAplikaciaData), Me)
    End If
  End Sub

  Private Class OdstranenieVazbyOddelenia
    Inherits KonverznePravidlo

    ''' <summary>
    ''' Selects constraints whose one column, BjOddelenie, references Oid of tstupenpravo in the
    ''' current schema. Composite keys fail the HAVING COUNT(*) = 1 condition.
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
        "AND LOWER(MAX(REFERENCED_TABLE_NAME)) = 'tstupenpravo' " &
        "AND MAX(REFERENCED_COLUMN_NAME) = 'Oid' " &
        "AND MAX(COLUMN_NAME) = 'BjOddelenie';"

    ''' <summary>
    ''' Selects non-unique BTREE indexes whose only column is BjOddelenie at full length, with no
    ''' prefix.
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
        "AND MAX(COLUMN_NAME) = 'BjOddelenie';"

    Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eProcedura
      Sprava =
          "Odstránenie cudzieho kľúča a indexu BjOddelenie neprebehlo."
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Konvertuj() As Boolean
      Dim aplikaciaData As AplikaciaDataEcosun =
          DirectCast(oAplikaciaData, AplikaciaDataEcosun)
      ' Runs only on MySQL with VeldeTro set; otherwise the rule succeeds without changes.
      If Not aplikaciaData.SpolocneAppData.VeldeTro OrElse
         aplikaciaData.SQLEngine <> eSQLEngineType.eMySQL Then
        Return True
      End If

      Using uow As New UnitOfWorkEcoSun(aplikaciaData)
        ' The table set built there also includes the current year's table from ROT.AppRok.Rok,
        ' which KonverziaV3841 does not add.
        IndexyDokladFS.OdstranExistujuceObjekty(uow,
            aplikaciaData, SqlCudzieKluce, SqlIndexy)
      End Using

      ' Success is reported whenever no exception escapes, so a failed drop surfaces only as an
      ' exception.
      Return True
    End Function
  End Class

End Class
