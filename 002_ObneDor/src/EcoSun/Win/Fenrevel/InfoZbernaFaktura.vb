' Shows a tDokladPEVE document of kind ZbernaFA and its linked records in four grids with editing
' disabled, and highlights related rows across the grids. The constructor picks the target
' document and the VE or PE grid names. Incializuj then binds four grids: a one-row parent grid
' for the document, a child grid of its Polozky, a parent grid of its ZberneDl collection, and a
' child grid of that collection's Polozky. When focus changes in an item grid, the code works out
' which row of another grid matches by Oid. It then refreshes the previously bold row, remembered
' in the OldHandel fields by the RowStyle handlers, and the newly matched row, so both are
' restyled. Handlers attached in Incializuj are detached when the form closes.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Public Class InfoZbernaFaktura
    Inherits bXtraForm

    ''' <summary>
    ''' Passes grid parameters to the base form only; no document is set and Incializuj is not
    ''' called, so the grids stay unbound.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The document of kind ZbernaFA shown in the top grid: either the one passed in, or the
    ''' ZbernaFa reached from a passed document of kind ZbernyDL.
    ''' </summary>
    Dim aky_doklad As tDokladPEVE
    ''' <summary>
    ''' Oid of the passed document when it is of kind ZbernyDL, otherwise Guid.Empty;
    ''' GridView1_RowStyleDLDok paints the row with this Oid in MediumPurple.
    ''' </summary>
    Dim OidDLZB As Guid = Guid.Empty
    ''' <summary>
    ''' Chosen from the runtime type of the passed document; it selects the VE or PE cast used for
    ''' ZbernaFa and ZberneDl and the grid names.
    ''' </summary>
    Dim DoklTypPoh As eTpoh

    Public Sub New(lAplikaciaWin As AplikaciaWin, laky_doklad As tDokladPEVE)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' In the designer the constructor stops here, leaving the grids unconfigured.
        If Systemove.IsDesignMode = True Then Return

        JeGridPanel = True
        If TypeOf laky_doklad Is tDokladVE Then
            DoklTypPoh = eTpoh.VE
        ElseIf TypeOf laky_doklad Is tDokladPE Then
            DoklTypPoh = eTpoh.PE
        End If
        ' ZbernaFA shows the passed document itself; ZbernyDL moves up to its ZbernaFa and keeps
        ' its own Oid for highlighting; any other kind leaves aky_doklad unset.
        If laky_doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
            aky_doklad = laky_doklad
        ElseIf laky_doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL Then
            Me.UPanelGridZberFA.DC_Postfix = "Zber_Info_VE"


            Select Case DoklTypPoh
                Case eTpoh.VE
                    aky_doklad = CType(laky_doklad, tDokladVE).ZbernaFa
                Case eTpoh.PE
                    aky_doklad = CType(laky_doklad, tDokladPE).ZbernaFa
            End Select
            OidDLZB = laky_doklad.Oid
        End If

        ' DC_Postfix and grid names differ per movement type, giving the VE and PE variants
        ' separate identities; bar titles are set only for VE.
        Select Case DoklTypPoh
            Case eTpoh.VE
                Me.UPanelGridZberFA.DC_Postfix = "ZbI_FA_VE"
                Me.UPanelGridZberFAPolozky.DC_Postfix = "ZbI_FAPOL_VE"
                Me.UPanelGridDLZbernej.DC_Postfix = "ZbI_DL_VE"
                Me.UPanelGridDLZbernejPol.DC_Postfix = "ZbI_DLPOL_VE"

                Me.UPanelGridZberFA.NastavBarNadpis("Zberná faktúra")
                Me.UPanelGridDLZbernej.NastavBarNadpis("Dodacie listy k zbernej FA")
                Me.UPanelGridDLZbernejPol.NastavBarNadpis("Položky DL")


                Me.UPanelGridZberFA.GridControl.Name = "ZbI_FA_VE"
                Me.UPanelGridZberFAPolozky.GridControl.Name = "ZbI_FAPOL_VE"
                Me.UPanelGridDLZbernej.GridControl.Name = "ZbI_DL_VE"
                Me.UPanelGridDLZbernejPol.GridControl.Name = "ZbI_DLPOL_VE"
            Case eTpoh.PE
                Me.UPanelGridZberFA.DC_Postfix = "ZbI_FA_PE"
                Me.UPanelGridZberFAPolozky.DC_Postfix = "ZbI_FAPOL_PE"
                Me.UPanelGridDLZbernej.DC_Postfix = "ZbI_DL_PE"
                Me.UPanelGridDLZbernejPol.DC_Postfix = "ZbI_DLPOL_PE"

                Me.UPanelGridZberFA.GridControl.Name = "ZbI_FA_PE"
                Me.UPanelGridZberFAPolozky.GridControl.Name = "ZbI_FAPOL_PE"
                Me.UPanelGridDLZbernej.GridControl.Name = "ZbI_DL_PE"
                Me.UPanelGridDLZbernejPol.GridControl.Name = "ZbI_DLPOL_PE"
        End Select


        ' Must run last, because Incializuj reads both DoklTypPoh and aky_doklad.
        Incializuj()
    End Sub

    Private Sub Incializuj()
        If Systemove.IsDesignMode = True Then Return

        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        Dim xpsriadok As XPCollectionSun = Nothing
        ' Reloads the target in a new unit of work as a collection filtered on its Oid, so the top
        ' grid gets a one-row parent collection.
        xpsriadok = New XPCollectionSun(uow, aky_doklad.GetType, CriteriaOperator.Parse("Oid= ? ", aky_doklad.Oid))

        Me.UPanelGridZberFA.RokVisible = True
        Me.UPanelGridZberFA.ZakazEdit = True

        Me.UPanelGridZberFA.SomVinomOkne = True ' lebo kuzasom uz v skoresom okne, v okne o fakture
        Me.UPanelGridZberFA.InitAsParent(xpsriadok, Nothing, Me.AplikaciaWin, False, False, Nothing)
        Me.UPanelGridZberFA.SchovajToolbar(False)


        Me.UPanelGridZberFAPolozky.ZakazEdit = True


        ' The items grid follows the top grid's focused row through its Polozky property, so the
        ' top grid has to be initialised first.
        Me.UPanelGridZberFAPolozky.InitAsChildPanel(Me.UPanelGridZberFA, "Polozky", Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridZberFAPolozky.SchovajToolbar(False)


        Dim xpsmz As XPCollectionSun = Nothing

        ' ZberneDl is read from the target document object itself, not through the new unit of
        ' work.
        Select Case DoklTypPoh
            Case eTpoh.VE
                xpsmz = CType(aky_doklad, tDokladVE).ZberneDl
            Case eTpoh.PE
                xpsmz = CType(aky_doklad, tDokladPE).ZberneDl
        End Select


        Me.UPanelGridDLZbernej.RokVisible = True
        Me.UPanelGridDLZbernej.ZakazEdit = True

        Me.UPanelGridDLZbernej.SomVinomOkne = True ' lebo kuzasom uz v skoresom okne, v okne o fakture
        Me.UPanelGridDLZbernej.InitAsParent(xpsmz, Nothing, Me.AplikaciaWin, False, False, Nothing)
        Me.UPanelGridDLZbernej.SchovajToolbar(False)


        Me.UPanelGridDLZbernejPol.ZakazEdit = True


        ' The DL items grid follows the focused row of the DL grid through Polozky.
        Me.UPanelGridDLZbernejPol.InitAsChildPanel(Me.UPanelGridDLZbernej, "Polozky", Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridDLZbernejPol.SchovajToolbar(False)


        ' RowStyle handlers bold the matching row in each grid, and FocusedRowChanged handlers
        ' trigger the repaints. The DL items grid has two focus handlers: one restyles the FA
        ' items grid, the other repaints its own previous bold row.
        AddHandler Me.UPanelGridDLZbernej.GridView.RowStyle, AddressOf GridView1_RowStyleDLDok
        AddHandler Me.UPanelGridZberFAPolozky.GridView.RowStyle, AddressOf GridView1_RowStyleFA

        AddHandler Me.UPanelGridZberFAPolozky.GridView.FocusedRowChanged, AddressOf gridView3_FocusedRowChanged
        AddHandler Me.UPanelGridDLZbernejPol.GridView.FocusedRowChanged, AddressOf gridView1_FocusedRowChanged
        AddHandler Me.UPanelGridDLZbernejPol.GridView.RowStyle, AddressOf GridView1_RowStyleDLPolDok
        AddHandler Me.UPanelGridDLZbernejPol.GridView.FocusedRowChanged, AddressOf gridView4_FocusedRowChanged
    End Sub

    ''' <summary>
    ''' When the DL grid reloads its child data, the focused DL may have changed, so the FA items
    ''' highlight is recomputed.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles UPanelGridDLZbernej.RefreshChildData


        Me.uGridkontrol_Refresh()

    End Sub

    Private Sub uGridkontrol_RefreshDataFromParent() Handles UPanelGridDLZbernej.RefreshDataFromParent

        Me.uGridkontrol_Refresh()

    End Sub

    ''' <summary>
    ''' Row handles last painted bold by the RowStyle handlers; -1 means none yet, and the RowStyle
    ''' handlers skip negative handles.
    ''' </summary>
    Dim OldHandel As Integer = -1
    Dim OldHandel2 As Integer = -1
    ''' <summary>
    ''' Example: a focused DL item links to ZbernaPolozka X, and OldHandel is 5. LocateByValue finds
    ''' X at handle 3. RefreshRow(5) repaints row 5 without bold, and RefreshRow(3) paints row 3
    ''' bold, which sets OldHandel to 3.
    ''' </summary>
    Private Sub uGridkontrol_Refresh()
        ' Gives the items panel the focused DL's Oid, or Guid.Empty, before it recolours its rows.
        Me.UPanelGridZberFAPolozky.vezobnyDL = Me.AkaHodnotaOidDL
        Me.UPanelGridZberFAPolozky.ZmenFarbuAktaulenVybranychPolDL()
        Dim rowhandleKluc As Integer = Me.UPanelGridZberFAPolozky.GridView.LocateByValue("Oid", Me.AkaHodnotaDL)
        Me.UPanelGridZberFAPolozky.GridView.RefreshRow(OldHandel)
        Me.UPanelGridZberFAPolozky.GridView.RefreshRow(rowhandleKluc)

    End Sub
    ''' <summary>
    ''' Same pattern one level over: the focused FA item's ZbernyDL Oid picks the DL row to bold,
    ''' and OldHandel2 is repainted so it loses its bold.
    ''' </summary>
    Private Sub uGridkontrol2_Refresh()

        Dim rowhandleKluc As Integer = Me.UPanelGridDLZbernej.GridView.LocateByValue("Oid", Me.OidDLZBzFA)
        Me.UPanelGridDLZbernej.GridView.RefreshRow(OldHandel2)
        Me.UPanelGridDLZbernej.GridView.RefreshRow(rowhandleKluc)

    End Sub
    Private Sub gridView1_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Me.uGridkontrol_Refresh()
    End Sub
    Private Sub gridView3_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Me.uGridkontrol2_Refresh()
    End Sub
    Private Sub gridView4_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Me.uGridkontrol3_Refresh()
    End Sub

    Dim OldHandel3 As Integer = -1
    ''' <summary>
    ''' Repaints only the previously bold row of the DL items grid, so GridView1_RowStyleDLPolDok
    ''' can drop its bold after focus has moved.
    ''' </summary>
    Private Sub uGridkontrol3_Refresh()
        Me.UPanelGridDLZbernejPol.GridView.RefreshRow(OldHandel3)
    End Sub

    ''' <summary>
    ''' Oid of the focused DL item, cast to tPolFS; Guid.Empty if nothing is focused.
    ''' </summary>
    Private ReadOnly Property AkaHodnotaDLPol As Guid
        Get
            If Me.UPanelGridDLZbernejPol.EditPolozka IsNot Nothing Then
                Return CType(UPanelGridDLZbernejPol.EditPolozka, tPolFS).Oid
            Else
                Return Guid.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Oid of the ZbernaPolozka linked from the focused DL item, used as the FA items row to bold;
    ''' Guid.Empty when no item is focused or it has no link.
    ''' </summary>
    Private ReadOnly Property AkaHodnotaDL As Guid
        Get
            If Me.UPanelGridDLZbernejPol.EditPolozka IsNot Nothing AndAlso CType(UPanelGridDLZbernejPol.EditPolozka, tPolFS).ZbernaPolozka IsNot Nothing Then
                Return CType(UPanelGridDLZbernejPol.EditPolozka, tPolFS).ZbernaPolozka.Oid
            Else
                Return Guid.Empty
            End If
        End Get
    End Property
    ''' <summary>
    ''' Reverse link: the ZbernyDL of the focused FA item, used to pick the DL row to bold;
    ''' Guid.Empty when there is no focus or no link.
    ''' </summary>
    Private ReadOnly Property OidDLZBzFA As Guid
        Get
            If Me.UPanelGridZberFAPolozky.EditPolozka IsNot Nothing AndAlso CType(UPanelGridZberFAPolozky.EditPolozka, tPolFS).ZbernyDL IsNot Nothing Then
                Return CType(Me.UPanelGridZberFAPolozky.EditPolozka, tPolFS).ZbernyDL.Oid
            Else
                Return Guid.Empty
            End If
        End Get
    End Property


    ''' <summary>
    ''' Focused object of the DL grid cast to tDokladPEVE, or Nothing when no row is focused.
    ''' </summary>
    Public ReadOnly Property EditDoklad() As tDokladPEVE

        Get
            If Me.UPanelGridDLZbernej.FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(Me.UPanelGridDLZbernej.FocusedObject, tDokladPEVE)

            End If
        End Get

    End Property

    Private ReadOnly Property AkaHodnotaOidDL As Guid
        Get
            If EditDoklad IsNot Nothing Then
                Return EditDoklad.Oid
            Else
                Return Guid.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Applies two independent styles: bold for the DL linked from the focused FA item, and
    ''' MediumPurple text for the DL the form was opened with. Guids are compared as strings, and an
    ''' empty key matches only a row whose Oid is also empty.
    ''' </summary>
    Private Sub GridView1_RowStyleDLDok(sender As Object, e As RowStyleEventArgs)
        Dim View As GridView = CType(sender, GridView)
        ' Negative handles are DevExpress group or special rows, which have no Oid to compare.
        If e.RowHandle >= 0 Then
            Dim category As Object = View.GetRowCellValue(e.RowHandle, "Oid")
            Dim akeoid As Guid = CType(category, Guid)

            If akeoid.ToString.Equals(Me.OidDLZBzFA.ToString) Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.Options.UseFont = True
                ' Kept so uGridkontrol2_Refresh can repaint this row once the link moves
                ' elsewhere.
                Me.OldHandel2 = e.RowHandle
            Else
                e.Appearance.Options.UseFont = False


            End If

            If akeoid.ToString.Equals(OidDLZB.ToString) Then
                e.Appearance.ForeColor = Color.MediumPurple
                e.Appearance.Options.UseForeColor = True
            Else
                e.Appearance.Options.UseForeColor = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Bolds the focused DL item itself and records its handle in OldHandel3 for
    ''' uGridkontrol3_Refresh.
    ''' </summary>
    Private Sub GridView1_RowStyleDLPolDok(sender As Object, e As RowStyleEventArgs)
        Dim View As GridView = CType(sender, GridView)
        If e.RowHandle >= 0 Then
            Dim category As Object = View.GetRowCellValue(e.RowHandle, "Oid")
            Dim akeoid As Guid = CType(category, Guid)

            If akeoid.ToString.Equals(Me.AkaHodnotaDLPol.ToString) Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.Options.UseFont = True
                Me.OldHandel3 = e.RowHandle
            Else
                e.Appearance.Options.UseFont = False


            End If
        End If
    End Sub


    ''' <summary>
    ''' Bolds the FA item that the focused DL item points to through ZbernaPolozka, and records its
    ''' handle in OldHandel for uGridkontrol_Refresh.
    ''' </summary>
    Private Sub GridView1_RowStyleFA(sender As Object, e As RowStyleEventArgs)
        Dim View As GridView = CType(sender, GridView)
        If e.RowHandle >= 0 Then
            Dim category As Object = View.GetRowCellValue(e.RowHandle, "Oid")
            Dim akeoid As Guid = CType(category, Guid)

            If akeoid.ToString.Equals(Me.AkaHodnotaDL.ToString) Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.Options.UseFont = True
                Me.OldHandel = e.RowHandle
            Else
                e.Appearance.Options.UseFont = False


            End If
        End If
    End Sub

    ''' <summary>
    ''' Detaches the six handlers added in Incializuj, using the same method addresses, so the grid
    ''' views stop calling into the closed form.
    ''' </summary>
    Private Sub InfoZbernaFaktura_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        RemoveHandler Me.UPanelGridDLZbernej.GridView.RowStyle, AddressOf GridView1_RowStyleDLDok
        RemoveHandler Me.UPanelGridZberFAPolozky.GridView.RowStyle, AddressOf GridView1_RowStyleFA

        RemoveHandler Me.UPanelGridZberFAPolozky.GridView.FocusedRowChanged, AddressOf gridView3_FocusedRowChanged
        RemoveHandler Me.UPanelGridDLZbernejPol.GridView.FocusedRowChanged, AddressOf gridView1_FocusedRowChanged
        RemoveHandler Me.UPanelGridDLZbernejPol.GridView.RowStyle, AddressOf GridView1_RowStyleDLPolDok
        RemoveHandler Me.UPanelGridDLZbernejPol.GridView.FocusedRowChanged, AddressOf gridView4_FocusedRowChanged
    End Sub

    ''' <summary>
    ''' Runs after the constructor has bound the grids; skipped in the designer, where nothing is
    ''' bound.
    ''' </summary>
    Private Sub InfoZbernaFaktura_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Systemove.IsDesignMode = False Then
            Me.UPanelGridZberFAPolozky.SetRowStyle()
        End If
    End Sub
End Class
End Namespace
