' Grid panel for records of type tPraca that lets the user mail a report to contact persons of
' each record's organization and, when the RALRAREX flag is set, run a filtered HTML export. Rows
' whose report has not been sent are drawn in salmon. SetRowStyle reapplies that colouring
' whenever the grid's data source changes. Sending a report builds the recipient list from the
' record's organization, then marks the record as sent and finished and commits it, which returns
' the row to its normal colour. AWE and ADE cast the inherited application objects to the SelneRix
' types these actions need.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class uPanelGridVyjazd
    Inherits uPanelGrid


    ''' <summary>
    ''' CType throws if the hosting application object is not an AplikaciaWinSelneRix, so this panel
    ''' only works inside that application.
    ''' </summary>
    Private ReadOnly Property AWE As AplikaciaWinSelneRix
        Get
            Return CType(Me.oAplikaciaWin, AplikaciaWinSelneRix)
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            Return CType(Me.oAplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property

    Public Sub New()
        Me.InitializeComponent()
        ' Bar items are added only at run time, so opening the panel in the designer does not
        ' change the main bar.
        If Not Systemove.IsDesignMode Then
            PridajPolozkyNaHlavnyBar(BarActions, 10)
        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' The HTML export is shown only when the RALRAREX flag is set.
        Me.BarButtonItemOdoslatReportHTML.Visibility = If(ADE.SpolocneAppDataSelneRix.RALRAREX, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
    End Sub

    Private Sub SetRowColors()
        Dim lRowStyleFormatConditionBodysucka As New bStyleFormatConditionStatic
        With lRowStyleFormatConditionBodysucka
            .ApplyToRow = True
            .Appearance.ForeColor = Color.Salmon
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            ' Rows stay salmon while OdoslanyReport is not True; setting that flag in the send
            ' handler returns them to the normal colour.
            .Expression = "[OdoslanyReport] <> True"
        End With
        Me.AddFormatCondition(lRowStyleFormatConditionBodysucka)
    End Sub

    Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged
        ' Rebuilding the row style on every data source change keeps the colour rule applied to
        ' the newly bound data.
        Me.SetRowStyle()
    End Sub

    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        Me.SetRowColors()

    End Sub

    ''' <summary>
    ''' The koho argument is ignored; the tab set comes from the main form's menu text, compared in
    ''' lower case. "CRM" selects CrmModulyVykazyPrac, "vtz" selects VtzModulyVykazyPrac, and any
    ''' other text or a missing menu text leaves tab visibility unchanged.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        If Not IsNothing(AplikaciaWin.MainForm.MenuText) Then
            If String.Equals(AplikaciaWin.MainForm.MenuText.ToLower, "crm") Then
                MyBase.NastavViditelnostZalozky("CrmModulyVykazyPrac")
            ElseIf String.Equals(AplikaciaWin.MainForm.MenuText.ToLower, "vtz") Then
                MyBase.NastavViditelnostZalozky("VtzModulyVykazyPrac")
            End If
        End If

    End Sub

    Private Sub BarButtonItemOdoslatReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdoslatReport.ItemClick
        Dim lIndexy() As Integer = Me.GridView.GetSelectedRows()
        Dim lVyjazd As tPraca
        ' With no selection, the focused row is sent; the loop below then runs zero times, so no
        ' row is handled twice.
        If lIndexy.Count = 0 Then
            lVyjazd = Me.GridView.GetRow(Me.GridView.FocusedRowHandle)
            Me.OdoslatReport(lVyjazd)
            ' The flags are set only after OdoslatReport returns, so an exception while sending
            ' leaves the record unmarked and uncommitted.
            lVyjazd.OdoslanyReport = True
            lVyjazd.UkoncenaEditacia = True
            lVyjazd.SaveAndCommit()
        End If
        For Each lIndex In lIndexy
            lVyjazd = Me.GridView.GetRow(lIndex)
            Me.OdoslatReport(lVyjazd)
            lVyjazd.OdoslanyReport = True
            lVyjazd.UkoncenaEditacia = True
            lVyjazd.SaveAndCommit()
        Next
    End Sub

    Private Sub OdoslatReport(lVyjazd As tPraca)
        ' Positions are searched in this order, so a person holding several matching posts is
        ' recorded under the first one listed.
        Dim lPoziceNotifikacie() As String = New String() {"Zástupca vlastníkov", "Zástupca vlastníkov s podpísaným poučením", "Predseda spoločenstva", "Predseda rady spoločenstva", "Technik", "Konateľ"}
        Dim lKtoaKomu As New Dictionary(Of Guid, tWfsDefiniciaKrok.OsobaPost)
        ' Starts as one empty entry that the first recipient overwrites; with no recipients, a
        ' single empty address is passed on. lAdresyCc is never filled.
        Dim lAdresyTo() As String = {String.Empty}
        Dim lAdresyCc() As String = {String.Empty}
        Dim lIndexTo As Integer = 0
        Dim lSkupinaPosty As String = String.Empty
        Dim lPostyOsoby As New Dictionary(Of String, String())
        Dim lOsobyPostySkupiny() As String = Nothing
        Dim lIndex As Integer = 0
        Dim lWfsSchvalovanie As New WfsSchvalovanie(Me.oAplikaciaData)


        For Each lNazovPostu In lPoziceNotifikacie
            For Each lOsobaVOrganizacii As tWfsOsobaOrganizacia In lVyjazd.Organizacia.WfsOsoby()
                ' Only memberships with Neplatny False whose post name equals the trimmed position
                ' name are counted.
                If lOsobaVOrganizacii.Post?.Nazov.Equals(lNazovPostu.Trim) AndAlso lOsobaVOrganizacii.Neplatny = False Then
                    ' Keyed by person Oid, so each person is addressed once even when listed under
                    ' several posts; persons without a mail record are skipped.
                    If Not lKtoaKomu.ContainsKey(lOsobaVOrganizacii.Osoba.Oid) Then
                        If Not lOsobaVOrganizacii.Osoba.Mail Is Nothing Then
                            lKtoaKomu.Add(lOsobaVOrganizacii.Osoba.Oid, New tWfsDefiniciaKrok.OsobaPost(lOsobaVOrganizacii.Osoba,
                                                                                                         lOsobaVOrganizacii.Post,
                                                                                                         lOsobaVOrganizacii.Osoba.Mail?.Cislo))
                            ' Grows the array to lIndexTo + 1 entries. For example, the first
                            ' recipient (index 0) gives length 1 and the second gives length 2.
                            ReDim Preserve lAdresyTo(lIndexTo)
                            lAdresyTo(lIndexTo) = lOsobaVOrganizacii.Osoba.Mail?.Cislo
                            lIndexTo += 1

                            ' Groups addresses by post name, so the notification receives the
                            ' recipients per post as well as the flat list.
                            If lPostyOsoby.Keys.Contains(lOsobaVOrganizacii.Post.Nazov) Then
                                lPostyOsoby(lOsobaVOrganizacii.Post.Nazov).Add(lOsobaVOrganizacii.Osoba.Mail?.Cislo)
                            Else
                                ReDim lOsobyPostySkupiny(0)
                                lOsobyPostySkupiny(0) = lOsobaVOrganizacii.Osoba.Mail?.Cislo
                                lPostyOsoby.Add(lOsobaVOrganizacii.Post.Nazov, lOsobyPostySkupiny)
                            End If
                        End If
                    End If
                End If
            Next
        Next

        ' One notification per record goes to all collected addresses.
        lWfsSchvalovanie.PosliNotifikaciu(lAdresyTo,
                           lAdresyCc,
                           lPostyOsoby,
                           lVyjazd,
                           "Zástupca vlastníkov",
                           True,
                           False)
    End Sub

    Private Sub ExportReportSpravcuRALRAREX()
        Dim lInicializacia As Boolean
        Dim lLogickaChyba As String = String.Empty

        ' The export needs the server-mode collection as its source; with any other data source
        ' the method exits silently.
        Dim lcol = TryCast(Me.DataSource, XPServerCollectionSourceSun)
        If lcol Is Nothing Then Exit Sub
        Dim lFilter As New FormRALRAREXFilterReportSpravcuHTML(CType(Me.AWE, AplikaciaWin), lcol, FindForm())

        ' Cancelling the filter dialog stops the export before it is created.
        If lFilter.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        'vyexportuje sa pre aktualne vybrani Vyjazd program modulu
        Dim lExport As New RALRAREXExportReportSpravcuHTML(Me.AWE, FindForm())
        ' lLogickaChyba collects the failure text that is shown to the user together with the
        ' error message.
        lInicializacia = lExport.Inicializacia(lLogickaChyba)
        If lInicializacia = False Then
            Info.Zakaz("Inicializácia exportu zlyhala" & vbCrLf & lLogickaChyba)
            Exit Sub
        End If
        ' The filter's list, organization and date range define the export; on success the user is
        ' told the email was sent.
        If lExport.Export(lFilter.Zoznam(False),
                          lFilter.Organizacia,
                          lFilter.DatumOd,
                          lFilter.DatumDo,
                          lLogickaChyba) = False Then
            Info.Zakaz("Spustenie exportu zlyhalo" & vbCrLf & lLogickaChyba)
        Else
            Info.Oznam("Odoslanie emailu bolo úspešne")
        End If

    End Sub

    ''' <summary>
    ''' This button is visible only when PoInit finds the RALRAREX flag set.
    ''' </summary>
    Private Sub BarButtonItemOdoslatReportHTML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdoslatReportHTML.ItemClick
        Me.ExportReportSpravcuRALRAREX()
    End Sub
End Class
End Namespace
