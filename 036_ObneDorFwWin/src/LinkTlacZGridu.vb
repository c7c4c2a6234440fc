' Builds a DevExpress printable link over a panel's grid view and chooses which rows it prints:
' selected rows, the focused row, or rows carrying an X mark. It also fills a page header with the
' panel name and filter text, and a footer with the own company, the printing user and a page
' number. dajLinkGridu must run before printing and UkociLinkAVratPanel after it. The first saves
' the active filter, may select the focused row itself and sets NemenitSelection; the second
' restores the filter and selection and clears that flag.
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Localization
Imports System.Reflection
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Public Class LinkTlacZGridu

    Public link As PrintableComponentLink
    Private oAplikaciaWin As AplikaciaWin
    Private uPanel As uPanelGrid
    ''' <summary>
    ''' Filter active before printing, kept so UkociLinkAVratPanel can restore it after the
    ''' mark-based cases narrow it.
    ''' </summary>
    Private povodneFilter As CriteriaOperator
    ''' <summary>
    ''' True only when dajLinkGridu selected the focused row because nothing was selected; cleanup
    ''' then unselects that row.
    ''' </summary>
    Private oznacujemSam As Boolean = False

    Public Sub New(lupanel As uPanelGrid, lAplikaciaWin As AplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
        uPanel = lupanel
    End Sub

    ''' <summary>
    ''' lenOzna counts only when CoeAkeZaznamyGridu is Ziadne; every other value decides the printed
    ''' rows itself.
    ''' </summary>
    Public Sub dajLinkGridu(lenOzna As Boolean, Optional CoeAkeZaznamyGridu As eAkeZaznamyGridu = eAkeZaznamyGridu.Ziadne)
        Dim grid As bGridControl = uPanel.GridControl

        ' Returns before any link is built, so link keeps whatever value it had.
        If Not grid.IsPrintingAvailable Then
            Info.Zakaz(My.Resources.Resources.Chýba_knižnica_DevExpress_Xtra)
            Return
        End If

        link = TlacoveFunkcie.GetPrintableLink()
        link.Component = grid
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = uPanel.GridView
        uPanel.NemenitSelection = True
        ' Print options and document are reset first so settings from an earlier print do not
        ' carry over.
        view.OptionsPrint.Reset()
        view.ClearDocument()
        view.OptionsPrint.AutoResetPrintDocument = False
        view.OptionsPrint.PrintPreview = True
        view.OptionsPrint.PrintFilterInfo = True
        povodneFilter = view.ActiveFilterCriteria
        oznacujemSam = False

        If CoeAkeZaznamyGridu = eAkeZaznamyGridu.Ziadne Then
            ' With lenOzna True and no selection, the focused row is selected so a selected-only
            ' print still yields that row instead of an empty page.
            If lenOzna And view.SelectedRowsCount = 0 Then
                view.SelectRow(view.FocusedRowHandle)
                oznacujemSam = True
            End If
            view.OptionsPrint.PrintSelectedRowsOnly = lenOzna
        Else
            If CoeAkeZaznamyGridu = eAkeZaznamyGridu.OznaceneZaznamyAleboAktualnyZaznam Then
                If view.SelectedRowsCount = 0 Then
                    view.SelectRow(view.FocusedRowHandle)
                    oznacujemSam = True
                End If
                view.OptionsPrint.PrintSelectedRowsOnly = True
            Else
                If CoeAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaZnackaX Then
                    ' Combined with the saved filter by And, so printed rows must pass both the
                    ' user's filter and the mark.
                    view.ActiveFilterCriteria = CriteriaOperator.And(povodneFilter, CriteriaOperator.Parse("OznacX=?", "X"))
                Else
                    If CoeAkeZaznamyGridu = eAkeZaznamyGridu.VlastnaZnackaX Then
                        ' Keeps rows whose OznacVx text contains the current user's Id followed by
                        ' a semicolon; Id 7 looks for "7;".
                        view.ActiveFilterCriteria = CriteriaOperator.And(povodneFilter, CriteriaOperator.Parse(String.Format("Contains([OznacVx] ,'{0}')", oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Id & ";")))
                    End If
                End If
            End If
        End If

        view.AppearancePrint.Row.TextOptions.WordWrap = WordWrap.Wrap
        view.AppearancePrint.Row.Options.UseTextOptions = True
        view.OptionsPrint.UsePrintStyles = False

        Dim meno_modulu As String = My.Resources.Resources._Opis_prehľadu
        meno_modulu = TlacUni.DajNazovRodicaPanelu(uPanel) & meno_modulu

        Dim dolnyRiadok As String = ""
        Dim horneStrednyRiadok As String = meno_modulu
        Dim horneRavyRiadok As String = ""
        Dim horneFilter As String = ""
        With uPanel.GridView
            ' With no active filter the header's filter line stays empty.
            If .ActiveFilter Is Nothing Then
            Else
                horneFilter = String.Format(My.Resources.Resources.Filter_0, .FilterPanelText)
            End If
        End With

        Dim linkhaf = CType(link.PageHeaderFooter, PageHeaderFooter)
        linkhaf.Header.Content.Clear()
        ' Top margin is raised to at least 60 for the two-line header: a top of 25 becomes 60,
        ' while 80 stays.
        link.Margins = (New Printing.Margins(link.Margins.Left, link.Margins.Right, Math.Max(link.Margins.Top, 60), link.Margins.Bottom))
        ' Three header sections (left, center, right); the center puts the module name above the
        ' filter text, split by CR LF.
        linkhaf.Header.Content.AddRange(New String() {dolnyRiadok, horneStrednyRiadok + Chr(13) + Chr(10) + horneFilter, horneRavyRiadok})

        Dim dolnyLavyRiadok As String = DajTextVlastnejFirmy()
        ' The login is read by reflection from AktualnyUzivatel.LoginMeno; a missing object or
        ' property yields Nothing through the null-conditional calls.
        Dim aktUzivatel = uPanel.Uow.AplikaciaData?.GetType().GetProperty("AktualnyUzivatel")?.GetValue(uPanel.Uow.AplikaciaData)
        Dim LoginName As Object = aktUzivatel?.GetType().GetProperty("LoginMeno")?.GetValue(aktUzivatel)

        Dim dolnyStrednyRiadok As String = "Vytlačil: " & LoginName.ToString & "  " & Date.Now.ToString("dd.MM.yyyy HH:mm")
        ' Localized page numbering text for the footer's right section.
        Dim dolnyRavyRiadok As String = PreviewLocalizer.GetString(PreviewStringId.PageWithOfTextString)

        linkhaf.Footer.Content.AddRange(New String() {dolnyLavyRiadok, dolnyStrednyRiadok, dolnyRavyRiadok})
    End Sub

    ''' <summary>
    ''' Walks Nastavenia.Global.VlastnaOrganizacia by reflection; a missing step leaves name or IČO
    ''' blank, and any exception returns an empty string.
    ''' </summary>
    Public Function DajTextVlastnejFirmy() As String
        Try
            Dim aplData = uPanel.Uow.AplikaciaData
            Dim nastav As Object = aplData?.GetType().GetProperty("Nastavenia")?.GetValue(aplData)
            Dim globalne As Object = nastav?.GetType().GetProperty("Global")?.GetValue(nastav)
            Dim vlastnaOrg As Object = globalne?.GetType().GetProperty("VlastnaOrganizacia")?.GetValue(globalne)
            Dim ICO As Object = vlastnaOrg?.GetType().GetProperty("ICO")?.GetValue(vlastnaOrg)
            Dim Nazov As Object = vlastnaOrg?.GetType().GetProperty("Nazov")?.GetValue(vlastnaOrg)
            Dim text As String = String.Format("{0}    IČO: {1}", Nazov, ICO)
            Return text
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Sub UkociLinkAVratPanel()
        ' Nothing to undo if no panel exists or dajLinkGridu never built a link.
        If IsNothing(uPanel) Or IsNothing(link) Then
            Return
        End If
        With uPanel.GridView
            If IsNothing(uPanel.GridView) Then
                Return
            Else
                link.ClearDocument()
                .OptionsPrint.Reset()
                .ClearDocument()
                ' Unselects only the row this class selected, leaving the user's own selection
                ' intact.
                If oznacujemSam Then
                    .UnselectRow(.FocusedRowHandle)
                End If
                .ActiveFilterCriteria = povodneFilter
            End If
        End With
        uPanel.NemenitSelection = False
    End Sub

End Class

''' <summary>
''' Settings object holding a report number and a selected-only flag; mamNacitane starts False.
''' </summary>
Public Class OdkladaciObjektTlacUni
    Inherits Nastavenia

    Public mamNacitane As Boolean = False
    Public Property akyReport As Integer
    Public Property lenOzna As Boolean

End Class
