' Hosts a CRM dashboard with three grids for the signed-in user, plus a PDF viewer: open tasks
' they are responsible for, tasks they assigned to others, and their open cases. Load builds one
' server collection source per grid, each on its own unit of work and filtered by the current
' user's Oid, and binds them to the panels through InitAsParent. Re-activating the form, or
' committing an edit from any panel, refreshes all three grids. Moving focus in the my-tasks grid
' writes the PDF attachment of the task's case to a file and shows it in the viewer.
Imports ObneDor.Fw.Win
Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Class CrmCentrum

    ''' <summary>
    ''' Konstruktor pre grid uloha pre manuálne vytvorenie
    ''' </summary>
    ''' <param name="lAplikaciaWin">aplikačná logika</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Aktualizacia panelov pri aktivovani formulara.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CrmCentrum_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' While RefreshPoActivate is false, activation only sets the flag, so the grids are
        ' reloaded from the next activation on.
        If RefreshPoActivate Then
            RefreshPanels()
        Else
            RefreshPoActivate = True
        End If
    End Sub

    Private Sub GridUloha_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Dim uow As New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        uow.NerobCriteria = True
        Dim uowEditUloha As New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim uowZadane As New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim ulohaUcastnici As String = String.Empty

        ' With the global participants filter on, the participants criteria are turned into text
        ' and spliced inside the parentheses, giving [Dokoncene] <> ? AND ([Zodpovedny.Oid] = ? OR
        ' <participants criteria>); otherwise only responsibility counts.
        If GlobalData.GlobalFilterUcastniciUlohy Then
            Dim ulohaUcastniciCrit As CriteriaOperator = uow.DajCriteriaUlohyUcastnici(GetType(EcoSun.Data.tUloha), Me.AplikaciaData.AktualnyUzivatel)
            ulohaUcastnici = " OR " + ulohaUcastniciCrit.ToString
        End If

        Dim xpcUloha = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(EcoSun.Data.tUloha), CriteriaOperator.Parse("[Dokoncene] <> ?  AND ([Zodpovedny.Oid] = ?" + ulohaUcastnici + ")", True, Me.AplikaciaData.AktualnyUzivatel.Oid), False)

        Dim xpcPripad = New Fw.Data.XPServerCollectionSourceSun(uowEditUloha, GetType(EcoSun.Data.tPripad), CriteriaOperator.Parse("[Dokoncene] <> ?  AND [Zodpovedny.Oid] = ?", True, Me.AplikaciaData.AktualnyUzivatel.Oid), False)
        ' Tasks the user assigned to someone else: all unfinished ones, plus finished ones still
        ' unread (Precitane = False); the parameters fill the placeholders in order, True, Oid,
        ' Oid and then True, Oid, Oid, False.
        Dim xpcZadaneUlohy = New Fw.Data.XPServerCollectionSourceSun(uowZadane, GetType(EcoSun.Data.tUloha), CriteriaOperator.Parse("([Dokoncene] <> ? AND [Zadal.Oid] = ? AND [Zodpovedny.Oid] <> ?) OR ([Dokoncene] = ? AND [Zadal.Oid] = ? AND [Zodpovedny.Oid] <> ? AND [Precitane] = ?)", True, Me.AplikaciaData.AktualnyUzivatel.Oid, Me.AplikaciaData.AktualnyUzivatel.Oid, True, Me.AplikaciaData.AktualnyUzivatel.Oid, Me.AplikaciaData.AktualnyUzivatel.Oid, False), False)

        UPanelGridUlohyMoje.UplatnitCriteria = False

        UPanelGridUlohyMoje.InitAsParent(xpcUloha, Nothing, Me.AplikaciaWin, False, False)

        UPanelGridUlohyZadane.UplatnitCriteria = False
        UPanelGridUlohyZadane.ZobrazitBarNadpis = False
        UPanelGridUlohyZadane.InitAsParent(xpcZadaneUlohy, Nothing, Me.AplikaciaWin, False, True)

        UPanelGridProjektyMoje.UplatnitCriteria = False
        UPanelGridProjektyMoje.ZobrazitBarNadpis = False
        UPanelGridProjektyMoje.ZobrazovatVyberTypu = True

        UPanelGridProjektyMoje.InitAsParent(xpcPripad, Nothing, Me.AplikaciaWin, False, True)

        ' For the Pravnik or Bukna variants, the cases group caption is replaced through
        ' DajTextPravnik, with the localized text Moje spisy passed as the fallback.
        If CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Bukna Then
            LayoutControlGroup3.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextPravnik(LayoutControlGroup3.Text, MLString.ml_string(2187, "Moje spisy"))
        End If

        ' Only the my-tasks grid drives the PDF viewer, and its handler is attached only at
        ' runtime.
        If Not Fw.Base.Systemove.IsDesignMode Then
            Dim viewUloha As DevExpress.XtraGrid.Views.Grid.GridView = UPanelGridUlohyMoje.GridView
            AddHandler viewUloha.FocusedRowChanged, AddressOf frChanged
        End If

    End Sub

    ''' <summary>
    ''' Aktualizacia panelov gridov
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshPanels()
        UPanelGridUlohyMoje.RefreshGrid()
        UPanelGridUlohyZadane.RefreshGrid()
        UPanelGridProjektyMoje.RefreshGrid()
    End Sub

    Private Sub UPanelGridProjektyMoje_ZmenaGriduZEditFormu(EditForm As System.Windows.Forms.Form, PanelGrid As uPanelGrid, lEditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles UPanelGridUlohyMoje.ZmenaGriduZEditFormu, UPanelGridUlohyZadane.ZmenaGriduZEditFormu, UPanelGridProjektyMoje.ZmenaGriduZEditFormu

        ' A commit from any panel reloads all three, since completing a task can move it between
        ' the my-tasks and assigned lists.
        If EditObjektCommited Then
            RefreshPanels()
        End If

    End Sub

    Private Sub frChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)

        ' If the focused handle has no task, or the task has no case, nothing below runs and the
        ' viewer keeps its current document.
        Dim Uloha As EcoSun.Data.tUloha = CType(CType(UPanelGridUlohyMoje.GridView, DevExpress.XtraGrid.Views.Grid.GridView).GetRow(e.FocusedRowHandle), EcoSun.Data.tUloha)
        If Uloha IsNot Nothing AndAlso Uloha.Pripad IsNot Nothing Then
            Dim PripadUlohy As EcoSun.Data.tPripad = Uloha.Pripad
            Dim PdfDocPrilohaSun As Fw.Data.tPrilohaBase = Nothing
            If PripadUlohy.Prilohy IsNot Nothing AndAlso PripadUlohy.Prilohy.Count > 0 Then
                PdfDocPrilohaSun = CType(PripadUlohy.Prilohy.NajdiObjekt(CriteriaOperator.Parse("Pripona=?", ".pdf")), Fw.Data.tPrilohaBase)
            End If
            If Not PdfDocPrilohaSun Is Nothing Then
                ' FileInfo strips the directory, so C:\docs\zmluva.pdf gives zmluva.pdf, which is
                ' appended to the TempNewGuid value.
                Dim ofi As FileInfo = New FileInfo(PdfDocPrilohaSun.NazovSuboru)
                Dim gu As String = AplikaciaData.Cesty.TempNewGuid
                Dim FileName As String = gu + ofi.Name

                ' The data must be on disk before the viewer is pointed at the path.
                Fw.Base.Subory.StrToFile(PdfDocPrilohaSun.Data, FileName, False)
                Me.PdfViewer1.DocumentFilePath = FileName
            Else
                ' A case without a PDF clears the viewer rather than leaving an earlier task's
                ' document shown.
                Me.PdfViewer1.DocumentFilePath = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' Zrušenie handlera pri zatváraní.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed

        If IsDisposed Then Exit Sub

        ' Matches the design-mode check in Load, where the handler is attached.
        If Not Fw.Base.Systemove.IsDesignMode Then
            If Not IsNothing(UPanelGridUlohyMoje) AndAlso Not IsNothing(UPanelGridUlohyMoje.GridView) Then
                RemoveHandler DirectCast(UPanelGridUlohyMoje.GridView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowChanged, AddressOf frChanged
            End If
        End If
    End Sub

End Class
