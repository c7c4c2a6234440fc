' Runs two clean-up steps on tKmenParametre records. The first is a repair invoked through the
' shared bridge object. The second deletes every parameter whose RodinnyStav is Nothing. The
' rule's Konvertuj calls them in that order and returns True unless one of them throws.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Oprava parametrov kmeňa a vymazanie parametrov bez rodinného stavu
''' </summary>
''' <remarks></remarks>

Public Class KonverziaV1241 : Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        Dim lKonverzny As KonverzBase
        lKonverzny = Me
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), lKonverzny)
        End If
    End Sub

    Public Shared Sub OpravitKmenParametre(lAplikaciaData As AplikaciaData)
        ' The repair is delegated to the MostikPam bridge by its function code
        ' protOpravitKmenParametre, with no extra argument. The work itself happens inside the
        ' bridge.
        MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(lAplikaciaData, eFunkciaMostikuData.protOpravitKmenParametre, Nothing)
    End Sub

    Public Shared Function VymazatVsetkyNullParametre(lAplikaciaData As AplikaciaData) As Boolean

        Dim lUspech As Boolean
        Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        ' ToList fills the list before the loop, so deleting objects does not change the sequence
        ' being enumerated.
        Dim lTovarKmenyParameter = (From tp In lUow.Query(Of tKmenParametre)
                                    Where tp.RodinnyStav Is Nothing
                                    Select tp).ToList()

        For Each parameter In lTovarKmenyParameter
            parameter.Delete()
        Next

        ' The deletions are held in the unit of work until this single commit, so they are stored
        ' together.
        lUow.CommitChanges()
        lUspech = True


        Return lUspech
    End Function

    ''' <summary>
    ''' Konverzná podmienka na zmeny pri konverzii
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo
        Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim lUspech As Boolean = True

            ' The repair runs first. The deletion then queries a new unit of work created after
            ' the repair call has returned.
            OpravitKmenParametre(oAplikaciaData)
            ' The Boolean from VymazatVsetkyNullParametre is ignored, so the rule's result does
            ' not depend on it.
            VymazatVsetkyNullParametre(oAplikaciaData)
            Return lUspech
        End Function

    End Class
End Class
