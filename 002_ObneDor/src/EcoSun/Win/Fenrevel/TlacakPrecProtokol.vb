' Drives the print dialog for a repricing protocol report, keeping each user's print options in a
' persisted parameter record bound to the form's editors. InitValues loads or creates that record
' through the form's unit of work and trims the price-level choices. Tlac commits changed options,
' builds the main collection from the document picked in the lookup (bound by PoShowGroup) and
' prepares the report. UpravDataSource then reloads each document and attaches per-item print data
' built from those options and the rounding formats from DajZaokruhlenieCien.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class TlacakPrecProtokol
    Inherits ObneDor.EcoSun.Win.TlacakEcoSunZGridu

    ''' <summary>
    ''' Read by InitValues, Tlac and UpravDataSource; the editors write into it directly through
    ''' data bindings.
    ''' </summary>
    Private parametreTlace As tParTlacPrecProtokol

    Public Sub New()

        ' Táto metóda je vyžadovaná dizajnérom.
        InitializeComponent()

        ' Prípadný inicializačný kód pridať za InitializeComponent

    End Sub

    ''' <summary>
    ''' The unit of work created here is the one InitValues searches and creates the parameter
    ''' record in.
    ''' </summary>
    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Táto metóda je vyžadovaná dizajnérom.
        InitializeComponent()

        ' Prípadný inicializačný kód pridať za InitializeComponent
        Me.oTlacakEcoSunZGridu = Me 'dôležitá prirada
        Me.Uow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)


    End Sub

    ''' <summary>
    ''' Puts a critical non-empty rule on the warehouse lookup, so validation fails while no
    ''' warehouse is chosen.
    ''' </summary>
    Private Sub InitValidationRules()

        Dim listValidationNieJePrazdnyZoDatabazy1 As New ValidationNieJePrazdny
        listValidationNieJePrazdnyZoDatabazy1.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        listValidationNieJePrazdnyZoDatabazy1.ErrorText = "Sklad musí byť vybraný"
        Me.dxValidationProvider.SetValidationRule(Me.BLookUpEditXpcSklad, listValidationNieJePrazdnyZoDatabazy1)


    End Sub

    ''' <summary>
    ''' Database work runs only at runtime, so the designer can open the form without a data
    ''' connection.
    ''' </summary>
    Private Sub TlacakPrecProtokol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitValues()
        End If
    End Sub

    Private Sub InitValues()
        ' Looks up the record by the current user; a first-time user gets a new record in the same
        ' unit of work, saved only when that unit of work is committed.
        parametreTlace = Me.Uow.FindObject(Of tParTlacPrecProtokol)(CriteriaOperator.Parse("Uzivatel = ?", Me.Uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Me.Uow)))
        If parametreTlace Is Nothing Then
            parametreTlace = New tParTlacPrecProtokol(Me.Uow)
        End If
        Dim view As XpViewSun = DataSpolFun.GetView(Of tSklad)(Me.Uow)
        SpolFun.BindXpoLookupViewGuid(Me.BLookUpEditXpcSklad, "CisloNazov", view, "Sklad", New String() {"Cislo", "Nazov", "$CisloNazov"}, parametreTlace)

        ' OnPropertyChanged pushes each click into the record at once, so MaZmeny already reflects
        ' edits when UlozDataPredTlacou checks it.
        Me.BCheckEditStav.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", parametreTlace, "PolozkySoStavom", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BCheckEditMarza.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", parametreTlace, "Marza", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        SetParams(BImageComboBoxEditTlacCenHlad, parametreTlace, "TlacCenovaHladina", GetType(eCenoveHladiny))
        SetParams(BImageComboBoxEditDphBezS, parametreTlace, "TlacBezDphSDph", GetType(eBezDphSDPH))

        ' Set after binding on every load, so both purchase and sale prices are printed whatever
        ' the stored record held.
        parametreTlace.TlacNakupCeny = True
        parametreTlace.TlacPredajCeny = True

        NastavZoznamHladin()

    End Sub
    ''' <summary>
    ''' Drops from the price-level combo every level outside 1..8, and every level inside that range
    ''' whose global CharakterCeny setting equals PodklProduktuNemaNastCenyAj.
    ''' </summary>
    Private Sub NastavZoznamHladin()
        Dim zoznamCenovychHladin As Array = [Enum].GetValues(GetType(eCenoveHladiny))
        For i As Integer = 0 To [Enum].GetNames(GetType(eCenoveHladiny)).Length - 1
            Dim cenovaHladina As Object = zoznamCenovychHladin(i)
            If CInt(cenovaHladina) > 0 AndAlso CInt(cenovaHladina) <= 8 Then
                ' The setting name comes from the loop position, not the enum value: position 3
                ' reads CharakterCeny3.
                Dim hodnota As Object = Me.oAplikaciaWin.AplikaciaData.Nastavenia.GlobalOasis.GetMemberValue($"CharakterCeny{i}")
                If hodnota = eCharakterCeny.PodklProduktuNemaNastCenyAj Then
                    Me.BImageComboBoxEditTlacCenHlad.OdstranItem(cenovaHladina)
                    Continue For
                End If
            Else
                Me.BImageComboBoxEditTlacCenHlad.OdstranItem(cenovaHladina)
                Continue For
            End If


        Next
    End Sub

    ''' <summary>
    ''' Only ParentIndex 343 prepares a report and only that index can return False; if PredTlac or
    ''' PripravMainKolekciu fails, the result is still True without a report.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        ' Runs before any report setup, so the options the user just edited are committed before
        ' the record is reread below.
        UlozDataPredTlacou()
        Dim reportHelper As New ReportHelperEcoSun(Me, eIDTlacitka.Tlacitko_Navrh)
        Me.tempDirectory = Me.oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.ExternyDir, EnumDefDir.TempRoot)
        Dim repPar As New ReportParObjEcoSun
        repPar.idTlace = Me.oTlacakTree.ParentIndex
        repPar.typReportu = GetType(rptPrecenovaciProtokol)
        repPar.RozlozenieReportu = Me.oTlacakTree.NazovRepxVlastne
        repPar.ParamTagRep = Nothing
        If PredTlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case Me.oTlacakTree.ParentIndex
                    Case 343
                        repPar.Pomcriteria = Nothing
                        ' If this lookup returns Nothing, UpravDataSource falls back to the global
                        ' parameter object.
                        Me.parametreTlace = Me.Uow.FindObject(Of tParTlacPrecProtokol)(CriteriaOperator.Parse("Uzivatel = ?", Me.Uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Me.Uow)))
                        PripravReport("RPT_FENREVEL_PrecenProtokol", Me.oTlacakTree.NodeNazov, , , repPar, reportHelper)
                    Case Else
                        Return False
                End Select
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Commits only when the record has changes; JeZiva is cleared whenever a record exists,
    ''' changed or not.
    ''' </summary>
    Private Sub UlozDataPredTlacou()
        If Not Me.parametreTlace Is Nothing Then
            If Me.parametreTlace.MaZmeny Then
                Me.Uow.CommitChanges()
            End If
            Me.JeZiva = False
        End If
    End Sub

    ''' <summary>
    ''' Offers the repricing protocol layout as a custom layout for index 343, except when TypStav
    ''' is PActParent.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If Me.oTlacakTree.TypStav <> eTypStav.PActParent Then
            Select Case Me.oTlacakTree.ParentIndex
                Case 343
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_PrecenProtokol")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' DeepReload refreshes each document before item data is built from it.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        For Each polozka As tDokladPE In Me.rpt.DataSource
            polozka.DeepReload()
        Next

        Select Case Me.oTlacakTree.ParentIndex
            Case 343

                Dim cenaZaokruhlenieNakup As String = Me.DajZaokruhlenieCien(eTypCeny.nakupna, Me.Uow)
                Dim cenaZaokruhleniePredaj As String = Me.DajZaokruhlenieCien(eTypCeny.predajna, Me.Uow)

                Dim zneplatniVlastnuTlac As Boolean = False
                ' With no record, the global Fenrevel parameters are used; Nothing or an exception
                ' there ends in the warning below.
                If Me.parametreTlace Is Nothing Then
                    Try

                        Me.parametreTlace = Me.oAplikaciaWin.AplikaciaData.Nastavenia.NastFenrevelTlacParam.ParamTlacPrecProtokol
                        If Me.parametreTlace Is Nothing Then zneplatniVlastnuTlac = True
                    Catch ex As Exception
                        zneplatniVlastnuTlac = True
                    End Try
                End If
                If zneplatniVlastnuTlac Then
                    Info.Vystraha("Nemožno načítať parametre tlače skúste ich nastaviť ešte raz.")
                    ' Leaves the items without print data, so the report gets no price columns
                    ' computed.
                    Exit Sub
                End If

                For Each polozkaDoklad As tDokladPE In CType(Me.rpt.rpt, XtraReportBase).DataSource
                    For Each polozka As tPolFS In polozkaDoklad.Polozky
                        ' Every item of every document gets a new data object combining the chosen
                        ' price level, VAT mode, non-stock flag and both rounding formats.
                        polozka.DataPreTlacPrijemky = New tPolDataPreTlacPrijemky(polozkaDoklad.Uow, polozka, parametreTlace.TlacCenovaHladina, parametreTlace.TlacBezDphSDph, parametreTlace.ZapocitatAjNeskladovePolozky, cenaZaokruhlenieNakup, cenaZaokruhleniePredaj)
                    Next
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Falls through with True when the base call fails or the panel is the form's own. Otherwise
    ''' it shows the document field, and a selected document replaces the main collection with a
    ''' tDokladVE collection filtered to that Oid.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)
        If PripravMainKolekciu Then
            If Not JeToMojPanel() Then
                Me.BLayoutControlItemDokument.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                If Me.BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then
                    Dim lokvo As XPObjectObneDor = DirectCast(Me.BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                    If Not lokvo Is Nothing Then
                        Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("Oid = ? ", lokvo.Oid)

                        Me.TypCollection = GetType(tDokladVE)
                        Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, Me.TypCollection, lCriteria)
                    Else
                        Return False
                    End If
                End If
            Else
                Return True
            End If
        Else
            Return True
        End If
        Return PripravMainKolekciu
    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If JeToMojPanel() Then Exit Sub

        ' A fresh unit of work replaces the constructor's, and the lookup collection below and
        ' later collections use it.
        Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        ' The lookup offers only tDokladVE documents with FA set, loaded in server mode and shown
        ' by number and organization name.
        Dim lcrit As CriteriaOperator = CriteriaOperator.Parse("FA = ?", True)
        Dim lColl As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tDokladVE), lcrit, False)
        SpolFun.BindXpoGridLookup(Me.BGridLookUpEditRegistracnyList, "Cislo", lColl, "", New String() {"Cislo", "Organizacia.Nazov"})

    End Sub

    ''' <summary>
    ''' Accepts only a non-empty XPCollectionSunDisplay; any other source type, or an empty one,
    ''' counts as no data.
    ''' </summary>
    Protected Overrides Function CheckDataSource(ByVal lDataSource As Object) As Boolean
        If TypeOf lDataSource Is XPCollectionSunDisplay Then
            Dim lLsDs As XPCollectionSunDisplay = DirectCast(lDataSource, XPCollectionSunDisplay)
            Return lLsDs.Count > 0
        End If
        Return False
    End Function

    ''' <summary>
    ''' Turns the global rounding setting for the given price type into a .NET numeric format
    ''' string.
    ''' </summary>
    Private Function DajZaokruhlenieCien(pTypCeny As eTypCeny, pUow As UnitOfWorkEcoSun) As String
        Dim lNastaveniaZaokruhleniaCien As tNastaveniaOasisGlobal = pUow.AplikaciaData.Nastavenia.GlobalOasis
        ' Stays 0 for a price type with no case below, giving "n0".
        Dim lZaokruhleniePar As eZaokruhlenie = CType(0, eZaokruhlenie)

        Dim lZaokruhlenie As Integer = 0
        Select Case pTypCeny
            Case eTypCeny.nakupna
                lZaokruhleniePar = lNastaveniaZaokruhleniaCien.ZaokruhlenieNakupnychCien
            Case eTypCeny.predajna
                lZaokruhleniePar = lNastaveniaZaokruhleniaCien.ZaokruhleniePredajnychCien
        End Select
        ' Negative settings clamp to 0 decimals and settings above 6 fall back to 2. A setting of
        ' 3 gives "n3", 9 gives "n2", and -1 gives "n0".
        If lZaokruhleniePar < 0 Then
            lZaokruhlenie = 0
        ElseIf lZaokruhleniePar > 6 Then
            lZaokruhlenie = 2
        Else
            lZaokruhlenie = lZaokruhleniePar
        End If

        Return String.Concat("n", lZaokruhlenie.ToString)
    End Function

    ''' <summary>
    ''' Chooses between the purchase and sale rounding settings in DajZaokruhlenieCien.
    ''' </summary>
    Public Enum eTypCeny
        nakupna
        predajna
    End Enum

End Class
End Namespace
