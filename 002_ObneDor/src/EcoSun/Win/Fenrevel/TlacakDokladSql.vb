' Defines four DSN print handlers. Each is picked by the tree node's ParentIndex and refuses any
' other index. TlacakDSNSumar adds a month picker, builds summary rows with DsnSumar.Vytvor for
' the application year and chosen month, and binds them to its report. TlacakDSNPohyb adds a date
' range and builds a filtered, sorted tPolFS collection for issue or receipt reports. Both put the
' period into report parameters and, through UpravDataSource, hook BeforePrint so the lblObdobie
' label shows it. TlacakDSNPdf and TlacakDSNXml instead ask the hosting GridDanovePriznanieDSN
' form to export, differing only in the flag they pass.
Option Explicit On
Option Strict On
Imports ObneDor.Fw.Win
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class TlacakDSNSumar : Inherits TlacakEcoSun

    ''' <summary>
    ''' Month picker used by the constructors, Validator and Tlac; its items are two-digit strings.
    ''' </summary>
    Private BComboBoxEditMesiac As bComboBoxEdit
    Private Riadky As List(Of DsnSumarRiadok)
    ''' <summary>
    ''' Year and month are fixed by Tlac and read later by NastavObdobieDSN when the report prints.
    ''' </summary>
    Private RokTlace As Integer
    Private MesiacTlace As Integer

    ''' <summary>
    ''' Konštruktor.
    ''' </summary>
    Public Sub New()
        InicializujMesiac()
    End Sub


    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InicializujMesiac()
    End Sub

    ''' <summary>
    ''' Builds the combo with items "01" to "12", preselects the current month in the same format
    ''' and adds it to the layout under the caption Mesiac. The text editor is hidden, so the user
    ''' picks from the list.
    ''' </summary>
    Private Sub InicializujMesiac()

        Me.BComboBoxEditMesiac = New bComboBoxEdit With
            {.Name = NameOf(BComboBoxEditMesiac)}
        Me.BComboBoxEditMesiac.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor

        For lIndex As Integer = 1 To 12
            Me.BComboBoxEditMesiac.Properties.Items.Add(lIndex.ToString("D2"))
        Next

        Me.BComboBoxEditMesiac.EditValue = Date.Today.Month.ToString("D2")

        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditMesiac)
        Me.LayoutControlGroup1.AddItem("Mesiac", Me.BComboBoxEditMesiac)

    End Sub

    ''' <summary>
    ''' Validácia.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Dim lMesiac As Integer = 0
        ' A value is accepted only if it parses as a whole number from 1 to 12, and a null
        ' EditValue fails the parse. For example, "13" parses and passes the lower bound, then is
        ' rejected by the upper check.
        Dim lMesiacValid As Boolean = Integer.TryParse(Me.BComboBoxEditMesiac.EditValue?.ToString(), lMesiac) AndAlso lMesiac >= 1
        Dim lMesaicTest As Boolean = Not lMesiacValid OrElse lMesiac > 12

        If lMesaicTest Then
            Info.Vystraha("Vyberte mesiac.")
            Return False
        End If

        ' Null-conditional chain: a missing link anywhere from parameters to the application year
        ' yields Nothing, which stops printing with a warning.
        Dim lAppRok As AppRok = Me.oTlacakParametreEcoSun?.Panel?.Uow?.AplikaciaData?.ROT?.AppRok
        If lAppRok Is Nothing Then
            Info.Vystraha("Rok zostavy sa nepodarilo získať z gridu.")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Spustí sa pri kliknutí na tlač.
    ''' </summary>
    ''' <returns>Of report</returns>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        If Not MyBase.Tlac(odkial, cotlacim) Then Return False
        If Me.oTlacakTree.ParentIndex <> 843 Then Return False

        Dim lAppData As AplikaciaData = Me.oTlacakParametreEcoSun.Panel.Uow.AplikaciaData
        ' A fresh unit of work is created for each print run, on the same application data the
        ' panel uses.
        Me.Uow = New UnitOfWorkEcoSun(lAppData)
        Me.RokTlace = CInt(lAppData.ROT.AppRok.Rok)
        ' Combo text such as "03" converts to 3; Validator rejects values outside 1–12.
        Me.MesiacTlace = CInt(Me.BComboBoxEditMesiac.EditValue)
        ' Summary rows for the chosen year and month. These, not MainCollection, become the
        ' report's BindingList below.
        Me.Riadky = DsnSumar.Vytvor(Me.Uow, Me.RokTlace, Me.MesiacTlace)

        Me.TypCollection = GetType(tKarta)
        Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, Me.TypCollection, False)

        Me.parentTlacakParam.objtParametreReport.Parameter1 = Me.RokTlace.ToString()
        ' The month goes out zero-padded, so 3 becomes "03".
        Me.parentTlacakParam.objtParametreReport.Parameter2 = Me.MesiacTlace.ToString("D2")

        Dim lParamObj As New ReportParObjEcoSun With
            {.BindingList = Me.Riadky,
            .RozlozenieReportu = Me.oTlacakTree.NazovRepxVlastne}

        ' The layout comes from the node's custom layout name; the skipped optional arguments keep
        ' PripravReport's defaults.
        Return PripravReport("RPT_FENREVEL_DSN_Sumar", Me.oTlacakTree.NodeNazov, , , lParamObj)

    End Function

    ''' <summary>
    ''' Reports the print as grid-based with no record selection specified; the date-range handler
    ''' answers the same.
    ''' </summary>
    Public Overrides Function JeTlacZGridu() As (Boolean, eAkeZaznamyGridu)
        Return (True, eAkeZaznamyGridu.Neuvedene)
    End Function

    ''' <summary>
    ''' Aktualizuje naviazaný dataSource vo vytvorenom tlačovom zostave s vyplnením zdroja dát.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        MyBase.UpravDataSource()
        ' Without a built report there is nothing to hook, so no handler is added.
        If Me.rpt Is Nothing OrElse Me.rpt.rpt Is Nothing Then Return
        AddHandler Me.rpt.rpt.BeforePrint, AddressOf NastavObdobieDSN
    End Sub

    Private Sub NastavObdobieDSN(sender As Object, e As System.ComponentModel.CancelEventArgs)

        Dim lReport As XtraReport = TryCast(sender, XtraReport)
        ' The label is searched through the whole report tree. If the layout has no lblObdobie,
        ' the text stays unchanged.
        Dim lbl As XRLabel = TryCast(lReport?.FindControl("lblObdobie", True), XRLabel)
        If lbl IsNot Nothing Then
            ' The 00 format pads the month, so month 3 prints as "03".
            lbl.Text = $"DSN - Sumár - obdobie: {Me.RokTlace} / {Me.MesiacTlace:00}"
        End If

    End Sub

End Class
Public Class TlacakDSNPohyb

    Inherits TlacakEcoSun

    ''' <summary>
    ''' Range bounds read by Validator, Tlac and the BeforePrint handler.
    ''' </summary>
    Private BDateEditOd As bDateEdit
    Private BDateEditDo As bDateEdit

    ''' <summary>
    ''' Konštruktor.
    ''' </summary>
    Public Sub New()
        InicializujDatumy()
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Only this constructor creates the unit of work that Tlac later queries.
        Me.Uow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
        InicializujDatumy()
    End Sub

    Private Sub InicializujDatumy()

        ' Defaults to the whole current month: from the first day to the day before the first of
        ' next month, so a 30-day month gives the 1st to the 30th.
        Dim lVychodzieDatum As New Date(Date.Today.Year, Date.Today.Month, 1)

        Me.BDateEditOd = New bDateEdit With
            {.Name = NameOf(BDateEditOd),
            .EditValue = lVychodzieDatum}

        Me.BDateEditDo = New bDateEdit With
            {.Name = NameOf(BDateEditDo),
            .EditValue = lVychodzieDatum.AddMonths(1).AddDays(-1)}

        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.LayoutControlGroup1.AddItem("Od", Me.BDateEditOd)
        Me.LayoutControlGroup1.AddItem("Do", Me.BDateEditDo)

    End Sub

    ''' <summary>
    ''' Validácia.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If Me.BDateEditOd.EditValue Is Nothing OrElse Me.BDateEditDo.EditValue Is Nothing Then
            Info.Vystraha("Zadajte dátumy od a do.")
            Return False
        End If

        ' Only the date parts are compared, so the same day with different times passes.
        If CDate(Me.BDateEditOd.EditValue).Date > CDate(Me.BDateEditDo.EditValue).Date Then
            Info.Vystraha("Dátum od nesmie byť väčší ako dátum do.")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Spustí sa pri kliknutí na tlač.
    ''' </summary>
    ''' <returns>Of report</returns>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        If Not MyBase.Tlac(odkial, cotlacim) Then Return False

        Dim lFieldPositiveName As String
        Dim lReportName As String

        ' 841 filters on Vydaj_mj_SKL for the issue report and 842 on Prijem_mj_SKL for the
        ' receipt report; any other index prints nothing.
        Select Case oTlacakTree.ParentIndex
            Case 841
                lFieldPositiveName = "Vydaj_mj_SKL"
                lReportName = "RPT_FENREVEL_DSN_VydajNaSklad"
            Case 842
                lFieldPositiveName = "Prijem_mj_SKL"
                lReportName = "RPT_FENREVEL_DSN_PrijemNaSklad"
            Case Else
                Return False
        End Select

        Dim Od As Date = CDate(Me.BDateEditOd.EditValue).Date
        Dim Do_ As Date = CDate(Me.BDateEditDo.EditValue).Date
        ' Keeps items whose catalogue entry has a DSN rate and whose chosen quantity is nonzero.
        ' The range is half-open, from Od up to the day after Do, so documents dated Do at any
        ' time of day are included.
        Dim lFilter As CriteriaOperator = CriteriaOperator.Parse(
                "SkladKarta.Katalog.SadzbaDSN Is Not Null And " & lFieldPositiveName & " <> 0 And DokladFS.Datum >= ? And DokladFS.Datum < ?", Od, Do_.AddDays(1))

        Me.TypCollection = GetType(tPolFS)
        Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, Me.TypCollection, lFilter)
        ' Rows are ordered by document date, then by document number within a day.
        Me.MainCollection.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("DokladFS.Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Me.MainCollection.Sorting.Add(New DevExpress.Xpo.SortProperty("DokladFS.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' Bounds go into the report parameters in the current culture's short date format.
        parentTlacakParam.objtParametreReport.Parameter1 = Od.ToShortDateString()
        parentTlacakParam.objtParametreReport.Parameter2 = Do_.ToShortDateString()
        Dim lParamObj As New ReportParObjEcoSun With
            {.BindingList = Me.MainCollection,
            .RozlozenieReportu = Me.oTlacakTree.NazovRepxVlastne}

        Return PripravReport(lReportName, Me.oTlacakTree.NodeNazov, , , lParamObj)

    End Function

    Public Overrides Function JeTlacZGridu() As (Boolean, eAkeZaznamyGridu)
        Return (True, eAkeZaznamyGridu.Neuvedene)
    End Function

    ''' <summary>
    ''' Aktualizuje naviazaný dataSource vo vytvorenom tlačovom zostave s vyplnením zdroja dát.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        MyBase.UpravDataSource()
        ' Only the two movement reports get the period label; the report is left as the base
        ' prepared it for other indexes.
        If (Me.oTlacakTree.ParentIndex = 841) OrElse
            (Me.oTlacakTree.ParentIndex = 842) Then
            If Me.rpt Is Nothing OrElse Me.rpt.rpt Is Nothing Then Return
            AddHandler Me.rpt.rpt.BeforePrint, AddressOf NastavObdobieDSN
        End If
    End Sub

    Private Sub NastavObdobieDSN(sender As Object, e As System.ComponentModel.CancelEventArgs)

        Dim lReport As XtraReport = TryCast(sender, XtraReport)
        Dim lbl As XRLabel = TryCast(lReport?.FindControl("lblObdobie", True), XRLabel)
        If lbl IsNot Nothing Then
            ' The wording follows ParentIndex: 841 gives the issue text and anything else the
            ' receipt text. Both bounds print as day.month.year.
            Dim lObdobie As String = If(Me.oTlacakTree.ParentIndex = 841, "výdaj zo skladu", "príjem na sklad")
            lbl.Text = $"DSN - {lObdobie} za obdobie {CDate(Me.BDateEditOd.EditValue):dd.MM.yyyy} - {CDate(Me.BDateEditDo.EditValue):dd.MM.yyyy}"
        End If

    End Sub

End Class
Public Class TlacakDSNPdf : Inherits TlacakEcoSun

    ''' <summary>
    ''' Konštruktor.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Sets the print mode to ExportIdDokladov, as the XML handler also does, and only in this
        ' constructor.
        Me.TypTlacenia = eTypTlaceniaTlacak.ExportIdDokladov
    End Sub

    ''' <summary>
    ''' Spustí sa pri kliknutí na tlač.
    ''' </summary>
    ''' <param name="odkial">Nastavenie tlače</param>
    ''' <param name="cotlacim">Typ tlače</param>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If Not MyBase.Tlac(odkial, cotlacim) Then Return False
        If Me.oTlacakTree.ParentIndex <> 852 Then Return False

        ' The export runs on the form that hosts the panel. If that form is not a
        ' GridDanovePriznanieDSN, the user is warned and nothing is exported.
        Dim lVykaz As GridDanovePriznanieDSN = TryCast(Me.oTlacakParametreEcoSun?.Panel?.FindForm(), GridDanovePriznanieDSN)
        If lVykaz Is Nothing Then
            Info.Vystraha("Formulár daňového priznania DSN sa nenašiel.")
            Return False
        End If

        ' Passes True; TlacakDSNXml runs the same export with False.
        lVykaz.ExportovatVykaz(True)
        Return True
    End Function

End Class
Public Class TlacakDSNXml : Inherits TlacakEcoSun

    ''' <summary>
    ''' Konštruktor.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        Me.TypTlacenia = eTypTlaceniaTlacak.ExportIdDokladov
    End Sub

    ''' <summary>
    ''' Spustí sa pri kliknutí na tlač.
    ''' </summary>
    ''' <param name="odkial">Nastavenie tlače</param>
    ''' <param name="cotlacim">Typ tlače</param>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If Not MyBase.Tlac(odkial, cotlacim) Then Return False
        ' Same form lookup as TlacakDSNPdf, but for index 851 and with the export flag False.
        If Me.oTlacakTree.ParentIndex <> 851 Then Return False

        Dim lVykaz As GridDanovePriznanieDSN = TryCast(Me.oTlacakParametreEcoSun?.Panel?.FindForm(), GridDanovePriznanieDSN)
        If lVykaz Is Nothing Then
            Info.Vystraha("Formulár daňového priznania DSN sa nenašiel.")
            Return False
        End If

        lVykaz.ExportovatVykaz(False)
        Return True
    End Function

End Class
End Namespace
