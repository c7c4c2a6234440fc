' Fills in missing access rights on equipment records and on inspections, but only when the shared
' application data reports the Rennolor installation. Each repair function opens its own unit of
' work and loads records whose read, write or delete rights field is null. It picks a reader group
' by the first characters of the equipment registration number and appends that group's id, or its
' chain of parent group ids, to all three rights fields. It saves each changed record and commits
' once at the end. The parent chain is gathered in the shared field NadriadeneSkupiny, which each
' loop iteration resets before PridajSkupinyDoPristupovychPrav fills it through the recursive
' NacitajNadriadeneSkupiny, so two such runs at the same time would mix their chains.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

''' <summary>
''' Upgrade step that, only for the Rennolor installation, gives reader groups read, write and
''' delete rights on equipment and inspections, chosen by registration-number prefix.
''' </summary>
Public Class KonverziaV886
    Inherits KonverzBase

    ''' <summary>
    ''' Holds the semicolon-separated group ids collected by NacitajNadriadeneSkupiny. It must be
    ''' empty before a new chain is built, because ids already in it both stay in the result and
    ''' stop the walk when met again.
    ''' </summary>
    Public Shared NadriadeneSkupiny As String = String.Empty

    Public Sub New(pvAplikaciaData As AplikaciaData)
        MyBase.New(pvAplikaciaData)
    End Sub

    ''' <summary>
    ''' Adds the single rule only when the list is still empty, so calling this again does not
    ''' register the rule twice.
    ''' </summary>
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Me.Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If
    End Sub

    ''' <summary>
    ''' Always returns True once the loop finishes, however many records were changed. An exception
    ''' from a lookup or a save ends the run before the commit.
    ''' </summary>
    Public Shared Function OpravitPristupovePravaNaZariadeniachRENNOLOR(ByVal lAplikaciaData As AplikaciaData) As Boolean

        ' The unit-of-work type is read from the shared app data and built by reflection with the
        ' app data as its constructor argument. The cast fails if that type is not a
        ' UnitOfWorkEcoSun.
        Dim oUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)

        ' A record is selected when any one of its three rights fields is null. Fields that
        ' already hold a value still get the new ids appended after a semicolon.
        Dim xpc As New XPCollectionSun(Of tZariadenie)(oUow, DevExpress.Data.Filtering.CriteriaOperator.Parse("PravaRead IS NULL Or PravaWrite IS NULL Or PravaDelete IS NULL"))
        Dim lIdString As String = String.Empty
        Dim lPravo As tUzivatelSkupina = Nothing

        For Each ltRecord In xpc

            lPravo = Nothing

            'Navrat premennej NadriadeneSkupiny na defaultnu hodnotu
            NadriadeneSkupiny = String.Empty

            If Not String.IsNullOrEmpty(ltRecord.EvidencneCislo) Then

                ' A registration number of one or two characters makes Substring throw, which
                ' aborts the whole run before CommitChanges.
                lIdString = ltRecord.EvidencneCislo.Substring(0, 3)

                ' The first three characters choose the group. For example, "EX-12" gives "EX-",
                ' which maps to Engine1MaintenanceReaders. A prefix that is not listed leaves
                ' lPravo as Nothing, so the record is skipped.
                Select Case lIdString

                    Case "SX-"
                        'tlakomerne mostiky
                        'PRESS -> TlakomerneMostiky
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PressMaintenanceReaders"))

                    Case "BX-"
                        'bodove zavarovacie stroje
                        'BODY -> BodoveZavarovacieStroje
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "BodyMaintenanceReaders"))

                    Case "PX-"
                        'Medzoperacna cistiaca linka na priprava povrchov PRI LEPENI
                        'PAINT -> PripravaPovrchov
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PaintMaintenanceReaders"))

                    Case "AX-"
                        'montazna linka
                        'ASSEMBLY -> Montazna linka
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "AssemblyMaintenanceReaders"))

                    Case "VX-" 'Handling zariadenia
                        'VPC -> HandlingZariadenia
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "VPCMaintenanceReaders"))

                    ' "EX-" and "EX1" both map to the first engine readers group.
                    Case "EX-", "EX1"
                        'motory EX-, EX1
                        'ENGINES->Motory  stare cislo EX-1
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))

                    Case "EX2"
                        'motory EX2
                        'ENGINES->Motory
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))

                    ' For "EXI" the fourth character decides. "EXII05" matches "EXII" and gives
                    ' Engine2MaintenanceReaders, while "EXI07" gives Engine1MaintenanceReaders.
                    Case "EXI"
                        'nove evidencne cisla
                        If ltRecord.EvidencneCislo.Substring(0, 4) = "EXII" Then
                            lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                        Else
                            lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                        End If

                End Select

                ' FindObject returns Nothing when no group has that login name, and the record is
                ' then left unchanged.
                If lPravo IsNot Nothing Then

                    PridajSkupinyDoPristupovychPrav(ltRecord, lPravo)

                    ' Save only queues the change in the unit of work. Nothing is written until
                    ' CommitChanges.
                    ltRecord.Save()
                End If

            End If

        Next

        ' A single commit after the loop means that a failure during the loop persists none of
        ' this function's changes.
        oUow.CommitChanges()

        Return True
    End Function
    ''' <summary>
    ''' Works the same way as the equipment repair, but takes the registration number from the
    ''' inspection's equipment instead of from the inspection itself.
    ''' </summary>
    Public Shared Function OpravitPristupovePravaNaPrehliadkachRENNOLOR(ByVal lAplikaciaData As AplikaciaData) As Boolean

        Dim oUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)

        Dim xpc As New XPCollectionSun(Of tPrehliadka)(oUow, DevExpress.Data.Filtering.CriteriaOperator.Parse("PravaRead IS NULL Or PravaWrite IS NULL Or PravaDelete IS NULL"))
        Dim lIdString As String = String.Empty
        Dim lPravo As tUzivatelSkupina = Nothing
        Dim ltZariadenie As tZariadenie = Nothing

        For Each ltRecord In xpc

            lPravo = Nothing

            'Navrat premennej NadriadeneSkupiny na defaultnu hodnotu
            NadriadeneSkupiny = String.Empty

            ' Inspections with no equipment, or whose equipment has an empty number, are skipped.
            ltZariadenie = ltRecord.Zariadenie

            If ltZariadenie IsNot Nothing AndAlso Not String.IsNullOrEmpty(ltZariadenie.EvidencneCislo) Then

                lIdString = ltZariadenie.EvidencneCislo.Substring(0, 3)

                Select Case lIdString

                    Case "SX-"
                        'tlakomerne mostiky
                        'PRESS -> TlakomerneMostiky
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PressMaintenanceReaders"))

                    Case "BX-"
                        'bodove zavarovacie stroje
                        'BODY -> BodoveZavarovacieStroje
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "BodyMaintenanceReaders"))

                    Case "PX-"
                        'Medzoperacna cistiaca linka na priprava povrchov PRI LEPENI
                        'PAINT -> PripravaPovrchov
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PaintMaintenanceReaders"))

                    Case "AX-"
                        'montazna linka
                        'ASSEMBLY -> Montazna linka
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "AssemblyMaintenanceReaders"))

                    Case "VX-" 'Handling zariadenia
                        'VPC -> HandlingZariadenia
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "VPCMaintenanceReaders"))

                    Case "EX-", "EX1"
                        'motory EX-, EX1
                        'ENGINES->Motory  stare cislo EX-1
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))

                    Case "EX2"
                        'motory EX2
                        'ENGINES->Motory
                        lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))

                    Case "EXI"
                        'nove evidencne cisla
                        If ltZariadenie.EvidencneCislo.Substring(0, 4) = "EXII" Then
                            lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                        Else
                            lPravo = oUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                        End If

                End Select

                If lPravo IsNot Nothing Then

                    PridajSkupinyDoPristupovychPrav(ltRecord, lPravo)

                    ltRecord.Save()
                End If

            End If

        Next

        oUow.CommitChanges()

        Return True
    End Function

    'vrati zoznam nadriadeny skupin v tvare a id v kolekcii oddelovane ; ("RootGroup; Press; PressManager")
    Public Shared Sub NacitajNadriadeneSkupiny(ltUzivatelSkupina As tUzivatelBase)

        ' Walks up the NadSkupina chain recursively and appends each Id to the shared field. The
        ' walk stops at a null group, an empty id, or an id already contained in the field.
        ' Contains is a substring test, so an id found inside a longer one already collected also
        ' ends the walk. This test also guards against cyclic parent links. For example, group A
        ' with parent B and grandparent C, starting from an empty field, yields "A", then "A;B",
        ' then "A;B;C".
        If ltUzivatelSkupina IsNot Nothing Then

            Dim lIdText As String = ltUzivatelSkupina.Id

            If Not String.IsNullOrEmpty(lIdText) AndAlso Not NadriadeneSkupiny.Contains(lIdText) Then
                ' IIf inserts the separator only when the field already holds something, so the
                ' first id gets no leading semicolon.
                NadriadeneSkupiny = $"{NadriadeneSkupiny}{IIf(Not String.IsNullOrEmpty(NadriadeneSkupiny), ";", String.Empty).ToString}{lIdText}"

                NacitajNadriadeneSkupiny(ltUzivatelSkupina.NadSkupina)

            Else
                Return
            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds the group's ids to the PravaRead, PravaWrite and PravaDelete fields by name, handling
    ''' each field separately. skupinaPP must not be Nothing, because its Id is read at once.
    ''' </summary>
    Public Shared Sub PridajSkupinyDoPristupovychPrav(ByRef newRecord As XPObjectObneDor, skupinaPP As tUzivatelSkupina)

        Dim lIdText As String = skupinaPP.Id

        ' A group with no parent contributes only its own id. A group with a parent contributes
        ' the whole chain, starting with its own id, provided the shared field was empty
        ' beforehand.
        If skupinaPP.NadSkupina IsNot Nothing Then

            NacitajNadriadeneSkupiny(skupinaPP)

            lIdText = NadriadeneSkupiny

        End If

        ' A non-null field keeps its value and gets ";" plus the ids appended, while a null field
        ' is simply set. For example, with Read "X", Write null and the chain "A;B", the result is
        ' Read "X;A;B" and Write "A;B".
        If newRecord.GetMemberValue("PravaRead") IsNot Nothing Then
            newRecord.SetMemberValue("PravaRead", $"{newRecord.GetMemberValue("PravaRead").ToString & ";" & lIdText}")
        Else
            newRecord.SetMemberValue("PravaRead", lIdText)
        End If

        If newRecord.GetMemberValue("PravaWrite") IsNot Nothing Then
            newRecord.SetMemberValue("PravaWrite", $"{newRecord.GetMemberValue("PravaWrite").ToString & ";" & lIdText}")
        Else
            newRecord.SetMemberValue("PravaWrite", lIdText)
        End If

        If newRecord.GetMemberValue("PravaDelete") IsNot Nothing Then
            newRecord.SetMemberValue("PravaDelete", $"{newRecord.GetMemberValue("PravaDelete").ToString & ";" & lIdText}")
        Else
            newRecord.SetMemberValue("PravaDelete", lIdText)
        End If

    End Sub


#Region "Pravidla pre overenie konzistentnosti udajov"
    'Kazde pravidlo je potrebne definovat v samostatnej triede
#Region "Pravidlo: <RENNOLOR-1>"
    ''' <summary>
    ''' Registered by InicializaciaPravidiel. It runs both repairs during the upgrade.
    ''' </summary>
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo
        ' konštruktor ...
        '-----------------------------------------------------------------------------------
        ' Meno:  New
        '-----------------------------------------------------------------------------------
        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            ' Marks the rule as a check with a critical error type. Its message comes from a
            ' resource formatted with KonvertorName.
            Druh = eDruhKonverzie.Kontrola
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ' implementacia metod pre validacnu a konverznu cast kontroly/konverzie
#Region "Implementacia:  KonvertujPodlaPravidiel"
        '-----------------------------------------------------------------------------------
        ' Meno:  Validacia
        '-----------------------------------------------------------------------------------
        Public Overrides Function Validacia() As Boolean
            ' Reports no validation problem, so the outcome depends only on Konvertuj.
            Return True
        End Function

        '-----------------------------------------------------------------------------------
        ' Meno:  Konvertuj
        '-----------------------------------------------------------------------------------
        Public Overrides Function Konvertuj() As Boolean
            ' Installations other than Rennolor return True without touching any data. For
            ' Rennolor, both repairs run regardless of each other's result, and because both
            ' return True, lLadka ends up True. The cast on the next line throws if oAplikaciaData
            ' is not an AplikaciaDataEcosun.
            Dim lLadka As Boolean = False
            'Zoznam princípov prevodu:
            '    PRESS -> TlakomerneMostiky
            '    BODY -> BodoveZavarovacieStroje
            '    PAINT -> PripravaPovrchov
            '    ASSEMBLY -> Montazna linka
            '    VPC -> HandlingZariadenia
            '    ENGINES->Motory  stare cislo EX-1

            If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Rennolor Then

                If KonverziaV886.OpravitPristupovePravaNaZariadeniachRENNOLOR(oAplikaciaData) Then lLadka = True

                If KonverziaV886.OpravitPristupovePravaNaPrehliadkachRENNOLOR(oAplikaciaData) Then lLadka = True

            Else
                lLadka = True
            End If

            Return lLadka
        End Function

#End Region

    End Class
#End Region
#End Region
End Class
