' Turns the free-text Budova and Poschodie values of location records into references to
' tUmiestnenieBudova and tUmiestneniePoschodie lookup objects. When no lookup object with that
' name is found, a new one is created. Konvertuj runs the building pass and then the floor pass.
' Each pass opens its own unit of work of the type configured in SpolocneAppData.TypUow and
' commits once at its end. Both passes are public and shared, so they can also be called outside
' the rule.
Imports ObneDor.Fw.Base
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.AppRes
Imports ObneDor.Fw.Win.Resources
Imports ObneDor.Fw.WinGriDevX.SFGridOper
Imports ObneDor.Fw.Win.SFWizard
Imports ObneDor.Fw.WinGriDevX


Public Class KonverziaV1243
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

    Public Shared Function PrepisHodnotuBudova(lAplikaciaData As AplikaciaData) As Boolean
        ' Created through Activator so the configured unit-of-work subclass is used; that type
        ' needs a constructor taking the AplikaciaData.
        Dim Uow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        Dim lQuery = New XPQuery(Of tUmiestnenie)(Uow)
        Dim lBudovaentityObject As tUmiestnenieBudova = Nothing
        ' AKTUALIZACIA BUDOV
        For Each lUmiestnenieEntity In (From u In lQuery Where u.Budova IsNot Nothing Select u).ToList
            ' Looks up an existing building by its Nazov through a parameterized criterion, so a
            ' name already stored as a building is reused.
            lBudovaentityObject = Uow.FindObject(Of tUmiestnenieBudova)(CriteriaOperator.Parse("Nazov = ?", lUmiestnenieEntity.Budova))
            If lBudovaentityObject Is Nothing Then
                lBudovaentityObject = New tUmiestnenieBudova(Uow) With {
                        .Nazov =
                            lUmiestnenieEntity.Budova
                    }

            End If
            lUmiestnenieEntity.UmiestnenieBudova = lBudovaentityObject
        Next
        ' Nothing from this pass is saved before this commit, so an exception inside the loop
        ' leaves the database untouched for buildings.
        Uow.CommitChanges()
        Return True
    End Function

    Public Shared Function PrepisHodnotuPoschodie(lAplikaciaData As AplikaciaData) As Boolean
        Dim Uow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)
        Dim lQuery = New XPQuery(Of tUmiestnenie)(Uow)
        Dim lPoschodieentityObject As tUmiestneniePoschodie = Nothing


        'AKTUALIZACIA  POSCHODIE
        For Each lUmiestnenieEntity In (From u In lQuery Where u.Poschodie IsNot Nothing Select u).ToList

            ' Same find-or-create step as for buildings, keyed on the Poschodie text.
            lPoschodieentityObject = Uow.FindObject(Of tUmiestneniePoschodie)(CriteriaOperator.Parse("Nazov = ?", lUmiestnenieEntity.Poschodie))
            If lPoschodieentityObject Is Nothing Then
                lPoschodieentityObject = New tUmiestneniePoschodie(Uow) With {
                        .Nazov =
                            lUmiestnenieEntity.Poschodie
                    }

            End If
            lUmiestnenieEntity.UmiestneniePoschodie = lPoschodieentityObject
        Next

        Uow.CommitChanges()
        Return True
    End Function

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' lRetVal is never changed, so the rule reports True whenever neither pass throws.
            Dim lRetVal As Boolean = True
            PrepisHodnotuBudova(oAplikaciaData)
            PrepisHodnotuPoschodie(oAplikaciaData)
            Return lRetVal
        End Function

    End Class

End Class
