' Builds the CRM print catalogue and gathers the records a chosen report prints. NaplnZoznam
' registers a root entry, then group headers under it, then report entries under each header.
' Whole groups or single reports are switched on by flags in the shared application data or by the
' type of the panel currently open, and the base class is called last.
' PripravKolekciuOznacenychZaznamov is shared, so it uses none of that instance state. From a unit
' of work, the print parameters and the picked tree item, it returns tWfs records, either from the
' grid's selected rows or from a query.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' CRM variant of the print-list object; it adds its own tree rows on top of what TlacakObjekt
''' handles.
''' </summary>
Public Class TlacakObjektCrm : Inherits TlacakObjekt

    ''' <summary>
    ''' Tags this print list as belonging to the CRM application, as opposed to the other
    ''' eAplikaciaTyp values.
    ''' </summary>
    Public Overrides Function Aplikacia() As eAplikaciaTyp
        Return eAplikaciaTyp.Crm
    End Function

    ''' <summary>
    ''' Fixed identifying name returned for this print object, equal to the class name.
    ''' </summary>
    Public Overrides ReadOnly Property NazovObjektu() As String
        Get
            Return "TlacakObjektCrm"
        End Get
    End Property

    ''' <summary>
    ''' All four arguments are passed straight to TlacakObjekt unchanged; this class keeps no state
    ''' of its own.
    ''' </summary>
    Public Sub New(ByVal lpTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal kohoRozbalit As Integer, ByVal lAkuVlastnuZostavu As String, ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
    End Sub

    ''' <summary>
    ''' Numbering rule kept throughout: the root is 1 with parent 0, each header has parent 1, and a
    ''' report id is its header id times ten plus a running digit, e.g. 8502 = 850 * 10 + 2. Ids
    ''' must stay unique because same-titled rows are told apart only by number.
    ''' </summary>
    Public Overrides Sub NaplnZoznam()
        ' Left as Nothing, so every row that passes akoZapnutSunEvent gets the same value as the
        ' rows that pass Nothing directly.
        Dim akoZapnutSunEvent As AkoZapnutGridove = Nothing
        ' The only non-Nothing setting actually handed to a row; it goes to report 9201 alone and
        ' asks for the week range of records.
        Dim akoZapnutJedenTeden As New AkoZapnutGridove(eAkeZaznamyGridu.Tyzden, True, True)
        Dim akoZapnutVsetaVyberkaEvent As New AkoZapnutGridove(eAkeZaznamyGridu.Vybrane, False, False)

        ' Root of the tree (id 1, parent 0). Its trailing space is part of the title text.
        pridajRiadok("Reporty ", String.Empty, 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Nic, "")
        ' Group headers pass TlacakBaseEmpty for both printer types and Nothing for the setting,
        ' so they only group the report rows below them; their last-but-four argument is 1, while
        ' report rows pass 2.
        pridajRiadok("Organizacie", String.Empty, 810, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOrganizacia), False, 1, Nothing, eTypStav.Nic, "")
        ' Report row: TlacakCrm1 prints it, TlacakEcoSunZGridu is the second type, and
        ' uPanelGridOrganizacia is the grid panel it is tied to, the same panel as its header.
        pridajRiadok("Opis organizácie", String.Empty, 8101, 810, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridOrganizacia), False, 2, Nothing, eTypStav.Nic, "")
        '---------------------------------------------------------------------------------
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Brarotor Then
            ' Header and its two reports exist only when the Brarotor flag is set; otherwise ids
            ' 820 to 8202 are never registered.
            pridajRiadok("Vyťaženosť obrazoviek", String.Empty, 820, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridMedialneVysielanie), False, 1, Nothing, eTypStav.Nic, "")
            pridajRiadok("Vyťaženosť obrazoviek", String.Empty, 8201, 820, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridMedialneVysielanie), False, 2, Nothing, eTypStav.Nic, "")
            pridajRiadok("Vyťaženosť obrazoviek podľa dátumu", String.Empty, 8202, 820, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridMedialneVysielanie), False, 2, Nothing, eTypStav.Nic, "")
        End If
        pridajRiadok("Pošta", String.Empty, 830, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPosta), False, 1, Nothing, eTypStav.Nic, "")
        pridajRiadok("Poštový hárok", String.Empty, 8301, 830, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridPosta), False, 2, Nothing, eTypStav.Nic, "")
        pridajRiadok("Registratúrny denník organizácie", String.Empty, 8302, 830, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridPosta), False, 2, Nothing, eTypStav.Nic, "")

        pridajRiadok("Pošta mailing", String.Empty, 840, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPostMailingVyber), False, 1, Nothing, eTypStav.Nic, "")
        pridajRiadok("Adresné štítky", String.Empty, 8401, 840, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridPostMailingVyber), False, 2, Nothing, eTypStav.Nic, "")
        '---------------------------------------------------------------------------------
        pridajRiadok("Prípady", String.Empty, 850, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridProjekt), False, 1, Nothing, eTypStav.Nic, "")
        ' Several project reports pass eTypStav.MaVlastne instead of eTypStav.Nic, so they differ
        ' from their neighbours in that argument only.
        pridajRiadok("Opis projektu", String.Empty, 8501, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
        pridajRiadok("Pracovný list", String.Empty, 8502, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
        ' The same title is used again as 8513 under Qualatra. The two are told apart by
        ' number, so neither number may be reused.
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Dorlerix Then
            pridajRiadok("Odovzdávací protokol", String.Empty, 8503, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.Nic, "")
        End If
        ' The only row printed by TlacakZakazkyZaporneStavy, and it pairs it with TlacakBaseEmpty
        ' as the second type instead of TlacakEcoSunZGridu.
        pridajRiadok("Zákazky s nevráteným tovarom", String.Empty, 8504, 850, GetType(TlacakZakazkyZaporneStavy), GetType(TlacakBaseEmpty), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.Nic, "")
        pridajRiadok("Servisná zákazka", String.Empty, 8505, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
        ' Unlike most project reports, this one passes TlacakBaseEmpty as the second type.
        pridajRiadok("Reklamačný protokol", String.Empty, 8506, 850, GetType(TlacakCrm1), GetType(TlacakBaseEmpty), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.AldeRix Then
            ' Exists only under the AldeRix flag.
            pridajRiadok("Nosiče ako HTML", String.Empty, 8507, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.Nic, "")
        End If
        ' Registers 8508, 8510 and 8511 only when the Obrefen flag is set.
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Obrefen Then 'mame tlace uz voci databaze
            ' Under Obrefen the numbers jump from 8508 to 8510 and 8511. 8509 belongs to the
            ' ElveNix report added below.
            pridajRiadok("Servisný protokol", String.Empty, 8508, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
            pridajRiadok("Inštalačný protokol", String.Empty, 8510, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
            pridajRiadok("Odinštalačný protokol", String.Empty, 8511, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
        End If
        ' 8509 depends on ElveNix alone, independently of the Obrefen block above.
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.ElveNix Then
            pridajRiadok("Montážny List", String.Empty, 8509, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
        End If
        ' Both Qualatra reports, 8512 and 8513, appear together or not at all.
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Qualatra Then
            pridajRiadok("Zákazkový list", String.Empty, 8512, 850, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
            pridajRiadok("Odovzdávací protokol", String.Empty, 8513, 850, GetType(TlacakCrm1), GetType(TlacakBaseEmpty), akoZapnutSunEvent, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.MaVlastne, "")
        End If
        '---------------------------------------------------------------------------------
        pridajRiadok("Úlohy", String.Empty, 860, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUloha), False, 1, Nothing, eTypStav.Nic, "")
        pridajRiadok("Opis úlohy", String.Empty, 8601, 860, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridUloha), False, 2, Nothing, eTypStav.Nic, "")
        pridajRiadok("Zoznam úloh", String.Empty, 8602, 860, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridUloha), False, 2, Nothing, eTypStav.Nic, "")
        pridajRiadok("Aktivity", String.Empty, 8603, 860, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridUloha), False, 2, Nothing, eTypStav.Nic, "")
        pridajRiadok("Nortaria-servisný záznam", String.Empty, 8604, 860, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridUloha), False, 2, Nothing, eTypStav.Nic, "")
        pridajRiadok("Hotlist", String.Empty, 8605, 860, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridUloha), False, 2, Nothing, eTypStav.Nic, "")
        ' Passes Nothing for the setting and TlacakBaseEmpty as second type, like the other
        ' calendar-style rows.
        pridajRiadok("Kalendár po zodpovedných", String.Empty, 8606, 860, GetType(TlacakCrm1), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUloha), False, 2, Nothing, eTypStav.Nic, "")
        '---------------------------------------------------------------------------------
        pridajRiadok("Zariadenia", String.Empty, 870, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenie), False, 1, Nothing, eTypStav.Nic, "")
        pridajRiadok("Štítky_Zariadení 38 x 25", String.Empty, 8701, 870, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridZariadenie), False, 2, Nothing, eTypStav.Nic, "")
        pridajRiadok("Štítky_Zariadení A4", String.Empty, 8702, 870, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridZariadenie), False, 2, Nothing, eTypStav.Nic, "")
        '---------------------------------------------------------------------------------
        pridajRiadok("Práce", String.Empty, 880, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPraca), False, 1, Nothing, eTypStav.Nic, "")
        'Tlače pri práci závisia od typu zostavy - NESMÚ SA MEŇIT!!!!!!!!
        pridajRiadok("Výkaz_práce_po_zamestnancoch", String.Empty, 8801, 880, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridPraca), False, 2, Nothing, eTypStav.MaVlastne, "")
        pridajRiadok("Výkaz_práce_po_organizáciách", String.Empty, 8802, 880, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridPraca), False, 2, Nothing, eTypStav.MaVlastne, "")
        pridajRiadok("Výkaz_práce_po_vozidlách", String.Empty, 8803, 880, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridPraca), False, 2, Nothing, eTypStav.MaVlastne, "")
        pridajRiadok("Výkaz_práce_po_faktúrach", String.Empty, 8804, 880, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridPraca), False, 2, Nothing, eTypStav.MaVlastne, "")
        '---------------------------------------------------------------------------------
        If Panel?.GetType().Equals(GetType(uPanelGridVyjazd)) Then
            pridajRiadok("Výjazdy", String.Empty, 890, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVyjazd), False, 1, Nothing, eTypStav.Nic, "")
            pridajRiadok("Štvrťročný prehľad výjazdov pre účtovníka", String.Empty, 8901, 890, GetType(TlacakCrm1), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVyjazd), False, 2, Nothing, eTypStav.Nic, "")
            pridajRiadok("Ročný prehľad výjazdov", String.Empty, 8902, 890, GetType(TlacakCrm1), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVyjazd), False, 2, Nothing, eTypStav.Nic, "")
        End If
        '---------------------------------------------------------------------------------

        '---------Wfs-------------------------------------------
        If Panel?.GetType().Equals(GetType(uPanelGridWfs)) Then
            ' Shown only when the open panel is exactly uPanelGridWfs. Both Wfs rows pass 4 where
            ' other groups pass 1 and 2.
            pridajRiadok("PDF Tlač", String.Empty, 900, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridWfs), False, 4, Nothing, eTypStav.Nic, "")
            pridajRiadok("PDF prílohy z dokladov", String.Empty, 9001, 900, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridWfs), False, 4, Nothing, eTypStav.Nic, "")
        End If

        '-----------------------------------------OOPP-------------------------------------------------------
        pridajRiadok("Osobné ochranné pracovné prostriedky", String.Empty, 910, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyProstriedok), False, 1, Nothing, eTypStav.Nic, "")
        ' The OOPP reports are printed by TlacakOopp instead of TlacakCrm1, and only 9102 carries
        ' TlacakEcoSunZGridu.
        pridajRiadok("Evidenčná karta pridelených OOPP", String.Empty, 9101, 910, GetType(TlacakOopp), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyProstriedok), False, 2, Nothing, eTypStav.Nic, "")
        pridajRiadok("Prideľovací protokol OOPP", String.Empty, 9102, 910, GetType(TlacakOopp), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridPracovnyProstriedok), False, 2, Nothing, eTypStav.Nic, "")
        '---------------------------------------------------------------------------------
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.TS Then
            pridajRiadok("Denný plán", String.Empty, 920, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDennyPlan), False, 1, Nothing, eTypStav.Nic, "")
            ' Gets the week-range setting from akoZapnutJedenTeden, unlike every other report.
            pridajRiadok("Výkaz plánovania", String.Empty, 9201, 920, GetType(TlacakCrm1), GetType(TlacakBaseEmpty), akoZapnutJedenTeden, GetType(uPanelGridDennyPlan), False, 2, Nothing, eTypStav.Nic, "")
        End If
        ' ------ OBREFEN -------------------------------------
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Obrefen Then
            ' The only header that passes TlacakEcoSunZGridu as second type instead of
            ' TlacakBaseEmpty.
            pridajRiadok("Návrh zmluvy", String.Empty, 930, 1, GetType(TlacakBaseEmpty), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridNavrhyZmluv), False, 1, Nothing, eTypStav.Nic, "")
            pridajRiadok("Zmluva o prenájme zariadenia", String.Empty, 9301, 930, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridNavrhyZmluv), False, 2, Nothing, eTypStav.Nic, "")
            pridajRiadok("Servisná zmluva", String.Empty, 9302, 930, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridNavrhyZmluv), False, 2, Nothing, eTypStav.Nic, "")
            ' Contracts (950) sit under the same Obrefen flag as contract proposals (930), so
            ' both groups appear or disappear together.
            pridajRiadok("Zmluvy", String.Empty, 950, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZmluvy), False, 1, Nothing, eTypStav.Nic, "")
            pridajRiadok("Dodatok ku zmluve", String.Empty, 9501, 950, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridZmluvy), False, 2, Nothing, eTypStav.Nic, "")
        End If
        '------ Žiadanky -------------------------------------
        pridajRiadok("Žiadanky", String.Empty, 940, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZiadanka), False, 1, Nothing, eTypStav.Nic, "")
        ' Registered unconditionally, like the other groups outside the flag and panel checks.
        pridajRiadok("Žiadanka", String.Empty, 9401, 940, GetType(TlacakCrm1), GetType(TlacakEcoSunZGridu), akoZapnutSunEvent, GetType(uPanelGridZiadanka), False, 2, Nothing, eTypStav.Nic, "")

        ' Called after every row is added, so the base class works on the complete list built
        ' above.
        MyBase.NaplnZoznam()
    End Sub

    '------------zoznam objektov na tlač--------------
    Public Shared Function PripravKolekciuOznacenychZaznamov(ByVal Uow As UnitOfWorkEcoSun, ByVal oTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun
        Dim oKolekcia As XPCollectionSun
        Dim myFilter As CriteriaOperator = Nothing

        Dim myType As Type
        Dim oSelectedRows As Integer()
        Dim oZaznam As tWfs
        Dim hlp As tWfs = Nothing

        ' The selection branch runs only when a panel is set and its exact runtime type equals the
        ' panel type the tree item is allowed for; any other case falls through to the query
        ' branch.
        If oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso
            oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso
            oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso
            oTlacakParametreEcoSun.Panel.GetType() = oTlacakTree.PovolenyGridPanel Then

            myType = GetType(tWfs)
            ' Collection starts for tWfs and is filled one record at a time from the grid below.
            oKolekcia = New XPCollectionSun(Uow, myType, False)

            ' Row handles of the rows the user marked in the grid view.
            oSelectedRows = oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows
            ' With nothing marked, the array is grown to one slot holding the focused row, so a
            ' single current row still prints.
            If oSelectedRows.Count = 0 Then
                ReDim Preserve oSelectedRows(0)
                oSelectedRows(0) = oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle
            End If

            ' Order of the collection follows the order of the handles in oSelectedRows.
            For Each iSelectedRow In oSelectedRows
                ' Rows that are not tWfs or have no data come back as Nothing through CType and
                ' are skipped by the check below.
                oZaznam = CType(oTlacakParametreEcoSun.Panel.GridView.GetRow(iSelectedRow), tWfs)
                If oZaznam IsNot Nothing Then
                    ' Looks the record up again by Oid in the passed unit of work, so the added
                    ' object belongs to Uow rather than to the grid's own data source.
                    hlp = Uow.FindObject(Of tWfs)(
                        CriteriaOperator.Parse("Oid = ?", oZaznam.Oid))
                    oKolekcia.Add(hlp)
                End If
            Next
        Else
            ' Tree item 201 loads every tWfs with no filter.
            If oTlacakTree.Index = 201 Then
                myFilter = Nothing
            Else
                ' Tree item 202 keeps only records whose Parametre.VynimkaStudent condition holds;
                ' every other index also loads without a filter.
                If oTlacakTree.Index = 202 Then
                    'Student
                    myFilter = CriteriaOperator.Parse("Parametre.VynimkaStudent")
                Else
                    myFilter = Nothing
                End If
            End If
            myType = GetType(tWfs)
            ' Query collection over tWfs with the chosen filter and an empty sort array, so no
            ' sort order is requested.
            oKolekcia = New XPCollectionSun(Uow, myType, myFilter, (New SortProperty() {}))
        End If
        ' Returned collection comes from whichever branch ran; in the selection branch it can hold
        ' fewer records than rows selected, since empty rows are skipped.
        Return oKolekcia
    End Function
End Class
