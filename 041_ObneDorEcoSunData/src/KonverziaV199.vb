' Turns on automatic error sending in the global settings. The single change rule opens a unit of
' work of the configured type and sets AutomatickyOdosielatError on the first tNastaveniaGlobal
' row; with no row, nothing changes.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.UnitOfWorkSun
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Public Class KonverziaV199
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

        ''' <summary>
        ''' The rule's outcome is the helper's result.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean
            If NastavPosielatError(oAplikaciaData) Then
                Return True
            End If
            Return False

        End Function
        ''' <summary>
        ''' Only the first row is changed; it is saved and committed, then the unit of work is
        ''' committed as well, even when no row was found.
        ''' </summary>
        Private Function NastavPosielatError(ByVal lAplikaciaData As AplikaciaData) As Boolean
            Dim lResult As Boolean = False

            Dim lUow As UnitOfWorkSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkSun)


            Dim lNastaveniaGlobal As New ObneDor.Fw.Data.XPCollectionSun(Of tNastaveniaGlobal)(lUow, True)
            If lNastaveniaGlobal.Count > 0 Then
                Dim x As tNastaveniaGlobal = lNastaveniaGlobal(0)
                x.AutomatickyOdosielatError = True
                x.SaveAndCommit()
            End If

            lUow.CommitChanges()
            Return lResult

        End Function


    End Class
End Class
