' Configures settings for scheduled inspections and runs two batch jobs over the stored inspection
' records. On load, the editors are bound either to per-user settings (NastaveniaUzivatel) or to
' global settings (NastaveniaGlobal). One button turns every matching unfinished inspection into a
' reminder. The other rebuilds each inspection's title through GetTitle, which reads the six
' global UtzNazovPrehliadky slots that the lookups on this page edit. Both jobs open their own
' unit of work, report progress through the application splash, and commit record by record.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class parUtzPrehliadky
    Inherits _parEcoSun

#Region " Windows Form Designer generated code "

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

    ''' <summary>
    ''' Accepts any state of the page; no field is checked here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parUtzPrehliadky_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The calendar and reminder options are stored per user, while the new-inspection
        ' notification, title slots and separator are global.
        chkPrehliadkyVKalendari.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "UtzPrehliadkyVKalendari", True))
        chkPripomienkyPrehliadok.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "UtzPrehliadkyPripomienky", True))
        BCalcEditPripomienkaPocetDniPred.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "UtzPrehliadkyPripPocDniPred", True))

        chkPrehliadkaNova.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "UtzPrehliadkyNotifikacia", True))
        BCalcEditNotifikaciaPocetDniPred.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "UtzPrehliadkyNotifPocDniPred", True))

        ' The six lookups write slots 1 to 6 in order, and GetTitle reads them in that same order,
        ' so slot position decides where each piece appears in the title.
        SetParams(BEnumGridLookUpEditUdaj1, NastaveniaGlobal, "UtzNazovPrehliadky1", GetType(enumUdajePrehliadkyUTZ))
        SetParams(BEnumGridLookUpEditUdaj2, NastaveniaGlobal, "UtzNazovPrehliadky2", GetType(enumUdajePrehliadkyUTZ))
        SetParams(BEnumGridLookUpEditUdaj3, NastaveniaGlobal, "UtzNazovPrehliadky3", GetType(enumUdajePrehliadkyUTZ))
        SetParams(BEnumGridLookUpEditUdaj4, NastaveniaGlobal, "UtzNazovPrehliadky4", GetType(enumUdajePrehliadkyUTZ))
        SetParams(BEnumGridLookUpEditUdaj5, NastaveniaGlobal, "UtzNazovPrehliadky5", GetType(enumUdajePrehliadkyUTZ))
        SetParams(BEnumGridLookUpEditUdaj6, NastaveniaGlobal, "UtzNazovPrehliadky6", GetType(enumUdajePrehliadkyUTZ))

        BTextEditOddelovacUdajov.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "UtzOddelovacUdajov", True))

        OznacGlobalnePrvky(BLayoutControl1)

    End Sub

    ''' <summary>
    ''' Marks inspections as reminders and sets their reminder date from the number of days entered
    ''' on the page.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim uowPrec As New UnitOfWorkEcoSun(parentParamForm.AplikaciaData)

        ' Read once before the loop, so every record is shifted by the same number of days.
        Dim PripPocDniPred As Integer = BCalcEditPripomienkaPocetDniPred.EditValue

        Dim NazovZariadenia As String = String.Empty

        Dim pocetVsetkych As Integer = 0

        Dim lZoznamPrehliadok As XPCollectionSun(Of tUtzPrehliadka)
        ' Each IS NULL branch lets records with an unset field pass its condition, so only
        ' inspections explicitly marked completed or already a reminder, or titled 'Prázdna
        ' prehliadka', are skipped.
        lZoznamPrehliadok = New XPCollectionSun(Of tUtzPrehliadka)(uowPrec, DevExpress.Data.Filtering.CriteriaOperator.Parse("Utz = 1 And (Zadanie IS NULL Or Zadanie <> 'Prázdna prehliadka') And (Dokoncene IS NULL Or Dokoncene <> 1) And (JePripomienka IS NULL Or JePripomienka <> 1)"))
        ' The count sizes the splash progress, and pocitadlo is the 1-based position passed with
        ' each update.
        pocetVsetkych = lZoznamPrehliadok.Count
        uowPrec.AplikaciaData.odkazAplikaciaWin.SplashInit(pocetVsetkych, My.Resources.NastaveniaparUtzPrehliadkyPrebiehaNastaveniePripomienkovaniaNaVsetkyNedokoncenePrehliadky, My.Resources.NastaveniaparUtzPrehliadkyPripomienkovaniePrehliadok, String.Empty)

        Dim pocitadlo As Integer = 0

        For Each prehl As tUtzPrehliadka In lZoznamPrehliadok
            pocitadlo += 1

            ' Inspections without a device, or with a device that has no name, show an empty name
            ' in the progress text.
            If Not prehl.Zariadenie Is Nothing AndAlso Not String.IsNullOrEmpty(prehl.Zariadenie.Nazov) Then
                NazovZariadenia = prehl.Zariadenie.Nazov
            Else
                NazovZariadenia = String.Empty
            End If
            uowPrec.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.NastaveniaparUtzPrehliadkyPrehliadkaKZariadeniu01Z2, NazovZariadenia, pocitadlo, pocetVsetkych), String.Empty, pocitadlo)

            prehl.JePripomienka = True
            ' With 7 days entered, PripomienkaTermin becomes Termin minus 7 days; with 0 or a
            ' negative value, the existing reminder date is left unchanged.
            If PripPocDniPred > 0 Then
                prehl.PripomienkaTermin = prehl.Termin.AddDays(PripPocDniPred * (-1))
            End If

            ' Each record is committed inside the loop rather than once at the end, so records
            ' already processed stay saved if a later one fails.
            prehl.SaveAndCommit()
        Next

        uowPrec.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub

    ''' <summary>
    ''' Rewrites the title of every inspection from the configured title slots.
    ''' </summary>
    Private Sub BSimpleButtonPrepisatNazvy_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepisatNazvy.Click
        Dim uowPrec As New UnitOfWorkEcoSun(parentParamForm.AplikaciaData)

        Dim PripPocDniPred As Integer = BCalcEditPripomienkaPocetDniPred.EditValue

        Dim NazovZariadenia As String = String.Empty

        Dim pocetVsetkych As Integer = 0

        Dim lZoznamPrehliadok As XPCollectionSun(Of tUtzPrehliadka)
        ' Unlike the reminder job, this filter has no completed or reminder conditions and no IS
        ' NULL branch, so finished inspections are renamed too.
        lZoznamPrehliadok = New XPCollectionSun(Of tUtzPrehliadka)(uowPrec, DevExpress.Data.Filtering.CriteriaOperator.Parse("Utz = 1 And Zadanie <> 'Prázdna prehliadka'"))
        pocetVsetkych = lZoznamPrehliadok.Count
        uowPrec.AplikaciaData.odkazAplikaciaWin.SplashInit(pocetVsetkych, My.Resources.NastaveniaparUtzPrehliadkyPrebiehaPrepisanieNazvovVsetkychPrehliadok, My.Resources.NastaveniaparUtzPrehliadkyNazvyPrehliadok, String.Empty)

        Dim NovyTitle As String
        Dim pocitadlo As Integer = 0
        For Each prehl As tUtzPrehliadka In lZoznamPrehliadok
            pocitadlo += 1
            If Not prehl.Zariadenie Is Nothing AndAlso Not String.IsNullOrEmpty(prehl.Zariadenie.Nazov) Then
                NazovZariadenia = prehl.Zariadenie.Nazov
            Else
                NazovZariadenia = String.Empty
            End If
            uowPrec.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.NastaveniaparUtzPrehliadkyPrehliadkaKZariadeniu01Z2, NazovZariadenia, pocitadlo, pocetVsetkych), String.Empty, pocitadlo)
            NovyTitle = GetTitle(uowPrec.AplikaciaData, prehl)
            prehl.Zadanie = NovyTitle
            ' The reminder text is kept equal to the title only for records that are reminders;
            ' other records keep their Pripomienka value.
            If prehl.JePripomienka Then
                prehl.Pripomienka = NovyTitle
            End If
            prehl.SaveAndCommit()
        Next
        uowPrec.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub

    ''' <summary>
    ''' Builds a title by walking the global slots UtzNazovPrehliadky1 to UtzNazovPrehliadky6 by
    ''' name and appending one piece per filled slot.
    ''' </summary>
    Private Function GetTitle(lAplikaciaData As Fw.Data.AplikaciaData, EditObjectPrehliadka As tUtzPrehliadka) As String
        Dim Typ As enumUdajePrehliadkyUTZ
        Dim zariadenieKt As tZariadenie = Nothing
        If Not EditObjectPrehliadka.Zariadenie Is Nothing Then
            zariadenieKt = EditObjectPrehliadka.Zariadenie
        End If

        Dim TitleT As String = String.Empty
        Dim nazovPole As String
        Dim hod As Object
        For i As Integer = 1 To 6
            nazovPole = "UtzNazovPrehliadky" & i.ToString
            ' The CType requires the passed application data to be an AplikaciaDataEcosun,
            ' otherwise the cast throws.
            hod = CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.GetMemberValue(nazovPole)
            ' Slots without a value are skipped entirely and add no separator.
            If DataSpolFun.MaHodnotu(hod) Then
                Typ = CType(hod, enumUdajePrehliadkyUTZ)
                Select Case Typ
                    Case enumUdajePrehliadkyUTZ.Prehliadka
                        TitleT = TitleT & "Prehliadka"
                    Case enumUdajePrehliadkyUTZ.Druh_UTZ
                        If Not zariadenieKt Is Nothing Then
                            TitleT = TitleT & zariadenieKt.DruhUtz.ToString
                        End If
                    Case enumUdajePrehliadkyUTZ.Druh_prehliadky
                        ' When the inspection has a definition, the kind and performer come from
                        ' that definition and the inspection's own fields are ignored, even if the
                        ' definition's value is empty.
                        If Not EditObjectPrehliadka.DefiniciaPrehliadky Is Nothing Then
                            If Not EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky Is Nothing Then TitleT = TitleT & EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky.Nazov
                        Else
                            If Not EditObjectPrehliadka.DruhPrehliadky Is Nothing Then TitleT = TitleT & EditObjectPrehliadka.DruhPrehliadky.Nazov
                        End If
                    Case enumUdajePrehliadkyUTZ.Vykonávateľ_prehliadky
                        If Not EditObjectPrehliadka.DefiniciaPrehliadky Is Nothing Then
                            If Not EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky Is Nothing Then TitleT = TitleT & EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky.Vykonavatel
                        Else
                            If Not EditObjectPrehliadka.VykonavatelPrehliadky Is Nothing Then TitleT = TitleT & EditObjectPrehliadka.VykonavatelPrehliadky.Vykonavatel
                        End If
                    Case enumUdajePrehliadkyUTZ.Evidenčné_číslo_zariadenia
                        If Not zariadenieKt Is Nothing Then TitleT = TitleT & zariadenieKt.EvidencneCislo
                    Case enumUdajePrehliadkyUTZ.Názov_zariadenia
                        If Not zariadenieKt Is Nothing Then TitleT = TitleT & zariadenieKt.Nazov
                    Case enumUdajePrehliadkyUTZ.Organizácia
                        ' A missing device or organization adds nothing to the title, but the
                        ' separator below is still appended for that slot.
                        If Not zariadenieKt Is Nothing AndAlso Not zariadenieKt.Organizacia Is Nothing Then TitleT = TitleT & zariadenieKt.Organizacia.Nazov
                End Select
                ' Every slot except one set to Nič adds the separator unless it is slot 6. With
                ' slot 1 = Prehliadka, slot 2 = Názov_zariadenia for a device named Kotol, the
                ' rest empty, and separator " - ", the result is "Prehliadka - Kotol - ", with a
                ' trailing separator.
                If Typ <> enumUdajePrehliadkyUTZ.Nič AndAlso i <> 6 Then
                    TitleT = TitleT & CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UtzOddelovacUdajov
                End If
            End If
        Next

        Return TitleT

    End Function


End Class
