''' <summary>
''' Holds a set of conversion rules keyed by lower-cased name, validates them, runs their conversion
''' and records the ones that failed validation. Derived classes fill the set by overriding
''' InicializaciaPravidiel, which the constructor calls, and by adding rules through PridajPravidlo.
''' KonvertujVsetkyPravidla and ValidujPravidlo then read that set, and both feed the
''' NevykonanePravidla map, which is created on first use. SkusOdstranitStlpec is a standalone
''' helper that drops a database column, and any foreign keys on it, using the SQL dialect of the
''' engine the unit of work reports.
''' </summary>
Public Class KonverzBase

    ''' <summary>
    ''' Keys are KonvertorName lower-cased in PridajPravidlo; Pravidlo and ValidujPravidlo
    ''' lower-case their argument too, so lookups ignore case.
    ''' </summary>
    Public Pravidla As New Dictionary(Of String, KonverznePravidlo)

    ''' <summary>
    ''' Rules whose last validation failed, under the same lower-cased keys. It stays Nothing until
    ''' a validating method first runs. Entries added by KonvertujVsetkyPravidla remain until
    ''' ValidujPravidlo sees that rule pass.
    ''' </summary>
    Public NevykonanePravidla As Dictionary(Of String, KonverznePravidlo)
    Public oAplikaciaData As AplikaciaData

    Public JeRocnaKonevrzia As Boolean = False

    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        ' The override runs before a derived class's own field initializers and constructor body.
        ' It can therefore count only on base members such as Pravidla and oAplikaciaData.
        Call InicializaciaPravidiel()
    End Sub

    Public Overridable Sub InicializaciaPravidiel()

    End Sub

    Private Shared Sub VytvorNevykonanePravidla(KonverzObjekt As KonverzBase, Optional ChemVycistit As Boolean = False) ' A 190422
        If KonverzObjekt.NevykonanePravidla Is Nothing Then
            KonverzObjekt.NevykonanePravidla = New Dictionary(Of String, KonverznePravidlo)
        End If
        ' Every call in this class omits ChemVycistit, so the map keeps failures from earlier
        ' runs.
        If ChemVycistit AndAlso KonverzObjekt.NevykonanePravidla IsNot Nothing Then KonverzObjekt.NevykonanePravidla.Clear()
    End Sub

    Public Function KonvertujVsetkyPravidla(Optional AkeKonverzie As eDruhKonverzie = eDruhKonverzie.Žiadne) As Boolean
        KonvertujVsetkyPravidla = True ' A 190422
        VytvorNevykonanePravidla(Me) ' A 190422

        For Each pravidlo As KeyValuePair(Of String, KonverznePravidlo) In Pravidla
            ' Only rules of the requested kind are processed; with the default argument, that
            ' means only rules whose Druh is Žiadne.
            If AkeKonverzie <> pravidlo.Value.Druh Then Continue For
            If Not pravidlo.Value.Validacia() Then
                If Not NevykonanePravidla.ContainsKey(pravidlo.Key) Then
                    NevykonanePravidla.Add(pravidlo.Key, pravidlo.Value)
                End If
                ' A failing rule never stops the loop. For example, with three matching rules
                ' where one fails as a warning and one as critical, both are recorded, the third
                ' is converted and the result is False.
                If pravidlo.Value.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical Then KonvertujVsetkyPravidla = False ' A 190422
            Else
                pravidlo.Value.Konvertuj()
            End If
        Next
    End Function

    Public Function ValidujPravidlo(TableName As String) As KonverznePravidlo
        ' A Nothing name throws here. The lower-cased name is also the key used for
        ' NevykonanePravidla below.
        TableName = TableName.ToLower()
        ValidujPravidlo = Nothing ' A 190422
        If Me.Pravidla Is Nothing Then Exit Function
        If Me.Pravidla.Count <= 0 Then Exit Function
        ' Returns Nothing when there are no rules or the name is unknown, and NevykonanePravidla
        ' is then left untouched. A found rule is only validated, never converted.
        ValidujPravidlo = Me.Pravidlo(TableName)
        If ValidujPravidlo Is Nothing Then Exit Function
        VytvorNevykonanePravidla(Me) ' A 190422

        ' Keeps the failure map in step with this validation: a pass removes the entry, and a
        ' failure adds it once.
        If ValidujPravidlo.Validacia Then ' A 190422
            If NevykonanePravidla.ContainsKey(TableName) Then NevykonanePravidla.Remove(TableName)
        Else
            If Not NevykonanePravidla.ContainsKey(TableName) Then NevykonanePravidla.Add(TableName, ValidujPravidlo)
        End If

    End Function

    Public Function Pravidlo(propName As String) As KonverznePravidlo
        propName = propName.ToLower
        If Pravidla.ContainsKey(propName) Then
            Return Pravidla.Item(propName)
        Else
            Return Nothing
        End If
    End Function

    Protected Sub PridajPravidlo(Pravidlo As KonverznePravidlo, lKonvertor As KonverzBase)
        ' The converter is assigned before the name check, so a rule rejected for a missing name
        ' still points to this converter.
        Pravidlo.Konvertor = lKonvertor
        If String.IsNullOrEmpty(Pravidlo.KonvertorName) Then
            Throw New Exception(My.Resources.Neuviedli_ste_nazov_konvertova)
        End If
        ' A second rule whose name differs only in case collides on this key, and Dictionary.Add
        ' throws.
        Pravidla.Add(Pravidlo.KonvertorName.ToLower(), Pravidlo)
    End Sub

    Protected Shared Function SkusOdstranitStlpec(uow As UnitOfWorkSun, tabulkaTyp As Type, stlpecNameOf As String) As Boolean
        Try
            Dim existQuery As String, dropQuery As String
            Dim fkQuery As String = String.Empty, dropFkTemplate As String = String.Empty
            ' The physical table name comes from XPO's class info for the persistent type.
            Dim tableName As String = uow.GetClassInfo(tabulkaTyp).TableName

            Select Case uow.SQLEngineType
                Case eSQLEngineType.MySQL
                    existQuery = $"SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = '{tableName}' AND COLUMN_NAME = '{stlpecNameOf}';"
                    dropQuery = $"ALTER TABLE `{tableName}` DROP COLUMN `{stlpecNameOf}`;"
                    fkQuery = $"SELECT CONSTRAINT_NAME FROM INFORMATION_SCHEMA.KEY_COLUMN_USAGE WHERE CONSTRAINT_SCHEMA = DATABASE() AND TABLE_NAME = '{tableName}' AND COLUMN_NAME = '{stlpecNameOf}' AND REFERENCED_TABLE_NAME IS NOT NULL;"
                    ' The doubled braces survive interpolation as a literal {0}, which
                    ' String.Format later fills with each constraint name.
                    dropFkTemplate = $"ALTER TABLE `{tableName}` DROP FOREIGN KEY `{{0}}`;"
                Case eSQLEngineType.MSSQL
                    existQuery = $"SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_CATALOG = DB_NAME() AND TABLE_NAME = N'{tableName}' AND COLUMN_NAME = N'{stlpecNameOf}';"
                    dropQuery = $"ALTER TABLE [{tableName}] DROP COLUMN [{stlpecNameOf}];"
                    fkQuery = $"SELECT fk.name FROM sys.foreign_keys fk INNER JOIN sys.foreign_key_columns fkc ON fkc.constraint_object_id = fk.object_id INNER JOIN sys.tables t ON t.object_id = fkc.parent_object_id INNER JOIN sys.columns c ON c.object_id = fkc.parent_object_id AND c.column_id = fkc.parent_column_id WHERE t.name = N'{tableName}' AND c.name = N'{stlpecNameOf}';"
                    dropFkTemplate = $"ALTER TABLE [{tableName}] DROP CONSTRAINT [{{0}}];"
                Case eSQLEngineType.Firebird
                    ' Firebird system tables keep names in padded fixed-width fields, hence TRIM
                    ' on the stored side of each comparison.
                    existQuery = $"SELECT COUNT(*) FROM RDB$RELATION_FIELDS WHERE TRIM(RDB$RELATION_NAME) = '{tableName}' AND TRIM(RDB$FIELD_NAME) = '{stlpecNameOf}';"
                    dropQuery = $"ALTER TABLE ""{tableName}"" DROP ""{stlpecNameOf}"";"
                    fkQuery = $"SELECT DISTINCT TRIM(rc.RDB$CONSTRAINT_NAME) FROM RDB$RELATION_CONSTRAINTS rc INNER JOIN RDB$INDEX_SEGMENTS seg ON seg.RDB$INDEX_NAME = rc.RDB$INDEX_NAME WHERE TRIM(rc.RDB$CONSTRAINT_TYPE) = 'FOREIGN KEY' AND TRIM(rc.RDB$RELATION_NAME) = '{tableName}' AND TRIM(seg.RDB$FIELD_NAME) = '{stlpecNameOf}';"
                    dropFkTemplate = $"ALTER TABLE ""{tableName}"" DROP CONSTRAINT ""{{0}}"";"
                Case eSQLEngineType.SQLite
                    ' No foreign-key query is set for SQLite, so fkQuery stays empty and only the
                    ' column drop runs.
                    existQuery = $"SELECT COUNT(*) FROM pragma_table_info('{tableName}') WHERE name = '{stlpecNameOf}';"
                    dropQuery = $"ALTER TABLE ""{tableName}"" DROP COLUMN ""{stlpecNameOf}"";"
                Case Else
                    ' Any engine outside these four returns False without touching the database.
                    Return False
            End Select

            Dim cnt As Integer = Convert.ToInt32(uow.ExecuteScalar(existQuery))
            ' A missing column skips every statement and still returns True, so the call can be
            ' repeated.
            If cnt > 0 Then
                If Not String.IsNullOrEmpty(fkQuery) Then
                    Dim data As DevExpress.Xpo.DB.SelectedData = uow.ExecuteQuery(fkQuery)
                    For Each row In data.ResultSet(0).Rows
                        Dim constraintName As String = row.Values(0)?.ToString()
                        If Not String.IsNullOrEmpty(constraintName) Then
                            ' Foreign keys on the column are dropped first so they do not block
                            ' the column drop.
                            uow.ExecuteNonQuery(String.Format(dropFkTemplate, constraintName))
                        End If
                    Next
                End If
                uow.ExecuteNonQuery(dropQuery)
            End If
        Catch
            ' Any exception, whether from the existence check, a constraint drop or the column
            ' drop, turns into False.
            Return False
        End Try
        Return True
    End Function
End Class
