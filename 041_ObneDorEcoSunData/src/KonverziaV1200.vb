' Fills tPrehliadka.VykonalOsoba for inspections that have Vykonal set but no person yet. The
' rule's Konvertuj calls the shared NaplnHodnotuVykonalOsoba, which resolves a tOsoba for each
' such inspection in its own unit of work and commits once. The rule reports what that helper
' returns, which is True whenever it does not throw.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaV1200
    Inherits KonverzBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        If (Pravidla.Count = 0) Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If


    End Sub

    Public Shared Function NaplnHodnotuVykonalOsoba(lAplikaciaData As AplikaciaData) As Boolean

        Dim uow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        Dim prew As DevExpress.Xpo.XPQuery(Of tPrehliadka) = New XPQuery(Of tPrehliadka)(uow)
        Dim vIngOsoba As tOsoba = Nothing

        ' ToList runs the query once, so setting VykonalOsoba inside the loop does not change the
        ' set being iterated.
        Dim prehliadOsoba = (From p As tPrehliadka In prew Where p.Vykonal IsNot Nothing AndAlso p.VykonalOsoba Is Nothing).ToList
        For Each lPrehliadka As tPrehliadka In prehliadOsoba
            If lPrehliadka.Vykonal IsNot Nothing Then

                ' AktualnaOsobaFromUnit is tried first. A person is looked up by Vykonal's Meno
                ' and Priezvisko only when that yields Nothing, and when both fail the inspection
                ' keeps VykonalOsoba empty.
                vIngOsoba = AplikaciaDataEcosun.AktualnaOsobaFromUnit(lPrehliadka.Vykonal, uow, Nothing)
                If vIngOsoba Is Nothing Then
                    vIngOsoba = uow.FindObject(Of tOsoba)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Meno=? And Priezvisko=?", lPrehliadka.Vykonal.Meno, lPrehliadka.Vykonal.Priezvisko))
                End If
                If vIngOsoba IsNot Nothing Then
                    lPrehliadka.VykonalOsoba = vIngOsoba
                End If

            End If
        Next

        ' The commit runs even when nothing was assigned, and the function returns True in every
        ' case that does not throw.
        uow.CommitChanges()
        Return True

    End Function

#Region "Implementacne Pravidla"


    Public Class KonverznePravidloZmena1

        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.ZmenaKodu
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean

            Return True

        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim L_Vysledok As Boolean = False

            If NaplnHodnotuVykonalOsoba(oAplikaciaData) Then
                L_Vysledok = True
            End If

            Return L_Vysledok

        End Function

    End Class

#End Region

End Class
