' Copies each document's organization name into its own OrganizaciaNazov field for four document
' types, as one yearly rule. Konvertuj builds the unit of work from a configured type and skips
' the PostgreNative engine. It then runs one generic helper per type, which loads every record,
' fills in the name and commits when something changed.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV1226
    Inherits KonverzBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            MyBase.Druh = eDruhKonverzie.Rocna
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The configured type is created by reflection with AplikaciaData as the constructor
            ' argument, and the result must cast to UnitOfWorkEcoSun.
            Dim uow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, oAplikaciaData), UnitOfWorkEcoSun)
            Select Case uow.SQLEngineType
                Case eSQLEngineType.PostgreNative
                    Return True
            End Select
            Dim result As Boolean = False
            PridatOrganizaciaNazov(Of tDokladFS)(uow)
            PridatOrganizaciaNazov(Of tDokladOPF)(uow)
            PridatOrganizaciaNazov(Of tDokladCPCD)(uow)
            PridatOrganizaciaNazov(Of tDokladInventura)(uow)
            Return True
        End Function

        Private Sub PridatOrganizaciaNazov(Of T)(ByVal pUow As UnitOfWorkEcoSun)
            ' Members below are late-bound through Object, so each T needs AplikacnaLogikaVypnuta,
            ' Organizacia and OrganizaciaNazov, or a runtime error follows.
            Dim zoznam As List(Of T) = (From dok As T In New DevExpress.Xpo.XPQuery(Of T)(pUow) Select dok).ToList
            Dim i As Integer
            For Each dok As Object In zoznam
                dok.AplikacnaLogikaVypnuta = True
                If dok.Organizacia IsNot Nothing Then
                    i += 1
                    dok.OrganizaciaNazov = dok.Organizacia.Nazov
                End If
            Next
            ' The commit is skipped when no record had an organization.
            If i > 0 Then pUow.CommitChanges()
        End Sub

    End Class

End Class
