' Converts the tSkolenie records loaded by an XPCollectionSun into new tSkolenia records, with
' copies of their attachments and participants, when the conversion bar button is clicked. One
' unit of work only lists the source records. A second one reloads each record by key, builds the
' new objects, commits them, and is replaced every 50 records. ic_ZmenaPreLog reports progress
' through the application splash. The panel also always asks for tab visibility under one fixed
' module key.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class uPanelGridSkolenie : Inherits Fw.Win.uPanelGrid

    Public Sub New()

        ' Volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po InitializeComponent().

    End Sub

    Public Event InformujPriKonverzii(ByVal info1 As String, ByVal info2 As String, _
                                       ByVal info3 As String, ByVal infoValue As Integer)


    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrevodSkoleni.ItemClick
        ' This session only feeds the loop; all reads and writes happen in loSessionZal.
        Dim loPracovnyList As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(oAplikaciaData)
        Dim loSessionZal As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(oAplikaciaData)
        Dim loZaznamy As New XPCollectionSun(loPracovnyList, GetType(tSkolenie))
        Dim loSkolenie As tSkolenia = Nothing
        Dim loTypSkolenia As tTypSkolenia = Nothing
        Dim loDefinicia As tCisDefiniciaSkolenia = Nothing
        Dim loUcastnik As tCisDefSkoleniaDruh = Nothing
        Dim loSkupinaUc As tCisDefSkoleniaSkupina = Nothing
        Dim loPriloha As tPriloha = Nothing


        Dim lnItemsProcessed As Integer = 0
        Dim ltypAktivity As tTypAktivity = Nothing

        ' Position -1 opens the splash, with the record count as its total.
        ic_ZmenaPreLog("Prevod údajov o školení do novej agendy", -1, loZaznamy.Count)

        For Each vHodnoty As tSkolenie In loZaznamy
            lnItemsProcessed = lnItemsProcessed + 1
            If lnItemsProcessed Mod 50 = 0 Then
                loSessionZal.Dispose()
                loSessionZal = Nothing
            End If
            If loSessionZal Is Nothing Then loSessionZal = New UnitOfWorkSelneRix(oAplikaciaData)
            ' Reloading by Oid keeps the source, the referenced objects and the new objects in the
            ' session that gets committed.
            Dim vLoadData As tSkolenie = loSessionZal.GetObjectByKey(GetType(tSkolenie), vHodnoty.Oid)
            ' Every record must have an organisation and a task text, or the Trim calls fail. In
            ' this branch the final 100 is ignored; the running count is the position.
            ic_ZmenaPreLog(CType(CType(vLoadData, tUloha).Organizacia, tOrganizaciaBase).Nazov.Trim() & "-" & CType(vLoadData, tUloha).Zadanie.Trim, lnItemsProcessed, 100)

            ' Looked up again for each record because the session may be new. Each record is
            ' committed, so the type created once is found on later passes.
            ltypAktivity = loSessionZal.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov=?", "Skupinové školenie"))
            If ltypAktivity Is Nothing Then
                ltypAktivity = New tTypAktivity(loSessionZal)
                ltypAktivity.Nazov = "Skupinové školenie"
            End If
            ltypAktivity.Save()

            loSkolenie = New tSkolenia(loSessionZal)
            loSkolenie.Termin = vLoadData.Termin
            loSkolenie.Datum = vLoadData.Datum
            loSkolenie.Organizacia = vLoadData.Organizacia
            loSkolenie.SkoleniePreOrganizacia = vLoadData.Organizacia
            loSkolenie.Prevadzka = vLoadData.Prevadzka
            loSkolenie.Dokoncene = vLoadData.Dokoncene
            loSkolenie.Zadanie = vLoadData.Zadanie
            loSkolenie.Zodpovedny = vLoadData.Zodpovedny
            ' Activity, description and performer are copied only for completed trainings.
            If vLoadData.Dokoncene Then
                loSkolenie.Aktivita = vLoadData.Aktivita
                loSkolenie.PopisAktivity = vLoadData.PopisAktivity
                loSkolenie.Vykonal = vLoadData.Vykonal
            End If
            loSkolenie.PlanAktivita = ltypAktivity
            loSkolenie.PopisUlohy = vLoadData.PopisUlohy
            ' New tPriloha objects are built, so the old and new records never share attachment
            ' objects.
            If vLoadData.Prilohy IsNot Nothing Then
                For Each lPriloha As tPriloha In vLoadData.Prilohy
                    Dim lPrilohaX As New tPriloha(loSessionZal)
                    lPrilohaX.Data = lPriloha.Data
                    lPrilohaX.NazovSuboru = lPriloha.NazovSuboru
                    lPrilohaX.Cislo = lPriloha.Cislo
                    lPrilohaX.Popis = lPriloha.Popis
                    lPrilohaX.DatumUlozenia = lPriloha.DatumUlozenia
                    lPrilohaX.DatumOriginalu = lPriloha.DatumOriginalu
                    lPrilohaX.DatumPridania = lPriloha.DatumPridania
                    lPrilohaX.Organizacia = lPriloha.Organizacia
                    lPrilohaX.Velkost = lPriloha.Velkost
                    lPrilohaX.VolnyDokument = lPriloha.VolnyDokument

                    loSkolenie.Prilohy.Add(lPrilohaX)
                Next
            End If
            If vLoadData.Ucastnici IsNot Nothing Then
                For Each lUcasntik As tUcastnik In vLoadData.Ucastnici
                    ' Only the trained person is carried over from each participant.
                    Dim lSkolenieUcastnik As New tSkoleniaUcastnici(loSessionZal)
                    lSkolenieUcastnik.OsobaSkolena = lUcasntik.Osoba
                    loSkolenie.UcastniciSkolenia.Add(lSkolenieUcastnik)
                Next
            End If
            loSkolenie.Save()
            ' Records are committed one at a time, so if one fails, the earlier ones stay
            ' converted.
            CType(loSessionZal, UnitOfWorkSun).CommitChanges()
        Next

        ' Position -2 closes the splash.
        ic_ZmenaPreLog(String.Empty, -2, 100)

        loSessionZal.Dispose()
        loSessionZal = Nothing
        loPracovnyList.Dispose()
        loPracovnyList = Nothing
    End Sub

    Private Sub ic_ZmenaPreLog(ByVal Text As String, ByVal Pozicia As Integer, ByVal Pocet As Integer)
        If Pozicia = -1 Then
            AplikaciaWin.SplashInit(Pocet, "Prevod školení", Text, String.Empty, True, False)
        ElseIf Pozicia = -2 Then
            AplikaciaWin.SplashClose(False)
        Else
            AplikaciaWin.SplashUpdate(Text, String.Empty, Pozicia, False)
        End If

    End Sub

    ''' <summary>
    ''' The koho argument is ignored; the fixed key is always passed.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulySkolenia")
    End Sub
End Class
End Namespace
