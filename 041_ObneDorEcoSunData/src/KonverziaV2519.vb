' Defines a conversion step whose one rule changes a licence count in the application's licence
' record and commits that change in a new unit of work. Initialisation registers the rule once,
' and validation always passes.
Imports ObneDor.Fw.Data

Public Class KonverziaV2519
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
            Druh = eDruhKonverzie.Parameter
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Overwrites the PU licence count with the MELVAVEL count, so any earlier PU value is lost.
        ''' Example: MELVAVEL 5, PU 2 gives PU 5.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean
            ' Uspech is not changed afterwards, so the rule reports success whenever the commit
            ' completes; an exception leaves the method without a result.
            Dim Uspech As Boolean = True

            Using lUoW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)
                ' The record is read through this unit of work, the same one whose CommitChanges
                ' then saves the assignment.
                Dim lLicencie As tLicencie = lUoW.AplikaciaDataEcoSun.Licencie
                lLicencie.AppPUPocet = lLicencie.AppMELVAVELPocet
                ' The commit runs before End Using disposes the unit of work, so the change is
                ' saved while the unit is still open.
                lUoW.CommitChanges()
            End Using

            Return Uspech

        End Function
    End Class
End Class
