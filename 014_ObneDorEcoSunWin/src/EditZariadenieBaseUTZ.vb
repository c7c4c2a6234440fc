' Edit form for a tZariadenie record. The constructor first runs a licence count check, which is
' skipped in design mode. BeforeSave then does two jobs and returns Dalej. First, once
' DatumZaradenia is set and the record has no non-deleted inspection definitions, it generates
' them from matching tUtzCisDefiniciaPrehliadky entries. Second, when the DPMK flag is on, it
' builds a semicolon-separated list of group Ids and writes it into the read, write and delete
' fields of the record and of its inspections. NacitajNadriadeneSkupiny fills the
' NadriadeneSkupiny field, and BeforeSave reads that field back.
#Region "Imports"

Imports DevExpress.Data.Filtering

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

#End Region

''' <summary>
''' Zakladny Edit zariadenia
''' </summary>
''' <remarks></remarks>
Public Class EditZariadenieBaseUTZ

#Region "Properties"
    ''' <summary>
    ''' Returns the inherited EditObject as tZariadenie; every use in BeforeSave goes through this
    ''' conversion.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie() As tZariadenie
        Get
            EditObjectZariadenie = EditObject
        End Get
    End Property
#End Region

#Region "New"

    ''' <summary>
    ''' Accumulator that NacitajNadriadeneSkupiny appends to and BeforeSave reads; it is a field, so
    ''' its value stays on the form instance between calls.
    ''' </summary>
    Public NadriadeneSkupiny As String = String.Empty

    ''' <summary>
    ''' konstruktor volany z designera
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' The designer uses this constructor; it skips both the licence check and the bar colour
        ' set in the parameterised constructor.
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' konstruktor volany z predku
    ''' </summary>
    ''' <param name="EDP"></param>
    ''' <remarks></remarks>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' The licence check runs only at run time, so opening the form in the designer never
        ' triggers it.
        If Not Systemove.IsDesignMode Then
            Dim LicencnyLimit As Integer = 50
            Dim Filter As CriteriaOperator = CriteriaOperator.Parse("Utz = 1")
            ' LicenciaPocet is given the tZariadenie type, the filter Utz = 1, a limit of 50 and
            ' two named settings; when it returns False, Exit Sub leaves before the bar colour is
            ' set.
            If Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tZariadenie), "AppUtzLimitZar", Me, "AppUtzDemo", LicencnyLimit, Filter) Then
                Exit Sub
            End If
        End If

        ' Reached only when the licence check passes or in design mode.
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorZariadenie
    End Sub


#End Region


    ''' <summary>
    ''' Volá sa pred uložním záznamu ( cez button Uložiť v panel controlu  , resp. priamo po stlačený Ctrl +S na formulári )
    ''' </summary>
    ''' <param name="TypSave">indikuje ci ukladame priamo, FileExit (aj Close), Export,...</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function BeforeSave(ByVal TypSave As ObneDor.Fw.Win.SavedType) As OdpovedPredSaved
        ' The device type picks which concrete subclass EditObject is cast to in both Select
        ' blocks below.
        Dim typZariadenia As EnumDruhUTZ
        typZariadenia = EditObjectZariadenie.DruhUtz

        Dim CisDefinicie As XPCollectionSun
        Dim DefiniciePrehliadok As XPCollectionSun
        Dim VsetkyDefinicie As XPCollectionSun(Of tUtzDefiniciaPrehliadky)
        Dim PlatneDefinicie As XPCollectionSun(Of tUtzDefiniciaPrehliadky)
        Dim Definicia As tUtzDefiniciaPrehliadky
        Dim SkupinaUtz As tSkupinaUtz

        ''  zoznam definicii prehliadok
        If EditObjectZariadenie.DatumZaradenia <> Nothing Then
            ' Starts as Nothing, so a DruhUtz that no Case matches keeps it Nothing.
            DefiniciePrehliadok = Nothing
            Select Case typZariadenia
                Case EnumDruhUTZ.Dopravné
                    DefiniciePrehliadok = CType(EditObject, tUtzZariadenieDopravne).DefiniciePrehliadok
                Case EnumDruhUTZ.Elektrické
                    DefiniciePrehliadok = CType(EditObject, tUtzZariadenieElektricke).DefiniciePrehliadok
                Case EnumDruhUTZ.Plynové
                    DefiniciePrehliadok = CType(EditObject, tUtzZariadeniePlynove).DefiniciePrehliadok
                Case EnumDruhUTZ.Tlakové
                    DefiniciePrehliadok = CType(EditObject, tUtzZariadenieTlakove).DefiniciePrehliadok
                Case EnumDruhUTZ.Zdvíhacie
                    DefiniciePrehliadok = CType(EditObject, tUtzZariadenieZdvihacie).DefiniciePrehliadok
                Case EnumDruhUTZ.Kontajnery
                    DefiniciePrehliadok = CType(EditObject, tUtzKontajner).DefiniciePrehliadok
            End Select

            ' Wraps the record's definitions in a collection on the same Session; the loop then
            ' keeps only entries whose IsDeleted is False. For example, three definitions with one
            ' deleted leave a Count of 2.
            VsetkyDefinicie = New XPCollectionSun(Of tUtzDefiniciaPrehliadky)(EditObject.Session, DefiniciePrehliadok)
            PlatneDefinicie = New XPCollectionSun(Of tUtzDefiniciaPrehliadky)(EditObject.Session, False)
            For Each Definicia In VsetkyDefinicie
                If Not Definicia.IsDeleted Then
                    PlatneDefinicie.Add(Definicia)
                End If
            Next

            ' Generation happens only when no usable definition remains, so a record with any live
            ' definition is left as it is.
            If PlatneDefinicie.Count = 0 Then
                SkupinaUtz = CType(EditObject, tZariadenie).SkupinaUtz
                If SkupinaUtz IsNot Nothing Then
                    ' Catalogue rows must match both the device type and the group's Oid; if none
                    ' match, the record is saved without definitions.
                    CisDefinicie = New XPCollectionSun(EditObject.Session, GetType(tUtzCisDefiniciaPrehliadky), CriteriaOperator.Parse("DruhUtz = ? AND SkupinaUtz.Oid = ?", typZariadenia, SkupinaUtz.Oid))
                    If CisDefinicie.Count > 0 Then
                        ' Each case passes a distinct type name string together with that
                        ' subclass's own SkupinaUtz and DefiniciePrehliadok collection to
                        ' GenerujDefiniciePrehliadok.
                        Select Case typZariadenia
                            Case EnumDruhUTZ.Dopravné
                                SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieDopravne", CType(EditObject, tUtzZariadenieDopravne).SkupinaUtz, CType(EditObject, tUtzZariadenieDopravne).DefiniciePrehliadok)
                            Case EnumDruhUTZ.Elektrické
                                SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieElektricke", CType(EditObject, tUtzZariadenieElektricke).SkupinaUtz, CType(EditObject, tUtzZariadenieElektricke).DefiniciePrehliadok)
                            Case EnumDruhUTZ.Plynové
                                SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, "ZariadeniePlynove", CType(EditObject, tUtzZariadeniePlynove).SkupinaUtz, CType(EditObject, tUtzZariadeniePlynove).DefiniciePrehliadok)
                            Case EnumDruhUTZ.Tlakové
                                SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieTlakove", CType(EditObject, tUtzZariadenieTlakove).SkupinaUtz, CType(EditObject, tUtzZariadenieTlakove).DefiniciePrehliadok)
                            Case EnumDruhUTZ.Zdvíhacie
                                SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieZdvihacie", CType(EditObject, tUtzZariadenieZdvihacie).SkupinaUtz, CType(EditObject, tUtzZariadenieZdvihacie).DefiniciePrehliadok)
                            Case EnumDruhUTZ.Kontajnery
                                SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, "Kontajner", CType(EditObject, tUtzKontajner).SkupinaUtz, CType(EditObject, tUtzKontajner).DefiniciePrehliadok)
                        End Select
                    End If
                End If
            End If
        End If


        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.DPMK = True Then  '' Nie je nevyhnutne funguje to pre vsetky zakaznikov
            Dim PraveSkupinyNadriadene As String '' Vsetky prava nadriadenych skupin ktorým sa pridelia prava k záznamu
            Dim PrevadzkaCis As String
            Dim Prevadzka As tPrevadzka
            Dim SkupinaPrevadzky As tUzivatelSkupina
            Dim tUzivatelSkupinaZamestnanci As tUzivatelSkupina

            ' Rights are rewritten only when a Prevadzka exists, its IdPrevadzky is non-empty and
            ' a group has a CisloSkupiny equal to it; in every other case the existing iPrava
            ' values are kept.
            If EditObjectZariadenie.Prevadzka IsNot Nothing Then
                Prevadzka = EditObjectZariadenie.Prevadzka
                PrevadzkaCis = Prevadzka.IdPrevadzky
                SkupinaPrevadzky = Nothing
                ' Fixed group found by LoginMeno; its Id is appended to the rights string below.
                tUzivatelSkupinaZamestnanci = EditUnitOfWork.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Zamestnanci s právom prezerania záznamov"))

                PraveSkupinyNadriadene = String.Empty

                If Not String.IsNullOrEmpty(PrevadzkaCis) Then
                    SkupinaPrevadzky = EditUnitOfWork.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("CisloSkupiny = ?", PrevadzkaCis))
                    '' ak je skupina
                    If SkupinaPrevadzky IsNot Nothing Then
                        If SkupinaPrevadzky.NadSkupina IsNot Nothing Then
                            ''Najskor vyhodnotime nadriadenu skupinu a potom cez rekrzivnu funkciu vyhodnotime vsetky nadradene skupiny
                            NacitajNadriadeneSkupiny(SkupinaPrevadzky)
                            PraveSkupinyNadriadene = NadriadeneSkupiny
                        End If
                        '' Vždy priradíme zamestnancov
                        PraveSkupinyNadriadene = PraveSkupinyNadriadene & ";" & tUzivatelSkupinaZamestnanci.Id
                        ' The same string is used for read, write and delete rights.
                        EditObjectZariadenie.iPravaRead = PraveSkupinyNadriadene
                        EditObjectZariadenie.iPravaWrite = PraveSkupinyNadriadene
                        EditObjectZariadenie.iPravaDelete = PraveSkupinyNadriadene

                        ''Automaticky pri zmene 
                        For Each tPrehliadka As tUtzPrehliadka In EditObjectZariadenie.UtzPrehliadkyZariadenia
                            tPrehliadka.iPravaRead = PraveSkupinyNadriadene
                            tPrehliadka.iPravaWrite = PraveSkupinyNadriadene
                            tPrehliadka.iPravaDelete = PraveSkupinyNadriadene
                        Next
                    End If
                End If
            End If
        End If


        ' Always returns Dalej, so nothing in this method stops the save.
        Return OdpovedPredSaved.Dalej
    End Function

    ''' <summary>
    ''' Rekurzivne nacita vsetky nadriadene skupiny
    ''' </summary>
    ''' <param name="ltUzivatelSkupina"></param>
    ''' <remarks></remarks>
    Private Sub NacitajNadriadeneSkupiny(ByVal ltUzivatelSkupina As tUzivatelBase)
        ' Recursion ends at a Nothing group, at an empty Id, or at an Id already present, which
        ' prevents endless loops through circular NadSkupina links.
        If ltUzivatelSkupina IsNot Nothing Then
            Dim IdSkupiny As String = ltUzivatelSkupina.Id
            If Not String.IsNullOrEmpty(IdSkupiny) Then
                If Not NadriadeneSkupiny.Contains(IdSkupiny) Then
                    ' A semicolon is added only when the string already has content. For example,
                    ' "" becomes "A", then "A;B".
                    NadriadeneSkupiny = NadriadeneSkupiny & IIf(Not String.IsNullOrEmpty(NadriadeneSkupiny), ";", String.Empty).ToString() & IdSkupiny
                    ' Moves one level up the parent chain.
                    NacitajNadriadeneSkupiny(ltUzivatelSkupina.NadSkupina)
                Else
                    Return
                End If
            End If
        End If
    End Sub

End Class
