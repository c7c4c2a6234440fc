' A partial print dialog that shows optional filter controls and prints warehouse card reports.
' Each ZapniViditelnost method makes one layout item visible and, where needed, fills its editor
' from an XPQuery on the shared Uow. On print, Tlac validates the input, picks the collection type
' through DajTypKolekcie, builds MainCollection and, after the base print succeeds, chooses a
' report layout from the parent index of the selected oTlacakTree node. ChcemPridatVlastne maps
' the same indexes to the same report names for custom layouts, so the two mappings must be kept
' in step.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo

Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakKarta
    Inherits TlacakSelneRix


#Region "Privatne premenne"

#End Region


#Region "Privatne metody"
    ''' <summary>
    ''' Shows the period lookup and fills it from the application's current period. The application
    ''' year is passed as an extra argument only when that year is not a calendar year.
    ''' </summary>
    Private Sub ZapniViditelnostVyberuMesiacovObdobie()
        Call {LayoutControlItemLookupObdobie}.SetVisibility(True, True)

        If oAplikaciaWin.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(obdobiaTable, BLookUpEditObdobie, oAplikaciaWin.ROT.Obdobie, False)
        Else
            SpolFun.NastavObdobia(obdobiaTable, BLookUpEditObdobie, oAplikaciaWin.ROT.Obdobie, False, oAplikaciaWin.ROT.AppRok)
        End If
    End Sub

    Private Sub ZapniViditelnostMoznostiVyberuZGridu()
        Call {BLayoutControlItemVyberZGridu}.SetVisibility(True, True)
    End Sub

    Private Sub ZapniViditelnostVyberuSkladov()
        Call {BLayoutControlSklady}.SetVisibility(True, True)

        ' Only warehouses with a non-empty Cislo are offered, sorted by Cislo. The combo is bound
        ' with the CisloNazov and Oid members.
        Dim qS = (From s As tSklad In New XPQuery(Of tSklad)(Uow) Where Not String.IsNullOrEmpty(s.Cislo) Order By s.Cislo)
        SpolFun.BindCheckedComboBox(BCheckedComboBoxSklady, qS, "CisloNazov", "Oid", Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Both date edits start disabled. Only BCheckEditPouzitOdDoDatumy_CheckedChanged turns them
    ''' on, so the explicit range is opt-in.
    ''' </summary>
    Private Sub ZapniViditelnostDatumyOdDo()
        Call {layPouzitOdDoDatumy, layDatumOd, layDatumDo}.SetVisibility(True, True)
        BDateEditDatumOd.Enabled = False
        BDateEditDatumDo.Enabled = False
    End Sub

    ''' <summary>
    ''' The date range and the period lookup are mutually exclusive. Checking the box enables both
    ''' dates and disables the period lookup, and unchecking reverses this, so only one way of
    ''' limiting the time span is editable at once.
    ''' </summary>
    Private Sub BCheckEditPouzitOdDoDatumy_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPouzitOdDoDatumy.CheckedChanged
        Dim jeZapnutePouzitOdDoDatumy As Boolean = DajJeZapnutePouzitDatumOdDo()
        BDateEditDatumOd.Enabled = jeZapnutePouzitOdDoDatumy
        BDateEditDatumDo.Enabled = jeZapnutePouzitOdDoDatumy
        BLookUpEditObdobie.Enabled = Not jeZapnutePouzitOdDoDatumy
    End Sub

    Private Sub ZapniViditelnostTypPohybov()
        Call {layTypPohybu}.SetVisibility(True, True)
        ' The movement-type filter lists the members of eTypPohybuPolozky directly, with no
        ' database query.
        SpolFun.BindEnumCheckedComboBox(BCheckedComboBoxEditTypPohybu, GetType(TlacakPohybySkladKarta.eTypPohybuPolozky), Nothing, Nothing)
    End Sub

    Private Sub ZapniViditelnostTypyVE()
        Call {layTypyVE}.SetVisibility(True, True)
        ' Lists only document types whose movement type's Tpoh equals the integer value of the VE
        ' member, ordered by Kod. The VI, PE and PI methods below repeat this query with their own
        ' enum member and combo. Kod is passed for every member name, so each entry is identified
        ' and shown by its code.
        Dim qT = (From t As tDokladTyp In New XPQuery(Of tDokladTyp)(Uow) Where t.TypPohybu.Tpoh = CInt(TlacakPohybySkladKarta.eTypPohybuPolozky.VE) Order By t.Kod)
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditTypyVE, qT, "Kod", "Kod", "Kod", Nothing)
    End Sub

    Private Sub ZapniViditelnostTypyVI()
        Call {layTypyVI}.SetVisibility(True, True)
        Dim qT = (From t As tDokladTyp In New XPQuery(Of tDokladTyp)(Uow) Where t.TypPohybu.Tpoh = CInt(TlacakPohybySkladKarta.eTypPohybuPolozky.VI) Order By t.Kod)
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditTypyVI, qT, "Kod", "Kod", "Kod", Nothing)
    End Sub

    Private Sub ZapniViditelnostTypyPE()
        Call {layTypyPE}.SetVisibility(True, True)
        Dim qT = (From t As tDokladTyp In New XPQuery(Of tDokladTyp)(Uow) Where t.TypPohybu.Tpoh = CInt(TlacakPohybySkladKarta.eTypPohybuPolozky.PE) Order By t.Kod)
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditTypyPE, qT, "Kod", "Kod", "Kod", Nothing)
    End Sub

    Private Sub ZapniViditelnostTypyPI()
        Call {layTypyPI}.SetVisibility(True, True)
        Dim qT = (From t As tDokladTyp In New XPQuery(Of tDokladTyp)(Uow) Where t.TypPohybu.Tpoh = CInt(TlacakPohybySkladKarta.eTypPohybuPolozky.PI) Order By t.Kod)
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditTypyPI, qT, "Kod", "Kod", "Kod", Nothing)
    End Sub

    Private Sub ZapniViditelnostTovSkupin()
        Call {layTovSkupiny}.SetVisibility(True, True)
        ' All goods groups are listed with no filter, ordered by Skupina.
        Dim q = (From t As tKartaSkupina In New XPQuery(Of tKartaSkupina)(Uow) Order By t.Skupina)
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditTovSkupiny, q, "Skupina", "Skupina", "Skupina", Nothing)
    End Sub

    ''' <summary>
    ''' The radio group is bound to whatever enum type the caller passes. Index 0 is preselected so
    ''' DajZvolenyTypZaznamuOPrijmeAVydaji has a choice even if the user never touches the group.
    ''' </summary>
    Private Sub ZapniViditelnostRadioGroup(enumTyp As Type)
        Call {layRadioGroupZaznamOPrijmeAVydaji}.SetVisibility(True, True)
        SpolFun.BindRadioGroupWithEnum(BRadioGroupZaznamOPrijmeAVydaji, enumTyp, True)
        BRadioGroupZaznamOPrijmeAVydaji.SelectedIndex = 0
    End Sub

    Private Sub ZapniViditelnostTlacitCeny()
        Call {layTlacitCeny}.SetVisibility(True, True)
    End Sub

    Private Sub ZapniViditelnostTlacitStraty()
        Call {layTlacitStraty}.SetVisibility(True, True)
    End Sub

    Private Sub ZapniViditelnostNetlacitKartySNulovymStavom()
        Call {layNetlacitKartySNulovymStavom}.SetVisibility(True, True)
    End Sub


    ''' <summary>
    ''' The cursor is switched to wait while validation runs and the collection is built. It is set
    ''' back to default before the base print call.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace) As Boolean
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        If Not Validuj() Then
            Return False
        End If

        ' The collection type is chosen first, then the collection is prepared and handed to the
        ' base class as MainCollection, both before MyBase.Tlac runs.
        TypCollection = DajTypKolekcie()
        MyBase.MainCollection = PripravKolekciuNaTlac()

        Cursor.Current = Cursors.Default

        ' A layout is chosen only when the base print returns True. The parent index of the
        ' selected node decides it: indexes 370 and 400 share the components card layout. An index
        ' matching no branch makes the method return False.
        If MyBase.Tlac(odkial, lcotlacim) Then
            Dim kodReportu As Integer = oTlacakTree.ParentIndex

            If kodReportu = 370 OrElse kodReportu = 400 Then
                PripravReport("RPT_FENREVEL_KartaKomponenty", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            ElseIf kodReportu = 420 Then
                PripravReport("RPT_FENREVEL_MesacnyVykazKSpotrebnejDani", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            ElseIf kodReportu = indexTlacProvizii Then
                PripravReport("RPT_FENREVEL_KartaPohybyVE", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            ElseIf kodReportu = indexTlacStavuZasobLiehuBRILETOR Then
                PripravReport("RPT_FENREVEL_BRILETORStavZasobLiehu", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            ElseIf kodReportu = indexTlacSkladovychPrehladovBRILETOR Then
                PripravReport("RPT_FENREVEL_BRILETORSkladovePrehlady", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

            ElseIf kodReportu = indexTlacZaznamuOPrijmeAVydajiBRILETOR Then
                ' The receipt and issue record has four layouts, VE or PE crossed with a per-item
                ' or a per-date variant, picked from the radio choice. A value outside these four
                ' cases prepares no report but still returns True.
                Dim typZaznamuOPrijmeAVydaji As eTypZaznamuOPrijmeAVydaji = DajZvolenyTypZaznamuOPrijmeAVydaji()
                Select Case typZaznamuOPrijmeAVydaji

                    Case eTypZaznamuOPrijmeAVydaji.VE_pol
                        PripravReport("RPT_FENREVEL_BRILETORZaznamOPrijmeAVydajiVePol", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case eTypZaznamuOPrijmeAVydaji.VE_datum
                        PripravReport("RPT_FENREVEL_BRILETORZaznamOPrijmeAVydajiVeDatum", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case eTypZaznamuOPrijmeAVydaji.PE_pol
                        PripravReport("RPT_FENREVEL_BRILETORZaznamOPrijmeAVydajiPePol", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case eTypZaznamuOPrijmeAVydaji.PE_datum
                        PripravReport("RPT_FENREVEL_BRILETORZaznamOPrijmeAVydajiPeDatum", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                End Select

            ElseIf kodReportu = indexTlacObratyStavyALitreAlkoholu Then
                PripravReport("RPT_FENREVEL_BRILETORObratyStavALitreAlkoholu", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            ElseIf kodReportu = indexTlacKalkulacieJedal Then
                PripravReport("RPT_FENREVEL_KalkulaciaJedal", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Else
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Acts only on nodes whose TypStav is Vlastny. It uses the same index-to-report mapping as
    ''' Tlac, so a new report needs an entry in both places. Indexes with no match add nothing.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()

        If oTlacakTree.TypStav = eTypStav.Vlastny Then
            Dim index = oTlacakTree.ParentIndex

            If index = 370 OrElse index = 400 Then
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_KartaKomponenty")
            ElseIf index = 420 Then
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_MesacnyVykazKSpotrebnejDani")
            ElseIf index = indexTlacProvizii Then
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_KartaPohybyVE")
            ElseIf index = indexTlacStavuZasobLiehuBRILETOR Then
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_BRILETORStavZasobLiehu")
            ElseIf index = indexTlacSkladovychPrehladovBRILETOR Then
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_BRILETORSkladovePrehlady")

            ElseIf index = indexTlacZaznamuOPrijmeAVydajiBRILETOR Then
                ' The radio choice is read at the moment of the call, so the attached custom
                ' layout matches the variant selected then.
                Dim typZaznamuOPrijmeAVydaji As eTypZaznamuOPrijmeAVydaji = DajZvolenyTypZaznamuOPrijmeAVydaji()
                Select Case typZaznamuOPrijmeAVydaji

                    Case eTypZaznamuOPrijmeAVydaji.VE_pol
                        MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_BRILETORZaznamOPrijmeAVydajiVePol")
                    Case eTypZaznamuOPrijmeAVydaji.VE_datum
                        MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_BRILETORZaznamOPrijmeAVydajiVeDatum")
                    Case eTypZaznamuOPrijmeAVydaji.PE_pol
                        MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_BRILETORZaznamOPrijmeAVydajiPePol")
                    Case eTypZaznamuOPrijmeAVydaji.PE_datum
                        MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_BRILETORZaznamOPrijmeAVydajiPeDatum")

                End Select

            ElseIf index = indexTlacObratyStavyALitreAlkoholu Then
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_BRILETORObratyStavALitreAlkoholu")

            ElseIf index = indexTlacKalkulacieJedal Then
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_KalkulaciaJedal")
            End If
        End If

    End Sub

    ''' <summary>
    ''' The order of checks sets priority: the monthly excise report wins over the BRILETOR/commission
    ''' group, and any node not flagged falls back to tKarta.
    ''' </summary>
    Private Function DajTypKolekcie() As Type
        If JeTlacMesacnehoVykazuKSpotrebnejDani Then
            Return GetType(tMesacnyVykazKSpotrebnejDani)
        ElseIf JeTlacProvizii OrElse jeTlacStavuZasobLiehuBRILETOR OrElse jeTlacSkladovychPrehladovBRILETOR OrElse jeTlacObratuStavovALitrovAlkoholu Then
            Return GetType(tTlacakKartaPohybyObdobie)
        ElseIf jeTlacZaznamuOPrijmeAVydajiBRILETOR Then
            ' The receipt and issue record prints from tPolFS rows rather than from card-period
            ' rows.
            Return GetType(tPolFS)
        Else
            Return GetType(tKarta)
        End If
    End Function

#End Region

End Class

End Namespace
