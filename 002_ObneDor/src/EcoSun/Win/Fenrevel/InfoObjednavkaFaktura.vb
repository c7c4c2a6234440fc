' Shows one document and the tDokladOPF2FS link records that reference it, in four grid panels:
' the document and its items on one side, the link records and their items on the other. The
' constructor picks a mode from the document's runtime type. For tDokladOVPFD and tDokladODPFV
' (typZObjed True) the link records are matched through Objednavka; for tDokladPE and tDokladVE
' they are matched through DokladFS. Incializuj binds all four panels to collections from one unit
' of work and attaches handlers that depend on the mode, and the Closed handler removes that same
' set. Focusing an item in one item grid focuses the item with the matching PolozkaOPF in the
' other item grid and draws it bold.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class InfoObjednavkaFaktura
    Inherits ObneDor.Fw.Win.bXtraForm
    ''' <summary>
    ''' The document being shown. It is set only by the document constructor and is read by
    ''' Incializuj for its type and Oid.
    ''' </summary>
    Dim aky_doklad As tDoklad
    Dim DoklTypPoh As eTpoh
    ''' <summary>
    ''' Stays True unless the document is tDokladPE or tDokladVE. It picks the link field, the child
    ''' property names and which handlers are attached and later removed.
    ''' </summary>
    Dim typZObjed As Boolean = True
    ''' <summary>
    ''' Row handle of the last row a row-style handler drew bold. Both row-style handlers assign it,
    ''' and the focus-sync code repaints that row so it can drop its bold style.
    ''' </summary>
    Dim OldHandel3 As Integer = -1
    Dim OldHandel2 As Integer = -1

    ''' <summary>
    ''' potomok od bForm / bPanel
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="lGridFormParametre"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Builds only the controls. It assigns no document and never calls Incializuj, so the
        ' panels stay unbound on this path.
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal laky_doklad As tDoklad)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        ' In the designer this returns before any data work, so only the layout is built.
        If IsDesignMode Then Exit Sub

        JeGridPanel = True

        aky_doklad = laky_doklad

        ' If the document is none of the four types, DoklTypPoh keeps its default value and
        ' typZObjed stays True, so no postfix or grid name below is assigned.
        If TypeOf laky_doklad Is tDokladOVPFD Then
            DoklTypPoh = eTpoh.OV_PFD
        ElseIf TypeOf laky_doklad Is tDokladODPFV Then
            DoklTypPoh = eTpoh.OD_PFV
        ElseIf TypeOf laky_doklad Is tDokladPE Then
            DoklTypPoh = eTpoh.PE
            typZObjed = False
        ElseIf TypeOf laky_doklad Is tDokladVE Then
            DoklTypPoh = eTpoh.VE
            typZObjed = False
        End If


        ' Each of the four kinds gets its own DC_Postfix and grid control name for all four
        ' panels, so the panels differ per kind.
        If DoklTypPoh = eTpoh.OV_PFD Then
            UPanelGridOBJ2FA.DC_Postfix = "OV2FA"
            UPanelGridOBJ2FAPoali.DC_Postfix = "OV2FA_POL"
            UPanelGridFA4OBJ.DC_Postfix = "FA4OV"
            UPanelGridFA4OBJPol.DC_Postfix = "FA4OV_Pol"
            UPanelGridOBJ2FA.GridControl.Name = "Grid_OV2FA"
            UPanelGridOBJ2FAPoali.GridControl.Name = "Grid_OV2FA_POL"
            UPanelGridFA4OBJ.GridControl.Name = "Grid_FA4OV"
            UPanelGridFA4OBJPol.GridControl.Name = "Grid_FA4OV_Pol"
        ElseIf DoklTypPoh = eTpoh.OD_PFV Then
            UPanelGridOBJ2FA.DC_Postfix = "OD2FA"
            UPanelGridOBJ2FAPoali.DC_Postfix = "OD2FA_POL"
            UPanelGridFA4OBJ.DC_Postfix = "FA4OD"
            UPanelGridFA4OBJPol.DC_Postfix = "FA4OD_Pol"
            UPanelGridOBJ2FA.GridControl.Name = "Grid_OD2FA"
            UPanelGridOBJ2FAPoali.GridControl.Name = "Grid_OD2FA_POL"
            UPanelGridFA4OBJ.GridControl.Name = "Grid_FA4OD"
            UPanelGridFA4OBJPol.GridControl.Name = "Grid_FA4OD_Pol"
        ElseIf DoklTypPoh = eTpoh.PE Then
            UPanelGridOBJ2FA.DC_Postfix = "PE2OBJ"
            UPanelGridOBJ2FAPoali.DC_Postfix = "PE2OBJ_POL"
            UPanelGridFA4OBJ.DC_Postfix = "OBJ4PE"
            UPanelGridFA4OBJPol.DC_Postfix = "OBJ4PE_Pol"
            UPanelGridOBJ2FA.GridControl.Name = "Grid_PE2OBJ"
            UPanelGridOBJ2FAPoali.GridControl.Name = "Grid_PE2OBJ_POL"
            UPanelGridFA4OBJ.GridControl.Name = "Grid_OBJ4PE"
            UPanelGridFA4OBJPol.GridControl.Name = "Grid_OBJ4PE_Pol"
        ElseIf DoklTypPoh = eTpoh.VE Then
            UPanelGridOBJ2FA.DC_Postfix = "VE2OBJ"
            UPanelGridOBJ2FAPoali.DC_Postfix = "VE2OBJ_POL"
            UPanelGridFA4OBJ.DC_Postfix = "OBJ4VE"
            UPanelGridFA4OBJPol.DC_Postfix = "OBJ4VE_Pol"
            UPanelGridOBJ2FA.GridControl.Name = "Grid_VE2OBJ"
            UPanelGridOBJ2FAPoali.GridControl.Name = "Grid_VE2OBJ_POL"
            UPanelGridFA4OBJ.GridControl.Name = "Grid_OBJ4VE"
            UPanelGridFA4OBJPol.GridControl.Name = "Grid_OBJ4VE_Pol"
        End If
        ' Runs after the postfixes and grid names are in place, so the panels already carry them
        ' when InitAsParent and InitAsChildPanel are called.
        Incializuj()

    End Sub

#Region "Suvisiace s inicializou Data Gridu"
    Private Sub Incializuj()
        If IsDesignMode Then Exit Sub


        ' Both collections share this unit of work, so the document row and the link records load
        ' in the same session.
        Dim uowObjednavka As New UnitOfWorkEcoSun(AplikaciaData)
        ' Filtered on the document's own Oid, so this collection holds at most the one document,
        ' loaded as its runtime type.
        Dim xpcDokladObj = New XPCollectionSun(uowObjednavka, aky_doklad.GetType, CriteriaOperator.Parse("Oid= ? ", aky_doklad.Oid))

        UPanelGridOBJ2FA.RokVisible = True
        UPanelGridOBJ2FA.ZakazEdit = True
        UPanelGridOBJ2FA.InitAsParent(xpcDokladObj, Nothing, AplikaciaWin, , False)
        UPanelGridOBJ2FA.SchovajToolbar(False)


        ' Incializacia slaveObject
        UPanelGridOBJ2FAPoali.ZakazEdit = True
        ' The item panel follows the focused row of the top panel through its Polozky property.
        UPanelGridOBJ2FAPoali.InitAsChildPanel(UPanelGridOBJ2FA, "Polozky", Nothing, AplikaciaWin)
        UPanelGridOBJ2FAPoali.SchovajToolbar(False)

        Dim XpcFaktura As XPCollectionSun
        If typZObjed Then
            ' Example: for an order document with Oid G, this loads every tDokladOPF2FS whose
            ' Objednavka.Oid equals G. In the other mode, the Else branch matches DokladFS.Oid
            ' against G instead.
            XpcFaktura = New XPCollectionSun(uowObjednavka, GetType(tDokladOPF2FS), CriteriaOperator.Parse(String.Format("{0}.Oid= ? ", "Objednavka"), aky_doklad.Oid))
            ' Only the order mode sets vezobnyObj here. The other mode sets it on
            ' UPanelGridOBJ2FAPoali later, from the focused link record, in RefreshChildData and
            ' Load.
            UPanelGridFA4OBJPol.vezobnyObj = aky_doklad.Oid
        Else
            XpcFaktura = New XPCollectionSun(uowObjednavka, GetType(tDokladOPF2FS), CriteriaOperator.Parse(String.Format("{0}.Oid= ? ", "DokladFS"), aky_doklad.Oid))
        End If

        UPanelGridFA4OBJ.RokVisible = True
        UPanelGridFA4OBJ.ZakazEdit = True
        UPanelGridFA4OBJ.InitAsParent(XpcFaktura, Nothing, AplikaciaWin,)
        UPanelGridFA4OBJ.SchovajToolbar(False)

        ' Incializacia slaveObject
        UPanelGridFA4OBJPol.ZakazEdit = True
        ' With no link records, the item panel is never bound as a child, but its toolbar call and
        ' handlers below still run.
        If XpcFaktura.Count > 0 Then
            If typZObjed Then
                UPanelGridFA4OBJPol.InitAsChildPanel(UPanelGridFA4OBJ, String.Format("{0}", "PolozkyFS"), Nothing, AplikaciaWin)
            Else
                UPanelGridFA4OBJPol.InitAsChildPanel(UPanelGridFA4OBJ, String.Format("{0}", "PolozkyOPF"), Nothing, AplikaciaWin)
            End If
        End If

        UPanelGridFA4OBJPol.SchovajToolbar(False)

        ' The non-order mode syncs from the document's item grid toward the link-record grids. The
        ' order mode syncs from the link-record item grid back to the document's item grid.
        If Not typZObjed Then
            AddHandler UPanelGridFA4OBJPol.GridView.RowStyle, AddressOf GridView1_RowStyleDLPolDok
            AddHandler UPanelGridOBJ2FAPoali.GridView.FocusedRowChanged, AddressOf gridView4_FocusedRowChanged
            AddHandler UPanelGridOBJ2FAPoali.GridView.FocusedRowChanged, AddressOf OBJ2FAPoali_FocusedRowChanged
            AddHandler UPanelGridFA4OBJ.GridView.RowStyle, AddressOf UPanelGridFA4OBJ_RowStyle
        Else
            AddHandler UPanelGridOBJ2FAPoali.GridView.RowStyle, AddressOf GridView1_RowStyleDLPolDok
            AddHandler UPanelGridFA4OBJPol.GridView.FocusedRowChanged, AddressOf gridView4_FocusedRowChanged
        End If

    End Sub
#End Region

#Region "Obnova dat a zobrazenie relevantných pohľadov po prikazoch či otvorení dokladov"

    Private Sub uGridkontrol_RefreshDataFromParent() Handles UPanelGridFA4OBJPol.RefreshDataFromParent
        uGridkontrol3_Refresh()
    End Sub

    ''' <summary>
    ''' Runs when the link-record panel refreshes its children. It reapplies row styling so the bold
    ''' row matches the newly focused link record. The ?. check skips this when no record is
    ''' focused.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles UPanelGridFA4OBJ.RefreshChildData
        If typZObjed Then
            UPanelGridFA4OBJPol.SetRowStyle()
        Else
            If AkaHodnotaOPF2FS?.Objednavka IsNot Nothing Then
                UPanelGridOBJ2FAPoali.vezobnyObj = AkaHodnotaOPF2FS.Objednavka.Oid
                UPanelGridOBJ2FAPoali.SetRowStyle()
            End If
        End If

    End Sub

    Private Sub gridView4_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)
        uGridkontrol3_Refresh()
    End Sub

    Private Sub OBJ2FAPoali_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)
        If typZObjed Then
        Else
            ' Finds the link record whose Objednavka.Oid equals the DokladOPF.Oid of the focused
            ' document item. The CType throws unless that item is a tPolFS.
            Dim rowhandel = UPanelGridFA4OBJ.GridView.LocateByValue(String.Format("{0}.Oid", "Objednavka"), CType(AkaHodnotaFaPol, tPolFS).DokladOPF?.Oid)
            UPanelGridFA4OBJ.GridView.FocusedRowHandle = rowhandel
            UPanelGridFA4OBJ.GridView.RefreshRow(OldHandel2)
        End If
    End Sub

    ''' <summary>
    ''' Bolds the link record that belongs to the focused document item, as found by
    ''' OBJ2FAPoali_FocusedRowChanged. It does this only in the non-order mode.
    ''' </summary>
    Private Sub UPanelGridFA4OBJ_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Dim view As GridView = CType(sender, GridView)
        ' Negative handles are group or special rows that hold no data object, so they keep their
        ' default style.
        If e.RowHandle < 0 Then Return
        Dim Refidd As Guid
        Dim jestoakyverzia = False
        If typZObjed Then
        Else
            Refidd = CType(view.GetRow(e.RowHandle), tDokladOPF2FS).Objednavka.Oid

            If AkaHodnotaFaPol IsNot Nothing AndAlso CType(AkaHodnotaFaPol, tPolFS).DokladOPF IsNot Nothing Then
                jestoakyverzia = Refidd.ToString.Equals(CType(AkaHodnotaFaPol, tPolFS).DokladOPF.Oid.ToString)
            End If
        End If

        If jestoakyverzia Then
            e.Appearance.FontStyleDelta = FontStyle.Bold
            e.Appearance.Options.UseFont = True
            OldHandel3 = e.RowHandle
        Else
            e.Appearance.Options.UseFont = False
        End If
    End Sub

    ''' <summary>
    ''' Focuses, in the opposite item grid, the row whose Oid equals the focused item's PolozkaOPF.
    ''' It then repaints the last bold row so its style is recomputed. Nothing happens unless both
    ''' item grids have a focused row.
    ''' </summary>
    Private Sub uGridkontrol3_Refresh()
        If typZObjed Then
            If AkaHodnotaFaPol IsNot Nothing AndAlso AkaHodnotaObjPol IsNot Nothing Then
                ' Order mode: the source is the focused link-record item (AkaHodnotaObjPol) and
                ' the target is the document's item grid.
                Dim rowhandel = UPanelGridOBJ2FAPoali.GridView.LocateByValue("Oid", CType(AkaHodnotaObjPol, tPolFS).PolozkaOPF)
                UPanelGridOBJ2FAPoali.GridView.FocusedRowHandle = rowhandel
                UPanelGridOBJ2FAPoali.GridView.RefreshRow(OldHandel3)
            End If
        Else
            If AkaHodnotaObjPol IsNot Nothing AndAlso AkaHodnotaFaPol IsNot Nothing Then
                ' Non-order mode: the source is the focused document item (AkaHodnotaFaPol) and
                ' the target is the link-record item grid.
                Dim rowhandel = UPanelGridFA4OBJPol.GridView.LocateByValue("Oid", CType(AkaHodnotaFaPol, tPolFS).PolozkaOPF)
                UPanelGridFA4OBJPol.GridView.FocusedRowHandle = rowhandel
                UPanelGridFA4OBJPol.GridView.RefreshRow(OldHandel3)
            End If
        End If
    End Sub

#End Region

#Region "Akutalne oznacene riadky v jednotlivych gridoch"

    ''' <summary>
    ''' The focused row of the link-record panel, or Nothing when no row is focused.
    ''' </summary>
    Public ReadOnly Property AkaHodnotaOPF2FS() As tDokladOPF2FS
        Get
            If UPanelGridFA4OBJ.FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(UPanelGridFA4OBJ.FocusedObject, tDokladOPF2FS)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reads the focused row of the document's item panel (UPanelGridOBJ2FAPoali), whatever the
    ''' property name suggests.
    ''' </summary>
    Public ReadOnly Property AkaHodnotaFaPol() As tPol
        Get
            If UPanelGridOBJ2FAPoali.FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(UPanelGridOBJ2FAPoali.FocusedObject, tPol)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reads the focused row of the link-record item panel (UPanelGridFA4OBJPol).
    ''' </summary>
    Public ReadOnly Property AkaHodnotaObjPol() As tPol
        Get
            If UPanelGridFA4OBJPol.FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(UPanelGridFA4OBJPol.FocusedObject, tPol)
            End If
        End Get
    End Property

#End Region

#Region "Farbičky"

    ''' <summary>
    ''' Attached to whichever item grid is the sync target. It bolds the row whose Oid matches the
    ''' PolozkaOPF of the focused item in the other grid. Example: if the focused item's PolozkaOPF
    ''' equals a row's Oid, that row is drawn bold and its handle is stored.
    ''' </summary>
    Private Sub GridView1_RowStyleDLPolDok(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Dim view As GridView = CType(sender, GridView)
        If e.RowHandle < 0 Then Return
        Dim Refidd As Guid
        Dim jestoakyverzia = False
        If typZObjed Then
            Refidd = CType(view.GetRow(e.RowHandle), tPol).Oid
            If AkaHodnotaObjPol IsNot Nothing Then
                ' Values are compared as strings, so a Guid Oid matches a PolozkaOPF with the same
                ' text form. The cast requires the focused item to be a tPolFS.
                jestoakyverzia = Refidd.ToString.Equals(CType(AkaHodnotaObjPol, tPolFS).PolozkaOPF.ToString)
            End If
        Else
            Refidd = CType(view.GetRow(e.RowHandle), tPol).Oid
            If AkaHodnotaFaPol IsNot Nothing Then
                jestoakyverzia = Refidd.ToString.Equals(CType(AkaHodnotaFaPol, tPolFS).PolozkaOPF.ToString)
            End If
        End If


        If jestoakyverzia Then
            e.Appearance.FontStyleDelta = FontStyle.Bold
            e.Appearance.Options.UseFont = True
            OldHandel3 = e.RowHandle
        Else
            e.Appearance.Options.UseFont = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Removes exactly the handler set that Incializuj attached. This works because typZObjed does
    ''' not change after the constructor.
    ''' </summary>
    Private Sub InfoZbernaFaktura_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If Not typZObjed Then
            RemoveHandler UPanelGridFA4OBJPol.GridView.RowStyle, AddressOf GridView1_RowStyleDLPolDok
            RemoveHandler UPanelGridOBJ2FAPoali.GridView.FocusedRowChanged, AddressOf gridView4_FocusedRowChanged
            RemoveHandler UPanelGridOBJ2FAPoali.GridView.FocusedRowChanged, AddressOf OBJ2FAPoali_FocusedRowChanged
            RemoveHandler UPanelGridFA4OBJ.GridView.RowStyle, AddressOf UPanelGridFA4OBJ_RowStyle
        Else
            RemoveHandler UPanelGridOBJ2FAPoali.GridView.RowStyle, AddressOf GridView1_RowStyleDLPolDok
            RemoveHandler UPanelGridFA4OBJPol.GridView.FocusedRowChanged, AddressOf gridView4_FocusedRowChanged
        End If

    End Sub

    ''' <summary>
    ''' Applies the same initial row styling as RefreshChildData, because that event may not have
    ''' fired yet for the first focused link record.
    ''' </summary>
    Private Sub InfoZbernaFaktura_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsDesignMode Then Exit Sub

        If typZObjed Then
            UPanelGridFA4OBJPol.SetRowStyle()
        Else
            If AkaHodnotaOPF2FS?.Objednavka IsNot Nothing Then
                UPanelGridOBJ2FAPoali.vezobnyObj = AkaHodnotaOPF2FS.Objednavka.Oid
                UPanelGridOBJ2FAPoali.SetRowStyle()
            End If
        End If
        'Mena textov labelov
        If Not typZObjed Then
            ' Only the non-order mode relabels the layout groups, because there the panels hold
            ' the other side of the link.
            LayoutControlGroup2.Text = "Faktúra/Dodací list"
            LayoutControlGroup5.Text = "Položky faktúry/dodacieho listu"
            LayoutControlGroup3.Text = "Zoznam objednávok"
            LayoutControlGroup4.Text = "Položky objednávky"
            ' Keyboard focus goes to the item grid whose focus changes drive the sync in each
            ' mode.
            UPanelGridOBJ2FAPoali.GridControl.Select()
        Else
            UPanelGridFA4OBJPol.GridControl.Select()
        End If

    End Sub


End Class
End Namespace
