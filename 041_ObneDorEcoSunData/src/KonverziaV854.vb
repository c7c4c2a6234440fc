' Removes, for the application's current year, two foreign keys that point at the yearly terp
' table, then the terp and terppolozka tables themselves. KonverziaV854 registers four private
' rule classes, one per object to remove. Each rule opens its own UnitOfWorkEcoSun, checks
' information_schema for the object by a name built from AppRok.Rok, and runs the ALTER or DROP
' only when the count is above zero. The database name comes from the unit of work's
' AktualneDatoveProstredie.Databaza.
Imports ObneDor.Fw.Data

''' <exclude/>
''' <summary>
''' Konverzny modul ktory vykona transformaciu verzie programu
''' </summary>
Public Class KonverziaV854
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        JeRocnaKonevrzia = True
    End Sub

    ''' <summary>
    ''' Metoda ktora provadzi inicializaciu konvertora, doplnenie zoznamu pravidiel transformacie zo starej verzie
    ''' </summary>
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' Rules are added only when the base initialisation left the list empty, so calling
        ' InicializaciaPravidiel again does not register the four rules twice.
        If Me.Pravidla.Count = 0 Then
            ' Both foreign-key rules are registered before the table drops, because a table that a
            ' foreign key still references cannot be dropped.
            PridajPravidlo(New KonverznePravidloDeleteTableFkDepartment(oAplikaciaData), Me)
            PridajPravidlo(New KonverznePravidloDeleteTableFkDepSkupina(oAplikaciaData), Me)
            PridajPravidlo(New KonverznePravidloDeleteTableERP(oAplikaciaData), Me)
            PridajPravidlo(New KonverznePravidloDeleteTableErpPolozka(oAplikaciaData), Me)
        End If
    End Sub


    Private Class KonverznePravidloDeleteTableFkDepartment
        Inherits KonverznePravidlo

        ''' <summary>
        ''' Each rule holds its own unit of work, created in the constructor, and casts it to an XPO
        ''' Session to run raw SQL.
        ''' </summary>
        Private uow As UnitOfWorkEcoSun

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            ' The rule is marked as an update-type conversion, and its message is the resource
            ' text formatted with KonvertorName, at Critical error level.
            uow = New UnitOfWorkEcoSun(lAplikaciaData)
            Druh = eDruhKonverzie.aktualizacia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Validation always passes, so nothing stops Konvertuj from running.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Try
                Dim rok As String = Me.oAplikaciaData.ROT.AppRok.Rok
                ' With Rok equal to "N", this counts constraints named FK_tDepartment_N_Erp that
                ' reference terp_N in the current database schema, so the year fills both names.
                Dim lPocetFk As Object = CType(uow, DevExpress.Xpo.Session).ExecuteScalar(String.Format("SELECT COUNT(*) FROM information_schema.REFERENTIAL_CONSTRAINTS WHERE CONSTRAINT_SCHEMA  = '{0}' AND REFERENCED_TABLE_NAME  = 'terp_{1}' AND CONSTRAINT_NAME  = 'FK_tDepartment_{2}_Erp'", uow.AplikaciaDataEcoSun.AktualneDatoveProstredie.Databaza, rok, rok))
                ' The scalar is checked for Nothing before the Integer conversion; a count above
                ' zero means the key exists and can be dropped.
                If lPocetFk IsNot Nothing AndAlso CType(lPocetFk, Integer) > 0 Then
                    ' ExecuteNonQuery returns an affected-row count, and any count of zero or more
                    ' counts as success for this DDL statement.
                    Return CType(uow, DevExpress.Xpo.Session).ExecuteNonQuery(String.Format("ALTER TABLE tdepartment_{0} DROP FOREIGN KEY FK_tDepartment_{1}_Erp", rok, rok)) > -1
                End If
            Catch ex As Exception
            End Try
        End Function

    End Class

    Private Class KonverznePravidloDeleteTableFkDepSkupina
        Inherits KonverznePravidlo

        Private uow As UnitOfWorkEcoSun

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            uow = New UnitOfWorkEcoSun(lAplikaciaData)
            Druh = eDruhKonverzie.aktualizacia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Try
                Dim rok As String = Me.oAplikaciaData.ROT.AppRok.Rok
                ' The same check as the department rule, but for the
                ' FK_tDepartmentSkupina_<year>_Erp key on tdepartmentskupina_<year>.
                Dim lPocetFk As Object = CType(uow, DevExpress.Xpo.Session).ExecuteScalar(String.Format("SELECT COUNT(*) FROM information_schema.REFERENTIAL_CONSTRAINTS WHERE CONSTRAINT_SCHEMA  = '{0}' AND REFERENCED_TABLE_NAME  = 'terp_{1}' AND CONSTRAINT_NAME  = 'FK_tDepartmentSkupina_{2}_Erp'", uow.AplikaciaDataEcoSun.AktualneDatoveProstredie.Databaza, rok, rok))
                If lPocetFk IsNot Nothing AndAlso CType(lPocetFk, Integer) > 0 Then
                    Return CType(uow, DevExpress.Xpo.Session).ExecuteNonQuery(String.Format("ALTER TABLE tdepartmentskupina_{0} DROP FOREIGN KEY FK_tDepartmentSkupina_{1}_Erp", rok, rok)) > -1
                End If
            Catch ex As Exception
            End Try
        End Function

    End Class

    Private Class KonverznePravidloDeleteTableERP
        Inherits KonverznePravidlo

        Private uow As UnitOfWorkEcoSun

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            uow = New UnitOfWorkEcoSun(lAplikaciaData)
            Druh = eDruhKonverzie.aktualizacia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Try
                Dim rok As String = Me.oAplikaciaData.ROT.AppRok.Rok
                ' Here the check is for the table itself: information_schema.TABLES is searched
                ' for terp_<year> in the current schema.
                Dim lPocetFk As Object = CType(uow, DevExpress.Xpo.Session).ExecuteScalar(String.Format("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = '{0}' AND TABLE_NAME = 'terp_{1}'", uow.AplikaciaDataEcoSun.AktualneDatoveProstredie.Databaza, rok))
                If lPocetFk IsNot Nothing AndAlso CType(lPocetFk, Integer) > 0 Then
                    ' The table is dropped only after the existence check, so a year without a
                    ' terp table issues no DROP.
                    Return CType(uow, DevExpress.Xpo.Session).ExecuteNonQuery(String.Format("DROP TABLE terp_{0}", rok)) > -1
                End If
            Catch ex As Exception
            End Try
        End Function

    End Class

    Private Class KonverznePravidloDeleteTableErpPolozka
        Inherits KonverznePravidlo

        Private uow As UnitOfWorkEcoSun

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            uow = New UnitOfWorkEcoSun(lAplikaciaData)
            Druh = eDruhKonverzie.aktualizacia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Try
                Dim rok As String = Me.oAplikaciaData.ROT.AppRok.Rok
                ' Looks for the yearly terppolozka table in the same way as the terp check, using
                ' the same year suffix.
                Dim lPocetFk As Object = CType(uow, DevExpress.Xpo.Session).ExecuteScalar(String.Format("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = '{0}' AND TABLE_NAME = 'terppolozka_{1}'", uow.AplikaciaDataEcoSun.AktualneDatoveProstredie.Databaza, rok))
                If lPocetFk IsNot Nothing AndAlso CType(lPocetFk, Integer) > 0 Then
                    Return CType(uow, DevExpress.Xpo.Session).ExecuteNonQuery(String.Format("DROP TABLE terppolozka_{0}", rok)) > -1
                End If
            Catch ex As Exception
            End Try
        End Function

    End Class

End Class
