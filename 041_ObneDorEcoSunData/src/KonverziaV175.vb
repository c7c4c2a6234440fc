' Switches on all VTZ modules in the global settings. The single change rule opens a unit of work
' of the configured type, takes the first tNastaveniaEcoSunGlobal row and sets its six module
' flags to True. When no settings row exists, nothing is changed.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.UnitOfWorkSun
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class KonverziaV175
    Inherits KonverzBase
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        If Me.Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub


    Public Class KonverznePravidloZmena1
        Inherits ObneDor.Fw.Data.KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Zmena
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The rule's outcome is the helper's result.
            If NaplnTrueModulyVTZ(oAplikaciaData) Then
                Return True
            End If
            Return False

        End Function
        ''' <summary>
        ''' The unit of work is built from SpolocneAppData.TypUow with lAplikaciaData as constructor
        ''' argument and must derive from UnitOfWorkSun. Rows after the first are left untouched.
        ''' </summary>
        Private Function NaplnTrueModulyVTZ(ByVal lAplikaciaData As AplikaciaData) As Boolean
            Dim lResult As Boolean = False

            Dim lUow As UnitOfWorkSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkSun)


            Dim lNastaveniaGlobal As New ObneDor.Fw.Data.XPCollectionSun(Of tNastaveniaEcoSunGlobal)(lUow, True)
            If lNastaveniaGlobal.Count > 0 Then
                Dim x As tNastaveniaEcoSunGlobal = lNastaveniaGlobal(0)
                x.VtzModulyPrehliadky = True
                x.VtzModulyPoruchy = True
                x.VtzModulyMerania = True
                x.VtzModulyNedostatky = True
                x.VtzModulyRevizneSpravy = True
                x.VtzModulySkolenia = True
                x.SaveAndCommit()
            End If

            ' The unit of work is committed even when no settings row was found.
            lUow.CommitChanges()
            Return lResult

        End Function


    End Class
End Class
