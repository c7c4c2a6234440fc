' Prints the FIFO overview reports from a print dialog. Tlac and ChcemPridatVlastne both check the
' parent index of the selected tree node. They act only for index 350, where the value of the
' BImageComboBoxEditTypZostavy combo picks one eFifoZostava report name. Tlac sends that name to
' PripravReport, and ChcemPridatVlastne sends it to PridajVlastne, so the two mappings must list
' the same enum-to-report pairs. Both constructors set VlastnyEditObject and AplikaciaData before
' InitializeComponent runs.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.NmvsApiClient
Imports DevExpress.XtraEditors


Namespace EcoSun.Win.Fenrevel


Partial Public Class TlacakFifoWelbenex
  Inherits TlacakEcoSun

  ''' <summary>
  ''' Converts a date to a period of the given AppRok through TryObdobieZDatumu. When the lookup
  ''' fails, Return Nothing gives the Integer default 0, so callers get 0 instead of an error.
  ''' </summary>
  Private Shared Function DajPosunuteObdobiePreDatum(appRok As AppRok, datum As DateTime) As Integer
    Dim obdobie As Integer
    If (appRok.TryObdobieZDatumu(datum, obdobie)) Then
      Return obdobie
    End If
    Return Nothing
  End Function


  ''' <summary>
  ''' Parameterless constructor that sets only the settings object and the application data. Unlike
  ''' the other constructor, it leaves TypTlacenia and panel at their base values.
  ''' </summary>
  Public Sub New()
    ' The settings object is created before InitializeComponent, so it already exists when the
    ' designed controls are built.
    VlastnyEditObject = New NastavenieTlaceFifoPrehladu
    ' Reads the data layer from oAplikaciaWin. This cast throws InvalidCastException if that
    ' object is not an AplikaciaWin.
    AplikaciaData = CType(oAplikaciaWin, ObneDor.Fw.Win.AplikaciaWin).AplikaciaData
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' Constructor used with real print parameters. The base constructor stores the parameters, the
  ''' tree item and the application before this class adds its own state.
  ''' </summary>
  Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
    MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
    VlastnyEditObject = New NastavenieTlaceFifoPrehladu
    AplikaciaData = CType(oAplikaciaWin, ObneDor.Fw.Win.AplikaciaWin).AplikaciaData

    InitializeComponent()

    ' Marks the output as a report, which selects the report branch in the base printing code.
    Me.TypTlacenia = eTypTlaceniaTlacak.Report
    ' Uses the panel supplied with the parameters so the dialog draws into the caller's layout.
    panel = lParamParEcoSun.Panel
  End Sub

  ''' <summary>
  ''' Adds nothing to the base preparation and exists only as an override point.
  ''' </summary>
  Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
    MyBase.PripravParametreReportu(odkial, lcotlacim)
    Return
  End Sub

  ''' <summary>
  ''' The base Tlac acts as a gate: the main collection is built and a report is prepared only when
  ''' it returns True. Whatever the outcome, the method itself returns True.
  ''' </summary>
  Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
    If MyBase.Tlac(odkial, cotlacim) = True Then
      ' Fills the main collection before any report is prepared, so the chosen report has data to
      ' bind to.
      PripravMainKolekciu(odkial)

      ' The parent index of the tree node decides the module. The thousands cases are listed
      ' without bodies, so only 350 leads to printing.
      Dim nnn As Integer = oTlacakTree.ParentIndex
      'PARENT INDEX
      Select Case nnn
        Case (1 * 1000) 'Katadmin
        Case (2 * 1000) 'Banky
        Case (3 * 1000) 'Kontá
        Case (4 * 1000) 'SKLAD
        Case 350 'FIFO
          ' CInt of an empty EditValue gives 0. Such a value, or any unlisted value, selects no
          ' case, and the method still returns True without a report.
          Dim nieco As Integer = CInt(Me.BImageComboBoxEditTypZostavy.EditValue)
          Select Case nieco
            Case eFifoZostava.Fifo_prijem1_fifotebp1
              ' Each case passes the same node title as caption, four Nothing arguments and False;
              ' only the report name differs between cases.
              PripravReport("RPT_FENREVEL_FifoWelbenexPrijem1", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_prijem2_fifotebp11
              PripravReport("RPT_FENREVEL_FifoWelbenexPrijem2", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_prijem3_fifotebp12
              PripravReport("RPT_FENREVEL_FifoWelbenexPrijem3", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_prijem3_fifoteb21
              PripravReport("RPT_FENREVEL_FifoWelbenexPrijem", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_prijem4_fifoteb212
              PripravReport("RPT_FENREVEL_FifoWelbenexPrijem212", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_prijem3_pol
              PripravReport("RPT_FENREVEL_FifoWelbenexPrijemPolozky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_vydaj0_fifotebp1
              PripravReport("RPT_FENREVEL_FifoWelbenexVydaj1", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_vydaj1_fifotebp11
              PripravReport("RPT_FENREVEL_FifoWelbenexVydaj2", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_vydaj2_fifotebp12
              PripravReport("RPT_FENREVEL_FifoWelbenexVydaj3", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_vydaj3_fifotebPoloz
              PripravReport("RPT_FENREVEL_FifoWelbenexVydajPoloz", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_vydaj3_fifotebRoky
              PripravReport("RPT_FENREVEL_FifoWelbenexVydajRoky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_vydaj3_fifoteb21
              PripravReport("RPT_FENREVEL_FifoWelbenexVydaj", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_vydaj4_fifoteb212
              PripravReport("RPT_FENREVEL_FifoWelbenexVydaj212", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_vydaj3_pol
              PripravReport("RPT_FENREVEL_FifoWelbenexVydajPolozky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_inventura_polozkovaROK
              PripravReport("RPT_FENREVEL_FifoWelbenexInventuraPolozky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_inventura_polozkovaCmat
              PripravReport("RPT_FENREVEL_FifoWelbenexInventuraPolozkyCmat", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_inventura_sumarna
              PripravReport("RPT_FENREVEL_FifoWelbenexInventuraSumar", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            ' The two comparison reports use separate report names, one for the full comparison
            ' and one for the differences only.
            Case eFifoZostava.Fifo_porovnanie_PC
              PripravReport("RPT_FENREVEL_FifoWelbenexPorovnaniePC", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case eFifoZostava.Fifo_porovnanie_PC_rozdiely
              PripravReport("RPT_FENREVEL_FifoWelbenexPorovnaniePCrozdiely", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
          End Select
        Case (6 * 1000) 'MZDY
        Case (7 * 1000) 'ZASOBA
        Case (8 * 1000) 'Výstupy
        Case (9 * 1000) 'FENREVEL
        Case (10 * 1000) 'PU
      End Select
    End If
    Return True
  End Function

  ''' <summary>
  ''' Registers user-defined report variants, but only for nodes whose state is MaVlastne. Other
  ''' states return without doing anything.
  ''' </summary>
  Public Overrides Sub ChcemPridatVlastne()
    If oTlacakTree.TypStav = eTypStav.MaVlastne Then

      Dim nnn As Integer = oTlacakTree.ParentIndex
      Select Case nnn
        Case (1 * 1000) 'Katadmin
        Case (2 * 1000) 'Banky
        Case (3 * 1000) 'Kontá
        Case (4 * 1000) 'SKLAD
        Case 350 'FIFO
          ' Uses the same combo conversion as Tlac. When the user switches the combo, the variant
          ' is registered under the report that is selected at that moment.
          Dim nieco As Integer = CInt(Me.BImageComboBoxEditTypZostavy.EditValue)
          Select Case nieco
            Case eFifoZostava.Fifo_prijem1_fifotebp1
              ' These report names repeat those in Tlac case by case. If a name changes in one
              ' method but not the other, printing and saved variants point to different reports.
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexPrijem1")
            Case eFifoZostava.Fifo_prijem2_fifotebp11
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexPrijem2")
            Case eFifoZostava.Fifo_prijem3_fifotebp12
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexPrijem3")
            Case eFifoZostava.Fifo_prijem3_fifoteb21
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexPrijem")
            Case eFifoZostava.Fifo_prijem4_fifoteb212
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexPrijem212")
            Case eFifoZostava.Fifo_prijem3_pol
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexPrijemPolozky")
            Case eFifoZostava.Fifo_vydaj0_fifotebp1
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexVydaj1")
            Case eFifoZostava.Fifo_vydaj1_fifotebp11
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexVydaj2")
            Case eFifoZostava.Fifo_vydaj2_fifotebp12
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexVydaj3")
            Case eFifoZostava.Fifo_vydaj3_fifotebPoloz
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexVydajPoloz")
            Case eFifoZostava.Fifo_vydaj3_fifotebRoky
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexVydajRoky")
            Case eFifoZostava.Fifo_vydaj3_fifoteb21
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexVydaj")
            Case eFifoZostava.Fifo_vydaj4_fifoteb212
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexVydaj212")
            Case eFifoZostava.Fifo_vydaj3_pol
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexVydajPolozky")
            Case eFifoZostava.Fifo_inventura_polozkovaROK
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexInventuraPolozky")
            Case eFifoZostava.Fifo_inventura_polozkovaCmat
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexInventuraPolozkyCmat")
            Case eFifoZostava.Fifo_inventura_sumarna
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexInventuraSumar")
            Case eFifoZostava.Fifo_porovnanie_PC
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexPorovnaniePC")
            Case eFifoZostava.Fifo_porovnanie_PC_rozdiely
              MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_FifoWelbenexPorovnaniePCrozdiely")
          End Select
        ' As in Tlac, these module indexes have empty cases, so no variants are added for them.
        Case (6 * 1000) 'MZDY
        Case (7 * 1000) 'ZASOBA
        Case (8 * 1000) 'Výstupy
        Case (9 * 1000) 'FENREVEL
        Case (10 * 1000) 'PU
      End Select
    End If

  End Sub

End Class
End Namespace
