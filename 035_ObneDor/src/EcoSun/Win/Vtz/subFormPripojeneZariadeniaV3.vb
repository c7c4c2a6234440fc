' Shows, in a read-only panel, the electric device attached to whichever row is focused in a
' parent grid panel. InitAsGridChild locks the editors, shows only the electric-device item, fills
' its lookup from the unit of work, registers the panel as a child of the grid and then binds it.
' ConnectPanelDataSource rebinds the lookup to the focused row and is meant to be called again
' when the focus changes.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class subFormPripojeneZariadeniaV3
    Inherits bPanelData

    Public Sub New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The electric-device item is shown and the crane-runway and pressure-vessel items are hidden.
    ''' </summary>
    Public Sub NastavViditelnostPreDrahu()

        LayoutControlItemElektrickeZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutControlItemZeriavovaDraha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItemTlakovaNadoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    Private _lenPrezeranie As Boolean = False

    <DefaultValue(False)>
    Public Property LenPrezeranie As Boolean
        Set(value As Boolean)
            _lenPrezeranie = value
            ' All three lookup editors get the same switches, so a hidden editor stays locked just
            ' like the visible one.
            Dim prvky As bLookUpEditXno() = {BLookUpEditXnoElektrickeZariadenie, BLookUpEditXnoZeriavovaDraha, BLookUpEditXnoTlakovaNadoba}

            For Each prvok As bLookUpEditXno In prvky
                prvok.Properties.ReadOnly = value
                prvok.DajLenPrezeranie = value
                prvok.VypniEditTlacitka = value
                prvok.VypniNovy = value
                prvok.VypniTriBodkyTlacitka = value
                prvok.VypniGridTlacitko = value
                ' When read-only, the dropdown cannot open either; otherwise the editor's default
                ' decides.
                prvok.Properties.AllowDropDownWhenReadOnly = If _
                   (value, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.Default)

                Dim btnDel As EditorButton

                ' Every button the editor holds is hidden and disabled together, so none can be
                ' clicked while read-only.
                For Each btnDel In prvok.Properties.Buttons
                    btnDel.Visible = Not value
                    btnDel.Enabled = Not value
                Next

                prvok.OnDelSetNothing = Not value
                prvok.OnSpaceOpenPopup = Not value

            Next

            BLookUpEditXnoElektrickeZariadenie.AllowDrop = Not value 'tu pozor

        End Set
        Get
            Return _lenPrezeranie
        End Get
    End Property

    Public Sub InitAsGridChild(lParentPanel As uPanelGrid, uow As UnitOfWorkEcoSun)
        ' The panel is locked and laid out before any data is bound to it.
        LenPrezeranie = True
        NastavViditelnostPreDrahu()
        SpolFun.BindXpoLookup(BLookUpEditXnoElektrickeZariadenie, "Nazov", New XPCollectionSun(uow, GetType(tVtzZariadenieElektricke)), "ZariadenieElektricke!", New String() {"Nazov", "SerioveCislo"}, Nothing, 0)
        ParentPanel = lParentPanel

        ' The Contains check keeps a repeated call from registering the same panel twice.
        If Not ParentPanel.ChildPanels.Contains(Me) Then ParentPanel.ChildPanels.Add(Me)
        ConnectPanelDataSource(ParentPanel)
    End Sub

    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
        ' TryCast gives Nothing when no row is focused or the row is not a tVtzZariadenieDraha.
        ' Clearing the bindings first means the previous row's binding never stays attached.
        Dim pripZariadenie As tVtzZariadenieDraha = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), tVtzZariadenieDraha)
        BLookUpEditXnoElektrickeZariadenie.DataBindings.Clear()

        If pripZariadenie Is Nothing Then
            BLookUpEditXnoElektrickeZariadenie.EditValue = Nothing
            Return
        End If

        ' Never means the lookup only displays the row's value and never writes edits back to it.
        BLookUpEditXnoElektrickeZariadenie.DataBindings.Add(New Binding("EditValue", pripZariadenie, "ZariadenieElektricke!", True, DataSourceUpdateMode.Never))
    End Sub

End Class
End Namespace
