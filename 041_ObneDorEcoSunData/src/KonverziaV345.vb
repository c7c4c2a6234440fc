' Moves data from older reference properties into newer ones, then makes sure a placeholder
' inspection exists. The registered rule's Konvertuj calls PrepisReferencie, which works through a
' single unit of work. It copies Organizacia into OrganizaciaUmiestnenia on locations,
' UmiestnenieObjekt into Umiestnenie on each device type, Umiestnenie into UmiestnenieZariadenia
' on tZariadenie, and Zariadenie into ZariadeniePrehliadky on inspections. The copy loops only
' read one property and assign another, so running them again writes the same values once more.
' Finally, an inspection with Zadanie "Prázdna prehliadka" is created if none exists.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Security

Public Class KonverziaV345
    Inherits KonverzBase

#Region " Konstruktor "

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

#End Region

#Region " Inicializacia "

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        ' The rule is added only while Pravidla is empty, so repeated initialization keeps a
        ' single rule.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

#End Region

#Region " Pravidlá konverzie "

    ''' <summary>
    ''' Validacia returns True without any check, so success depends only on PrepisReferencie
    ''' returning True.
    ''' </summary>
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

            If PrepisReferencie(oAplikaciaData) Then
                vysledok = True
            End If

            Return vysledok

        End Function

    End Class

#End Region

    Public Shared Function PrepisReferencie(lAplikaciaData As AplikaciaData) As Boolean

        Dim result As Boolean = False

        ' The unit of work is created directly as UnitOfWorkEcoSun, not from
        ' SpolocneAppData.TypUow, so a configured subclass is not used for this conversion.
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaData)

        'Prepis umiestneni
        Dim kolUmiestnenie As New XPCollectionSun(Of tUmiestnenie)(lUow, CriteriaOperator.Parse("Organizacia IS NOT NULL"))
        ' Only locations with Organizacia set are loaded, so an existing OrganizaciaUmiestnenia is
        ' never overwritten with an empty value.
        For Each umiestnenie As tUmiestnenie In kolUmiestnenie
            umiestnenie.OrganizaciaUmiestnenia = umiestnenie.Organizacia
            umiestnenie.SaveAndCommit()
        Next

        'VYHRADENE_ZARIADENIA--------------------------------------------------------------------------------------------
        'Zariadenie drahové
        Dim kolVtzZariadenieDraha As New XPCollectionSun(Of tVtzZariadenieDraha)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        ' This block and the per-type blocks that follow repeat one pattern. Rows whose
        ' UmiestnenieObjekt is set get it copied into Umiestnenie, and rows without it are not
        ' loaded, so their Umiestnenie keeps its current value. A new device type needs its own
        ' block here.
        For Each vtzZariadenieDraha As tVtzZariadenieDraha In kolVtzZariadenieDraha
            vtzZariadenieDraha.Umiestnenie = vtzZariadenieDraha.UmiestnenieObjekt
            vtzZariadenieDraha.SaveAndCommit()
        Next
        'Zariadenie elektrické
        Dim kolVtzZariadenieElektricke As New XPCollectionSun(Of tVtzZariadenieElektricke)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        For Each VtzZariadenieElektricke As tVtzZariadenieElektricke In kolVtzZariadenieElektricke
            VtzZariadenieElektricke.Umiestnenie = VtzZariadenieElektricke.UmiestnenieObjekt
            VtzZariadenieElektricke.SaveAndCommit()
        Next
        'Zariadenie PHP
        Dim kolVtzZariadeniePHP As New XPCollectionSun(Of tVtzZariadeniePHP)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        For Each VtzZariadeniePHP As tVtzZariadeniePHP In kolVtzZariadeniePHP
            VtzZariadeniePHP.Umiestnenie = VtzZariadeniePHP.UmiestnenieObjekt
            VtzZariadeniePHP.SaveAndCommit()
        Next
        'Zariadenie plynové
        Dim kolVtzZariadeniePlynove As New XPCollectionSun(Of tVtzZariadeniePlynove)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        For Each VtzZariadeniePlynove As tVtzZariadeniePlynove In kolVtzZariadeniePlynove
            VtzZariadeniePlynove.Umiestnenie = VtzZariadeniePlynove.UmiestnenieObjekt
            VtzZariadeniePlynove.SaveAndCommit()
        Next
        'Zariadenie tlakove
        Dim kolVtzZariadenieTlakove As New XPCollectionSun(Of tVtzZariadenieTlakove)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        For Each VtzZariadenieTlakove As tVtzZariadenieTlakove In kolVtzZariadenieTlakove
            VtzZariadenieTlakove.Umiestnenie = VtzZariadenieTlakove.UmiestnenieObjekt
            VtzZariadenieTlakove.SaveAndCommit()
        Next
        'Zariadenie Zdvihacie
        Dim kolVtzZariadenieZdvihacie As New XPCollectionSun(Of tVtzZariadenieZdvihacie)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        For Each VtzZariadenieZdvihacie As tVtzZariadenieZdvihacie In kolVtzZariadenieZdvihacie
            VtzZariadenieZdvihacie.Umiestnenie = VtzZariadenieZdvihacie.UmiestnenieObjekt
            VtzZariadenieZdvihacie.SaveAndCommit()
        Next
        'Zariadenie Požiarny uzáver
        Dim kolVtzZariadeniePoziarnyUzaver As New XPCollectionSun(Of tVtzPoziarnyUzaver)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        For Each VtzZariadeniePoziarnyUzaver As tVtzPoziarnyUzaver In kolVtzZariadeniePoziarnyUzaver
            VtzZariadeniePoziarnyUzaver.Umiestnenie = VtzZariadeniePoziarnyUzaver.UmiestnenieObjekt
            VtzZariadeniePoziarnyUzaver.SaveAndCommit()
        Next
        'Zariadenie Hydrant
        Dim kolVtzZariadenieHydrant As New XPCollectionSun(Of tVtzZariadenieHydrant)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        For Each VtzZariadenieHydrant As tVtzZariadenieHydrant In kolVtzZariadenieHydrant
            VtzZariadenieHydrant.Umiestnenie = VtzZariadenieHydrant.UmiestnenieObjekt
            VtzZariadenieHydrant.SaveAndCommit()
        Next
        'Zariadenie nezaradené
        Dim kolVtzZariadenieNezaradene As New XPCollectionSun(Of tVtzZariadenieNezaradene)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        For Each VtzZariadenieNezaradene As tVtzZariadenieNezaradene In kolVtzZariadenieNezaradene
            VtzZariadenieNezaradene.Umiestnenie = VtzZariadenieNezaradene.UmiestnenieObjekt
            VtzZariadenieNezaradene.SaveAndCommit()
        Next
        'Zariadenie Kalibrácia
        Dim kolVtzZariadenieKalibracia As New XPCollectionSun(Of tVtzZariadenieKalibracia)(lUow, CriteriaOperator.Parse("UmiestnenieObjekt IS NOT NULL"))
        For Each VtzZariadenieKalibracia As tVtzZariadenieKalibracia In kolVtzZariadenieKalibracia
            VtzZariadenieKalibracia.Umiestnenie = VtzZariadenieKalibracia.UmiestnenieObjekt
            VtzZariadenieKalibracia.SaveAndCommit()
        Next

        Dim kolZariadenie As New XPCollectionSun(Of tZariadenie)(lUow, CriteriaOperator.Parse("Umiestnenie IS NOT NULL"))
        ' This step stays after the device blocks because its filter reads Umiestnenie, the value
        ' those blocks write. Any record reached by both steps is therefore copied with its
        ' updated location.
        For Each zariadenie As tZariadenie In kolZariadenie
            zariadenie.UmiestnenieZariadenia = zariadenie.Umiestnenie
            zariadenie.SaveAndCommit()
        Next

        'Prepis prehliadky
        Dim kolPrehliadka As New XPCollectionSun(Of tPrehliadka)(lUow, True)
        ' This collection is built without criteria, so inspections with no Zariadenie are
        ' included and get an empty ZariadeniePrehliadky as well.
        For Each prehliadka As tPrehliadka In kolPrehliadka
            prehliadka.ZariadeniePrehliadky = prehliadka.Zariadenie
            prehliadka.SaveAndCommit()
        Next

        'Vytvorenie prázdnej prehliadky
        Dim praznaPrehliadka As tPrehliadka = lUow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("Zadanie = ?", "Prázdna prehliadka"))
        If praznaPrehliadka Is Nothing Then
            praznaPrehliadka = New tPrehliadka(lUow)
            praznaPrehliadka.Datum = New Date(1900, 1, 1)
            praznaPrehliadka.Termin = New Date(1900, 1, 1)
            praznaPrehliadka.Zadanie = "Prázdna prehliadka"
            ' The activity type and the responsible user are both fetched through lUow, because
            ' XPO requires referenced objects to belong to the same session as the object that
            ' references them.
            praznaPrehliadka.PlanAktivita = DatoveFunkcieEcosun.GetTypAktivityByNazov(Konstanty.STR_TypUlohyPrehliadkyVtz, lUow, True)
            praznaPrehliadka.Zodpovedny = lAplikaciaData.AktualnyUzivatelFromUnit(lUow)
            praznaPrehliadka.SaveAndCommit()
        End If

        Return result

    End Function

End Class
