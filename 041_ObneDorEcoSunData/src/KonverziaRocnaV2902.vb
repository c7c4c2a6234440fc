' Registers one conversion rule that clears broken group links in tKatalog: a record whose
' SkupinovaOid is not the Oid of any record with Skupinova set has its SkupinovaOid set to
' Guid.Empty. Both queries and the commit share one UnitOfWorkEcoSun, and no engine is skipped.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2902
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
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


        Public Sub New(lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.LenVAktualnomRoku

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Using lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(oAplikaciaData)


                Dim skupiny As IQueryable(Of tKatalog) = New XPQuery(Of tKatalog)(lUnitOfWorkEcoSun).Where(Function(kat) kat.Skupinova)
                ' The group Oids are loaded into a list once, so the loop checks membership in
                ' memory.
                Dim skupinyOID As List(Of Guid) = skupiny.Select(Function(kat) kat.Oid).ToList

                Dim polozky As List(Of tKatalog) = New XPQuery(Of tKatalog)(lUnitOfWorkEcoSun).Where(Function(kat) kat.SkupinovaOid <> Guid.Empty).ToList
                For Each r As tKatalog In polozky
                    ' For example, a SkupinovaOid that points at a missing record or at a
                    ' non-group record is cleared, while one that points at a group stays.
                    If skupinyOID.Contains(r.SkupinovaOid) = False Then
                        r.SkupinovaOid = Guid.Empty
                    End If
                Next

                ' Nothing is saved until this single commit.
                lUnitOfWorkEcoSun.CommitChanges()

            End Using

            Return True
        End Function

    End Class

End Class
