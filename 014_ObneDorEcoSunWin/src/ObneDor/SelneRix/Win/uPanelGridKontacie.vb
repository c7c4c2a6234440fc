' Shows the postings of an FA document in a grid. When DetailMember is "GetKontacieFA", the
' toolbar offers a manual-posting editor, a refresh button and a toggle between stored manual rows
' and automatically computed ones, both taken from ManualnaKontaciaSluzba. Otherwise the bars are
' hidden and rows come from the child data source. Init, refresh, data-source connection and the
' toggle all lead to PripojZobrazenieFA, which first syncs the toggle with the remembered document
' and manual-state Oids.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelGridKontacie

    ''' <summary>
    ''' These Oids record the document and manual state last shown, with Guid.Empty meaning none; a
    ''' change in either resets the toggle's default.
    ''' </summary>
    Private zobrazenyDokladOid As Guid
    Private zobrazenyManualnyStavOid As Guid
    Private zobrazitManualnu As Boolean
    ''' <summary>
    ''' This flag is set while code writes the toggle, so the EditValueChanged handler ignores those
    ''' writes.
    ''' </summary>
    Private nastavujemZobrazenie As Boolean

    Private ReadOnly Property AktualnyDokladFA As tDokladFS
        Get
            ' The focused object of a parent panel takes precedence, and ParentObject is used only
            ' when there is no parent panel.
            Dim panel = Me.ParentPanel
            If panel IsNot Nothing Then
                Return TryCast(panel.FocusedObject, tDokladFS)
            End If
            Return TryCast(Me.ParentObject, tDokladFS)
        End Get
    End Property

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        NastavToolbarKontacie()
        If DetailMember = "GetKontacieFA" Then
            PripojZobrazenieFA()
        End If
    End Sub

    Public Overrides Sub PoInitAsChild()
        MyBase.PoInitAsChild()
        NastavToolbarKontacie()
    End Sub

    Private Sub NastavToolbarKontacie()
        SkrytAZakazatEditTlacitka()
        Dim zobrazitKontacieFA = (Me.DetailMember = "GetKontacieFA")
        MyBase.SchovavatTooBar = False
        ' The bars show only in the FA postings view, and the toggle and refresh button follow the
        ' manual button's visibility.
        Me.BezBarov = Not zobrazitKontacieFA
        MyBase.SchovajToolbar(zobrazitKontacieFA)
        Me.BarManualnaKontaciaFA.Visibility = If(zobrazitKontacieFA, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.BarZobrazenieKontacie.Visibility = Me.BarManualnaKontaciaFA.Visibility
        Me.BarButtonItemRefresh.Visibility = Me.BarManualnaKontaciaFA.Visibility

        If zobrazitKontacieFA Then
            NastavVolbuZobrazenia(AktualnyDokladFA)
        End If
    End Sub

    Public Overrides Sub RefreshGrid()
        If Me.DetailMember = "GetKontacieFA" Then
            PripojZobrazenieFA()
        Else
            MyBase.DataSource = Me.Data.GetChildDataSource(Me)
            Me.GridControl.DataSource = MyBase.DataSource
        End If
    End Sub

    Public Overrides Sub ConnectPanelDataSource(panelGrid As uPanelGrid)
        MyBase.ConnectPanelDataSource(panelGrid)
        If Me.ConnectedDataSource AndAlso Me.DetailMember = "GetKontacieFA" Then
            PripojZobrazenieFA()
        End If
    End Sub

    Private Sub NastavVolbuZobrazenia(doklad As tDokladFS)
        Dim dokladOid = If(CType(doklad, XPObjectBase)?.Oid, Guid.Empty)
        Dim manualnyStavOid As Guid = If(CType(doklad?.ManualnaKontaciaFA?.Oid, Guid?), Guid.Empty)

        ' For example, moving to a document that has a manual state switches the toggle to manual,
        ' while staying on the same document keeps the user's choice.
        If dokladOid <> Me.zobrazenyDokladOid OrElse
           manualnyStavOid <> Me.zobrazenyManualnyStavOid Then
            Me.zobrazitManualnu = (manualnyStavOid <> Guid.Empty)
        End If
        ' Without a manual state, only the automatic view is possible, whatever was chosen.
        If manualnyStavOid = Guid.Empty Then
            Me.zobrazitManualnu = False
        End If

        Me.zobrazenyDokladOid = dokladOid
        Me.zobrazenyManualnyStavOid = manualnyStavOid

        Me.nastavujemZobrazenie = True
        Try
            ' A value of 1 means manual rows and 0 means automatic rows.
            Me.BarZobrazenieKontacie.EditValue = If(Me.zobrazitManualnu, 1, 0)
            Me.BarZobrazenieKontacie.Enabled = (manualnyStavOid <> Guid.Empty)
        Finally
            Me.nastavujemZobrazenie = False
        End Try
    End Sub

    Private Sub PripojZobrazenieFA()
        Dim doklad = AktualnyDokladFA
        NastavVolbuZobrazenia(doklad)

        If doklad Is Nothing Then
            MyBase.DataSource = Nothing
        Else
            MyBase.DataSource = If(Me.zobrazitManualnu,
                                   ManualnaKontaciaSluzba.DajRiadky(doklad.ManualnaKontaciaFA),
                                   ManualnaKontaciaSluzba.VypocitajAutomaticku(doklad))
        End If

        Me.GridControl.DataSource = MyBase.DataSource
    End Sub

    Private Sub BarZobrazenieKontacie_EditValueChanged(sender As Object, e As EventArgs) Handles BarZobrazenieKontacie.EditValueChanged
        If Me.nastavujemZobrazenie Then
            Exit Sub
        End If

        Dim povodne = Me.zobrazitManualnu
        Try
            ' A missing value or any value other than 1 selects the automatic view.
            Me.zobrazitManualnu = (Me.BarZobrazenieKontacie.EditValue IsNot Nothing) AndAlso CInt(Me.BarZobrazenieKontacie.EditValue) = 1
            PripojZobrazenieFA()
        Catch ex As Exception
            ' On failure, the previous choice is restored and the toggle is resynced under the
            ' guard, so it matches the grid still shown.
            Me.zobrazitManualnu = povodne
            NastavVolbuZobrazenia(AktualnyDokladFA)
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    Private Sub BarManualnaKontaciaFA_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarManualnaKontaciaFA.ItemClick
        Dim doklad = AktualnyDokladFA
        ' The editor opens only for FA documents.
        If doklad Is Nothing OrElse Not doklad.FA Then
            Exit Sub
        End If

        Try
            ManualnaKontaciaSluzba.OverCistyDoklad(doklad)

            Using editor As New EditManualnaKontaciaFA(oAplikaciaWin, doklad.GetType, doklad.Oid)
                editor.ShowDialog(Me.FindForm)
            End Using

            ' Reloading picks up what the editor saved. Clearing the remembered Oid makes the next
            ' sync treat this as a new document, so a newly created manual state is shown by
            ' default.
            doklad.Reload()
            ObnovUlozeneRiadky(doklad)
            Me.zobrazenyDokladOid = Guid.Empty
            RefreshGrid()
        Catch ex As Exception
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    Private Sub ObnovUlozeneRiadky(doklad As tDokladFS)
        Dim manualnyStav = doklad.ManualnaKontaciaFA
        If manualnyStav Is Nothing Then
            Exit Sub
        End If

        manualnyStav.Reload()
        ' The items are reloaded separately from their owner, so the manual view reads the saved
        ' rows.
        manualnyStav.Polozky.Reload()
    End Sub

End Class
End Namespace
