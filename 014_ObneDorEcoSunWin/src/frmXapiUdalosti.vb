' Keeps a topmost, reusable window listing the telephony events recorded for the current user's
' extension, and lets a note be typed against each event. Callers feed incoming calls through
' PridajRiadok, which saves a new event linked to the matching organization, site or person and
' then shows the window. One unit of work is shared by the event collection, new events and the
' number lookup. Closing only hides the form, so that state lives on between calls. Notes typed in
' the memo reach the event through data binding and are saved by the next commit.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class frmXapiUdalosti : Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Shared session: the collection, new events and the number lookups all run in it, so one
    ''' CommitChanges saves all of them.
    ''' </summary>
    Dim EditUnitOfWork As UnitOfWorkEcoSun
    Dim Udalosti As XPCollectionSun
    Dim Ulohy As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Comes from the current user's Klapka, filters the initial event list and is stamped on every
    ''' new event.
    ''' </summary>
    Dim XapiLine As Integer
    Dim NadpisOkna As String
    Dim PosledneOid As Guid = Guid.Empty

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode = False Then
            ' Skipped in the designer, where application data is not available.
            Me.InitProperties()
        End If

    End Sub

#Region "Init"
    ' Každé prepojenie na svoje property inicializujme v InitProperties       
    Private Sub InitProperties()

        EditUnitOfWork = New UnitOfWorkEcoSun(AplikaciaData)
        XapiLine = AplikaciaDataEcoSun.AktualnyUzivatel.Klapka
        ' When Klapka is 0 or negative, NadpisOkna stays Nothing and the caption is empty.
        If XapiLine > 0 Then NadpisOkna = $"Xapi udalosti (klapka: {XapiLine})"

        ' Events are sorted by Datum ascending, so the newest is the last row, which is the one
        ' MoveLast focuses.
        Udalosti = New XPCollectionSun(EditUnitOfWork, GetType(tXapiUdalost), CriteriaOperator.Parse("Line=?", XapiLine))
        Udalosti.Sorting.Add(New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        UPanelGrid1.InitAsParent(Udalosti, Nothing, AplikaciaWin, False, False, Nothing)
        UPanelGrid1.BarHlavny.Visible = False
        UPanelGrid1.GridView.OptionsNavigation.AutoFocusNewRow = True
        'Nastavenie prepojenia na ovladace  
        BMemoEdit1.DataBindings.Add(New Binding("Text", Udalosti, "Poznamka", True))
        AddHandler UPanelGrid1.GridView.FocusedRowChanged, AddressOf frChanged
    End Sub
#End Region

    ''' <summary>
    ''' Caption comes from NadpisOkna, which is set in InitProperties.
    ''' </summary>
    Sub Inicializacia()
        Me.Text = NadpisOkna
    End Sub
    Private Sub frChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        Dim riadok As Object
        riadok = UPanelGrid1.GridView.GetRow(e.PrevFocusedRowHandle)
        If riadok IsNot Nothing Then
        End If
    End Sub
    ''' <summary>
    ''' id must be numeric text, because CInt throws on anything else. The event is saved before it
    ''' is added to the collection and focused.
    ''' </summary>
    Public Sub PridajRiadok(ByVal Cislo As String, ByVal Meno As String, ByVal Text As String, ByVal id As String)
        Dim UdalostTmp As tXapiUdalost
        Dim Udalost As tXapiUdalost

        ' Ends the pending memo edit and commits it before the new event is created in the same
        ' session.
        Me.BindingContext(Udalosti).EndCurrentEdit()
        EditUnitOfWork.CommitChanges()
        UdalostTmp = New tXapiUdalost(EditUnitOfWork)
        ' Zero-padded local time, for example 9:05:07 becomes "09:05:07".
        UdalostTmp.Cas = $"{Now.Hour:00}:{Now.Minute:00}:{Now.Second:00}"
        UdalostTmp.Datum = Now()
        UdalostTmp.Cislo = Cislo
        UdalostTmp.Meno = Meno
        UdalostTmp.ID = CInt(id)
        UdalostTmp.Line = XapiLine
        ' Links are assigned before the commit below, so they are saved together with the event.
        PriradCislo(Cislo, UdalostTmp)
        UdalostTmp.Text = Text
        EditUnitOfWork.CommitChanges()
        UPanelGrid1.RefreshGrid()
        ' Fetched back by key so the collection holds the session's instance, which BaseIndexOf
        ' then locates for focusing.
        Udalost = EditUnitOfWork.GetObjectByKey(Of tXapiUdalost)(UdalostTmp.Oid)
        Udalosti.Add(Udalost)
        PosledneOid = UdalostTmp.Oid
        NastavZobrazCriteria()
        Udalosti.Criteria = CriteriaOperator.Parse("Oid=?", PosledneOid)
        EditUnitOfWork.CommitChanges()
        If Udalost IsNot Nothing Then
            UPanelGrid1.GridView.FocusedRowHandle = UPanelGrid1.GridView.GetRowHandle(Udalosti.BaseIndexOf(Udalost))
        End If
        ZobrazOkno()
    End Sub
    ''' <summary>
    ''' Only numbers longer than 4 characters are looked up, so "1234" is skipped and "0901123456"
    ''' is matched on CisloNormal. hovorCislo must not be Nothing. Each link is copied only when it
    ''' is set on the number.
    ''' </summary>
    Sub PriradCislo(ByVal hovorCislo As String, ByVal XapiUdalost As tXapiUdalost)

        Dim Cislo As tKomunikacneCislo
        If hovorCislo.Length > 4 Then
            Cislo = EditUnitOfWork.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("CisloNormal = ?", hovorCislo))
            If Cislo IsNot Nothing Then
                If Cislo.Organizacia IsNot Nothing Then XapiUdalost.Organizacia = Cislo.Organizacia
                If Cislo.Prevadzka IsNot Nothing Then XapiUdalost.Prevadzka = Cislo.Prevadzka
                If Cislo.Osoba IsNot Nothing Then XapiUdalost.Osoba = Cislo.Osoba

            End If
        End If
    End Sub
    ''' <summary>
    ''' An optional Nadpis is appended in brackets, for example "Xapi udalosti (klapka: 12) [X]".
    ''' </summary>
    Sub ZobrazOkno(Optional Nadpis As String = "")
        Me.BSimpleButtonUlozit.Enabled = False
        If String.IsNullOrEmpty(Nadpis) Then
            Me.Text = NadpisOkna
        Else
            Me.Text = $"{NadpisOkna} [{Nadpis}]"
        End If
        Me.TopMost = True
        Me.Show()
        UPanelGrid1.GridView.OptionsNavigation.AutoFocusNewRow = True
        NastavZobrazCriteria()
    End Sub

    ''' <summary>
    ''' Drops TopMost once focus leaves, so the popped-up window does not stay above other
    ''' applications.
    ''' </summary>
    Private Sub frmXapiUdalosti1_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Me.TopMost = False
    End Sub

    ''' <summary>
    ''' Closing is cancelled and the form is hidden instead, keeping the instance and its session
    ''' for later PridajRiadok calls.
    ''' </summary>
    Private Sub frmXapiUdalosti_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.BindingContext.Item(Udalosti).EndCurrentEdit()
        e.Cancel = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' A saved layout with a different version is discarded in favour of the default when the
    ''' current version is "3".
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim currentVersion As String = DirectCast(sender, DevExpress.XtraLayout.LayoutControl).LayoutVersion
        If e.PreviousVersion = currentVersion Then Return
        Select Case currentVersion
            Case "3"
                BLayoutControl1.RestoreDefaultLayout()

        End Select
    End Sub

    Private Sub frmXapiUdalosti_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BSimpleButtonUlozit.Enabled = False
    End Sub

    Private Sub frmXapiUdalosti_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub
    ''' <summary>
    ''' Forces the Ulohy layout item to be visible.
    ''' </summary>
    Private Sub SkryZobrazPrvky()
        Dim Tmp As Boolean = True
        LayoutControlItemUlohy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub
    Private Sub NastavZobrazCriteria()
        If PosledneOid = Guid.Empty Then PosledneOid = New Guid
        Dim JePredaj As Boolean = True
        Udalosti.Criteria = Nothing
        ' The last row is the newest event because of the Datum sort.
        UPanelGrid1.GridView.MoveLast()
    End Sub
    ''' <summary>
    ''' Save is enabled only while the memo holds a non-DBNull value.
    ''' </summary>
    Private Sub BMemoEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BMemoEdit1.EditValueChanged
        If IsDBNull(BMemoEdit1.EditValue) Then
            BSimpleButtonUlozit.Enabled = False
        Else
            BSimpleButtonUlozit.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Pushes the memo text into the current event's Poznamka without committing it.
    ''' </summary>
    Private Sub BMemoEdit1_Leave(sender As Object, e As EventArgs) Handles BMemoEdit1.Leave
        If IsDBNull(BMemoEdit1.EditValue) = False Then Me.BindingContext.Item(Udalosti).EndCurrentEdit()

    End Sub

    Private Sub BMemoEdit1_LostFocus(sender As Object, e As EventArgs) Handles BMemoEdit1.LostFocus
        If IsDBNull(BMemoEdit1.EditValue) = False Then Me.BindingContext.Item(Udalosti).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Only writes the memo into the bound event. The database write happens at the next
    ''' CommitChanges in PridajRiadok.
    ''' </summary>
    Private Sub BSimpleButtonUlozit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozit.Click
        Me.BindingContext.Item(Udalosti).EndCurrentEdit()
        Me.BSimpleButtonUlozit.Enabled = False
    End Sub
End Class
