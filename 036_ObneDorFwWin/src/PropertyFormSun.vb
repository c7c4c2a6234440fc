Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors

Public Class PropertyFormSun

    ''' <summary>
    ''' True when this window inspects another property grid, and then Ctrl+Shift+P is ignored.
    ''' </summary>
    Private zPropertygridu As Boolean
    Private oControl As Object

    Sub New(ByVal laplikaciawin As AplikaciaWin, ByVal lcontrol As Object, ByVal lzPropertygridu As Boolean)
        MyBase.New(laplikaciawin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        zPropertygridu = lzPropertygridu
        Text = "Super property grid"
        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        oControl = lcontrol
        Inicializuj()
    End Sub

    Sub New(ByVal laplikaciawin As AplikaciaWin, ByVal lcontrol As Object)
        MyBase.New(laplikaciawin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()


        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        oControl = lcontrol
        zPropertygridu = False
        Inicializuj()
    End Sub

    Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        Inicializuj()
    End Sub

    Private Sub Inicializuj()
        Dim unboundRowsHelper As UnboundRowsHelper = New UnboundRowsHelper(Me.propertyGridControl1)
        unboundRowsHelper.AddUnboundRow("UnboundInt", GetType(Integer))

        Me.propertyGridControl1.AutoGenerateRows = True
        ' Replaces the designer's selection of the form itself, after AutoGenerateRows is on, so
        ' rows are built for this object.
        Me.propertyGridControl1.SelectedObject = oControl

        ' lcontrol must not be Nothing, because the title uses the type name of the selected
        ' object.
        Text = Text & " - " & Me.propertyGridControl1.SelectedObject.GetType.Name
        Me.propertyGridControl1.OptionsFind.Visibility = DevExpress.XtraVerticalGrid.FindPanelVisibility.Always
    End Sub

    Private Sub BPivotGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If Not zPropertygridu Then
            If e.Control And e.Shift And e.KeyCode = Keys.P Then
                ' The new window inspects this window's grid and is passed True, so its own
                ' Ctrl+Shift+P is ignored and windows do not open in a chain.
                Dim frmNew = New PropertyFormSun(Me.AplikaciaWin, Me.propertyGridControl1, True)
                frmNew.Show()
            End If
        End If
    End Sub


End Class

''' <summary>
''' Adds rows to a property grid that belong to no property of the selected object; each keeps its
''' own value, starting at the default of its type.
''' </summary>
Public Class UnboundRowsHelper
    Private ReadOnly oGrid As DevExpress.XtraVerticalGrid.PropertyGridControl

    Public Sub New(lGrid As DevExpress.XtraVerticalGrid.PropertyGridControl)
        oGrid = lGrid
    End Sub

    Public Function AddUnboundRow(NazovPola As String, Typ As Type) As DevExpress.XtraVerticalGrid.Rows.EditorRow
        Dim Riadok As New DevExpress.XtraVerticalGrid.Rows.EditorRow(NazovPola)
        Riadok.Properties.RowType = Typ
        Riadok.Properties.Value = If(Typ.IsValueType, Activator.CreateInstance(Typ), Nothing)
        oGrid.Rows.Add(Riadok)
        Return Riadok
    End Function
End Class
