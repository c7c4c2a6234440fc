' Switches off four administrative permissions for user records with ObjectType 1. The registered
' rule's Konvertuj calls ZakazOpravnenie, which loads permissions of types IgnorovatOpravnenia,
' NastavitOpravnenia, NastavitOpravneniaZaznamu and SpravaPouzivatelov. The record with LoginMeno
' 'Administrátori' is excluded, and each Plny access is lowered to Vypnuty.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Security

Public Class KonverziaV432
    Inherits KonverzBase

#Region " Konstruktor "

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

#End Region

#Region " Inicializacia "

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            ' The rule is added only while Pravidla is empty, so repeated initialization keeps a
            ' single rule.
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

#End Region

#Region " Pravidlá konverzie "

    Public Class KonverznePravidloZmena1

        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function


        Public Overrides Function Konvertuj() As Boolean

            Dim vysledok As Boolean = False

            If KonverziaV432.ZakazOpravnenie(oAplikaciaData) Then
                vysledok = True
            End If

            Return vysledok

        End Function

    End Class

#End Region

    Public Shared Function ZakazOpravnenie(lAplikaciaData As AplikaciaData) As Boolean

        ' The unit-of-work type is taken from SpolocneAppData.TypUow and built with lAplikaciaData
        ' as its constructor argument.
        Dim uow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        Dim kol As New XPCollectionSun(Of tOpravnenie)(uow, CriteriaOperator.Parse("UzivatelBase.ObjectType = 1 And UzivatelBase.LoginMeno <> 'Administrátori' And (Typ.Id = 'IgnorovatOpravnenia' Or Typ.Id = 'NastavitOpravnenia' Or Typ.Id = 'NastavitOpravneniaZaznamu' Or Typ.Id = 'SpravaPouzivatelov')"))

        For Each opr As tOpravnenie In kol
            ' Only full access is lowered and any other level is left as it is, so a second run
            ' finds nothing left to change.
            If opr.Pristup = ePristup.Plny Then
                opr.Pristup = ePristup.Vypnuty
                opr.SaveAndCommit()
            End If
        Next

        ' Returns True however many rows changed, including none, so Konvertuj succeeds whenever
        ' no exception is raised.
        Return True

    End Function

End Class
