' Edit form for tZariadenie records. The parameterised constructor runs a licence-count check
' before it sets the bar colour. BeforeSave does three things. It generates missing
' DefiniciePrehliadok from the catalogue plans of the object's tSkupinaVtz. It creates
' tTechnickyParameter rows from the catalogue when the object has none. When OBVAFEN is on, it
' builds a rights string and writes it to the object and its PrehliadkyZariadenia. It gets the
' parent-group part of that string by calling NacitajNadriadeneSkupiny, which fills the shared
' field NadriadeneSkupiny before BeforeSave reads it.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Vtz
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Komponenty
Imports ObneDor.Fw.Base.Pomocne

Namespace EcoSun.Win.Vtz
Public Class EditZariadenieBase
    ''' <summary>
    ''' Semicolon-separated list of group Ids, filled only by NacitajNadriadeneSkupiny. The shown
    ''' code never clears it, so a later BeforeSave on the same form adds to what an earlier one
    ''' left here.
    ''' </summary>
    Public NadriadeneSkupiny As String = String.Empty


#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths

''' <summary>
''' Typed view of EditObject that BeforeSave uses for the fields shared by all tZariadenie subtypes.
''' </summary>
Public ReadOnly Property EditObjectZariadenie As tZariadenie
        Get
            Return EditObject
        End Get
    End Property

#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Outside design mode, LicenciaPocet is given a limit of 50 and a filter on tZariadenie (Vtz =
    ''' 1 and PolozkaVtz not equal to 1). If it returns False, the constructor exits early.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not Systemove.IsDesignMode Then
            Dim pocetlimit As Integer = 50
#Disable Warning BC42016 ' Konverzia z typu "String" na typ "Integer".
            If Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tZariadenie), "AppVtzLimitZar", Me, "AppVtzDemo", pocetlimit, CriteriaOperator.Parse("Vtz = 1 AND (PolozkaVtz IS NULL OR PolozkaVtz <> 1)")) Then
#Enable Warning BC42016 ' Konverzia z typu "String" na typ "Integer".
                Exit Sub
            End If
        End If
        ' Reached only in design mode or after the licence check passes, so a failed check leaves
        ' the default bar colour.
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorZariadenie
    End Sub
    ''' <summary>
    ''' Runs three independent steps in order and returns OdpovedPredSaved.OK on every path, so it
    ''' never blocks the save.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
        Dim druhVtz As EnumDruhVTZ = EditObjectZariadenie.DruhVtz

        ' Definitions are handled only for objects with a DatumZaradenia set (not Date.MinValue)
        ' and a DruhVtz other than 20.
        If EditObjectZariadenie.DatumZaradenia <> Date.MinValue Then
            If druhVtz <> 20 Then
                Dim PrehliadkyColl As XPCollectionSun = Nothing
                ' Each DruhVtz code is cast to its own subtype to reach DefiniciePrehliadok. For a
                ' code not listed here, PrehliadkyColl stays Nothing.
                Select Case druhVtz
                    Case 10
                        PrehliadkyColl = CType(EditObject, tVtzZariadenieDraha).DefiniciePrehliadok
                    Case 31
                        PrehliadkyColl = CType(EditObject, tVtzZariadenieHydrant).DefiniciePrehliadok
                    Case 70
                        PrehliadkyColl = CType(EditObject, tVtzZariadenieNezaradene).DefiniciePrehliadok
                    Case 30
                        PrehliadkyColl = CType(EditObject, tVtzZariadeniePHP).DefiniciePrehliadok
                    Case 40
                        PrehliadkyColl = CType(EditObject, tVtzZariadeniePlynove).DefiniciePrehliadok
                    Case 50
                        PrehliadkyColl = CType(EditObject, tVtzZariadenieTlakove).DefiniciePrehliadok
                    Case 32
                        PrehliadkyColl = CType(EditObject, tVtzPoziarnyUzaver).DefiniciePrehliadok
                    Case 60
                        PrehliadkyColl = CType(EditObject, tVtzZariadenieZdvihacie).DefiniciePrehliadok
                    Case 80
                        PrehliadkyColl = CType(EditObject, tVtzZariadenieKalibracia).DefiniciePrehliadok
                End Select
                ' Copies the subtype's collection into a typed collection in the same session so
                ' it can be enumerated as tDefiniciaPrehliadky.
                Dim LPrehliadky As New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, PrehliadkyColl)
                Dim LDefinicie As New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, False)
                ' Only definitions not marked deleted are counted, so an object whose definitions
                ' were all deleted in this edit gets regenerated ones.
                For Each EPrehliadka As tDefiniciaPrehliadky In LPrehliadky
                    If Not EPrehliadka.IsDeleted Then
                        LDefinicie.Add(EPrehliadka)
                    End If

                Next
                If LDefinicie.Count = 0 Then
                    ' genreprezentacia planov
                    Dim ESkupines As tSkupinaVtz = TryCast(CType(EditObject, tZariadenie).Skupina, tSkupinaVtz)
                    If ESkupines IsNot Nothing Then
                        Dim Plany As XPCollectionSun
                        ' Generation needs a catalogue plan for the same DruhVtz and the object's
                        ' group. For example, DruhVtz 30 with two matching tCisDefiniciePrehliadky
                        ' rows leads to the call with "ZariadeniePHP". With zero matches, nothing
                        ' is generated.
                        Plany = New XPCollectionSun(EditObject.Session, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz.Oid = ?", druhVtz, ESkupines.Oid))
                        If Plany.Count > 0 Then
                            ' Uses the same code-to-subtype mapping as above. The string argument
                            ' names the subtype whose definitions are generated.
                            Select Case druhVtz
                                Case 10
                                    SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieDraha", CType(CType(EditObject, tVtzZariadenieDraha), tZariadenie).Skupina, CType(EditObject, tVtzZariadenieDraha).DefiniciePrehliadok)
                                Case 31
                                    SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieHydrant", CType(CType(EditObject, tVtzZariadenieHydrant), tZariadenie).Skupina, CType(EditObject, tVtzZariadenieHydrant).DefiniciePrehliadok)
                                Case 70
                                    SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieNezaradene", CType(CType(EditObject, tVtzZariadenieNezaradene), tZariadenie).Skupina, CType(EditObject, tVtzZariadenieNezaradene).DefiniciePrehliadok)
                                Case 30
                                    SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadeniePHP", CType(CType(EditObject, tVtzZariadeniePHP), tZariadenie).Skupina, CType(EditObject, tVtzZariadeniePHP).DefiniciePrehliadok)
                                Case 40
                                    SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadeniePlynove", CType(CType(EditObject, tVtzZariadeniePlynove), tZariadenie).Skupina, CType(EditObject, tVtzZariadeniePlynove).DefiniciePrehliadok)
                                Case 50
                                    SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieTlakove", CType(CType(EditObject, tVtzZariadenieTlakove), tZariadenie).Skupina, CType(EditObject, tVtzZariadenieTlakove).DefiniciePrehliadok)
                                Case 32
                                    SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "PoziarnyUzaver", CType(CType(EditObject, tVtzPoziarnyUzaver), tZariadenie).Skupina, CType(EditObject, tVtzPoziarnyUzaver).DefiniciePrehliadok)
                                Case 60
                                    SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieZdvihacie", CType(CType(EditObject, tVtzZariadenieZdvihacie), tZariadenie).Skupina, CType(EditObject, tVtzZariadenieZdvihacie).DefiniciePrehliadok)
                                Case 80
                                    SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieKalibracia", CType(CType(EditObject, tVtzZariadenieKalibracia), tZariadenie).Skupina, CType(EditObject, tVtzZariadenieKalibracia).DefiniciePrehliadok)
                            End Select
                        End If
                    End If
                End If
            End If
        End If

        Dim DruhParametra As tDruhTechnickehoParametra = EditObjectZariadenie.DruhTechnickehoParametra
        Dim TPC As New XPCollectionSun(Of tCisTechnickyParameter)

        ' Parameters are created only when a DruhTechnickehoParametra is chosen and the object has
        ' no TechnickeParametre yet. This keeps repeated saves from duplicating rows.
        If Not DruhParametra Is Nothing AndAlso EditObjectZariadenie.TechnickeParametre.Count = 0 Then
            ' For DruhVtz 20, the catalogue is also filtered by the TypZariadeniaElektricke of the
            ' tVtzZariadenieElektricke subtype.
            If druhVtz = 20 Then
                TPC = New XPCollectionSun(Of tCisTechnickyParameter)(EditUnitOfWork, CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND DruhTechnickehoParametra = ?", druhVtz, DirectCast(EditObject, tVtzZariadenieElektricke).TypZariadeniaElektricke, EditObjectZariadenie.DruhTechnickehoParametra))
            Else
                TPC = New XPCollectionSun(Of tCisTechnickyParameter)(EditUnitOfWork, CriteriaOperator.Parse("DruhVtz = ? AND DruhTechnickehoParametra = ?", druhVtz, EditObjectZariadenie.DruhTechnickehoParametra))
            End If

            Dim TP As tTechnickyParameter
            ' Numbers the new rows from 1 in catalogue enumeration order. Three catalogue rows get
            ' iPoradieRiadku 1, 2 and 3.
            Dim PoradieRiadku As Integer = 0
            For Each cis As tCisTechnickyParameter In TPC
                ' Each row is created in EditUnitOfWork and linked through Zariadenie, so it is
                ' committed together with the edited object.
                TP = New tTechnickyParameter(CType(EditUnitOfWork, UnitOfWorkEcoSun))
                PoradieRiadku += 1
                TP.iPoradieRiadku = PoradieRiadku
                TP.Nazov = cis.Nazov
                TP.Hodnota = cis.Hodnota
                TP.MernaJednotka = cis.MernaJednotka
                TP.Zariadenie = EditObjectZariadenie
            Next

        End If

        ' Rights are set from the site's user groups only when OBVAFEN is on.
        If AplikaciaData.SpolocneAppData.OBVAFEN Then
            ' Rights are derived from the Prevadzka's IdPrevadzky, which is matched against
            ' tUzivatelSkupina.CisloSkupiny. Without a Prevadzka, or with an empty id or no
            ' matching group, nothing is changed.
            If EditObjectZariadenie.Prevadzka IsNot Nothing Then
                Dim EPrevadzka As tPrevadzka = EditObjectZariadenie.Prevadzka
                Dim CisloSkupiny As String = EPrevadzka.IdPrevadzky
                Dim GSkup As tUzivatelSkupina = Nothing
                ' A fixed group looked up by LoginMeno. Its Id is appended to every rights string
                ' built below.
                Dim SkupinaOtvorSP As tUzivatelSkupina = EditUnitOfWork.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Zamestnanci s právom prezerania záznamov"))
                Dim PravaZariadenie As String = String.Empty
                If Not String.IsNullOrEmpty(CisloSkupiny) Then
                    GSkup = EditUnitOfWork.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("CisloSkupiny = ?", CisloSkupiny))
                    If Not GSkup Is Nothing Then
                        ' The walk starts at GSkup itself, so its own Id comes first, followed by
                        ' its parents. If GSkup has no NadSkupina, PravaZariadenie stays empty.
                        If GSkup.NadSkupina IsNot Nothing Then
                            NacitajNadriadeneSkupiny(GSkup)
                            PravaZariadenie = NadriadeneSkupiny
                        End If
                        ' Example: group A with parent B and fixed group S gives "A;B;S". A group
                        ' with no parent gives ";S".
                        PravaZariadenie &= ";" & SkupinaOtvorSP.Id
                        EditObjectZariadenie.iPravaRead = PravaZariadenie
                        EditObjectZariadenie.iPravaWrite = PravaZariadenie
                        EditObjectZariadenie.iPravaDelete = PravaZariadenie
                        ' Inspections get exactly the same read, write and delete string as the
                        ' object itself.
                        For Each EPrehliadka As tPrehliadka In EditObjectZariadenie.PrehliadkyZariadenia

                            EPrehliadka.iPravaRead = PravaZariadenie
                            EPrehliadka.iPravaWrite = PravaZariadenie
                            EPrehliadka.iPravaDelete = PravaZariadenie
                        Next
                    End If

                End If
            End If
        End If

        Return OdpovedPredSaved.OK
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

    End Function

    ''' <summary>
    ''' Walks up the NadSkupina chain recursively, appending each Id once. It stops at Nothing, at
    ''' an empty Id, or at an Id the list already contains; the last case also ends a chain that
    ''' loops back on itself.
    ''' </summary>
    Private Sub NacitajNadriadeneSkupiny(ByVal ltUzivatelSkupina As tUzivatelBase)
        If ltUzivatelSkupina Is Nothing Then
            Return
        Else
            Dim Id As String = ltUzivatelSkupina.Id
            If Not String.IsNullOrEmpty(Id) Then
                ' The check runs against the whole accumulated string, so an Id already recorded
                ' by an earlier call on this form also ends the walk.
                If Not NadriadeneSkupiny.Contains(Id) Then
                    ' Adds a separator only when the list is non-empty. Starting from empty, Id A
                    ' gives "A", and then B gives "A;B".
                    NadriadeneSkupiny &= IIf(Not String.IsNullOrEmpty(NadriadeneSkupiny), ";", String.Empty).ToString + Id
                    NacitajNadriadeneSkupiny(ltUzivatelSkupina.NadSkupina)
                Else
                    Exit Sub
                End If
            End If
        End If

    End Sub
End Class
End Namespace
