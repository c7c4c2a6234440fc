' Shows audit-log records in a read-only grid panel and, for the focused record, breaks its change
' text into a second grid of field, new value and old value. The constructor picks the data
' context, live or archive, before the form loads. Load then builds the record source from the
' form's criteria. Each focus change re-reads the focused record through FocusedObject and rebinds
' the detail grid from GetDataZmenene.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base

Public Class GridAuditLog
    Inherits bXtraForm

    ''' <summary>
    ''' Built from the form's data context at field initialisation, and rebuilt in the archive
    ''' constructor once that context is swapped, so queries go to the right store.
    ''' </summary>
    Private lUow As New UnitOfWorkSun(AplikaciaData)
    Private UzivatelCol As XPServerCollectionSourceSun

    ''' <summary>
    ''' Set only by the parameterised constructor; it decides the data context, whether date
    ''' criteria are dropped on load, and the panel's archive flag.
    ''' </summary>
    Private Archiv As Boolean

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' The chained constructor runs InitializeComponent first, so the panel and caption exist
    ''' before they are changed here.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre, Optional lArchiv As Boolean = False)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre

        Me.RezimFormu = Me.GridFormParam.RezimFormu

        Archiv = lArchiv

        If Archiv Then
            ' The unit of work must be recreated after this swap; the field-initialised one still
            ' points at the previous context.
            Me.AplikaciaData = AplikaciaMainData.AplikaciaDataAuditLog(Me.AplikaciaData)
            lUow = New UnitOfWorkSun(Me.AplikaciaData)

            Me.UPanelGridAuditLog.Archiv = Archiv

            Me.Text = "História zmien záznamov - archív"

        End If
    End Sub

#Region "Events"
    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            Me.GridView1.Columns(0).Width = 100
            Me.GridView1.Columns(1).Width = 200

            ' In archive mode, criteria whose text mentions Datum are discarded, so the archive
            ' opens unfiltered.
            If Archiv AndAlso Me.GridFormParam.Criteria?.ToString.Contains("Datum") Then
                'Stiahnutie filta na archive Datum 
                Me.GridFormParam.Criteria = Nothing
            End If

            Me.AplikaciaData.DokonciAuditLog(5000)

            ' Built only after the criteria adjustment above, so any dropped date filter never
            ' reaches the query.
            Dim VStlpceCol = New XPServerCollectionSourceSun(Me.lUow, GetType(tAuditLog), Me.GridFormParam.Criteria, False)

            ' All three edit actions are disabled before InitAsParent, so the log can only be
            ' viewed.
            Me.UPanelGridAuditLog.VymazDisabled = True
            Me.UPanelGridAuditLog.OpravaDisabled = True
            Me.UPanelGridAuditLog.NovyDisabled = True

            Me.UPanelGridAuditLog.InitAsParent(VStlpceCol, Nothing, Me.AplikaciaWin, False, False)

            ' Non-date criteria are kept as the panel's OldCriteria and the whole-day bar item is
            ' shown. Date criteria leave both untouched.
            If Me.GridFormParam.Criteria IsNot Nothing AndAlso Not Me.GridFormParam.Criteria.ToString.Contains("Datum") Then
                Me.UPanelGridAuditLog.OldCriteria = Me.GridFormParam.Criteria
                Me.UPanelGridAuditLog.BarEditItemCelyDen.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If
        End If
    End Sub

    Private Sub UPanelGridAuditLog_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridAuditLog.FocusedRowChanged
        Me.BMemoEditZmeny.Text = Me.FocusedObject?.ZmenenePolia

        ' Field names are assigned after binding, in the fixed order field, new, old, which the
        ' column widths set on load assume.
        Me.GridControl1.DataSource = Me.GetDataZmenene()

        Me.GridView1.Columns(0).FieldName = "Pole"
        Me.GridView1.Columns(1).FieldName = "NovaHodnota"
        Me.GridView1.Columns(2).FieldName = "StaraHodnota"
    End Sub

    ''' <summary>
    ''' Each CRLF-separated line is read as "field: new [old]". For example "Meno: Jan [Peter]"
    ''' gives Pole "Meno", remainder " Jan [Peter]", NovaHodnota "Jan", and StaraHodnota "Peter"
    ''' after the last character, the closing bracket, is cut off. Returns an empty list when
    ''' nothing is focused or the text is Nothing.
    ''' </summary>
    Private Function GetDataZmenene() As List(Of ZmenenePole)
        Dim rozdelenePolia As String()

        Dim data As New List(Of ZmenenePole)

        Dim lZmenenePole As ZmenenePole


        If Me.FocusedObject IsNot Nothing AndAlso Me.FocusedObject.ZmenenePolia IsNot Nothing Then
            rozdelenePolia = Me.FocusedObject.ZmenenePolia.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)

            Dim rozdelenePoleNaPoleHodnoty As String()

            Dim rozdelennePoleNaNovuAStaruHodnotu As String()

            Dim rozdelenaHodnota As String

            For Each rozdelenePole In rozdelenePolia
                lZmenenePole = New ZmenenePole

                rozdelenePoleNaPoleHodnoty = rozdelenePole.Split(":"c)

                lZmenenePole.Pole = rozdelenePoleNaPoleHodnoty.First.ToString.Trim

                rozdelenaHodnota = rozdelenePole.Replace(lZmenenePole.Pole & ":", "")

                rozdelennePoleNaNovuAStaruHodnotu = rozdelenaHodnota.Split("["c)

                lZmenenePole.NovaHodnota = rozdelennePoleNaNovuAStaruHodnotu.First.Trim

                ' Without a bracket, or with nothing after the last one, StaraHodnota stays
                ' Nothing.
                If rozdelennePoleNaNovuAStaruHodnotu.Length > 1 AndAlso Not String.IsNullOrEmpty(rozdelennePoleNaNovuAStaruHodnotu.Last) Then
                    lZmenenePole.StaraHodnota = rozdelennePoleNaNovuAStaruHodnotu.Last.Remove(rozdelennePoleNaNovuAStaruHodnotu.Last.Length - 1).Trim
                End If

                data.Add(lZmenenePole)
            Next
        End If

        Return data
    End Function


#End Region

#Region "Properties"
    ''' <summary>
    ''' With no focused row and no data it returns Nothing. With no focused row but data present, it
    ''' moves focus to the first row.
    ''' </summary>
    Private ReadOnly Property FocusedObject As tAuditLog
        Get
            Dim lGridView As GridView
            Dim lGridHandler As Integer

            lGridView = Me.UPanelGridAuditLog.GridView
            lGridHandler = lGridView.FocusedRowHandle

            If lGridView.FocusedRowHandle < 0 Then
                If lGridView.DataRowCount > 0 Then
                    lGridView.FocusedRowHandle = 0
                Else
                    Return Nothing
                End If
            End If

            ' Reads the row with the handle taken before any refocus above.
            Dim objekt = lGridView.GetRow(lGridHandler)

            If objekt Is Nothing Then
                Return Nothing
            End If

            Return DirectCast(objekt, tAuditLog)
        End Get
    End Property

#End Region

#Region "Classes"
    Private Class ZmenenePole
        Property Pole As String
        Property NovaHodnota As String
        Property StaraHodnota As String

    End Class
#End Region

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)

    End Sub

    ''' <summary>
    ''' Escape closes the form only after a yes/no confirmation.
    ''' </summary>
    Private Sub GridAuditLog_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            If Info.Yn({"Zatvoriť?"}) Then
                Me.Close()
            End If
        End If
    End Sub
End Class
