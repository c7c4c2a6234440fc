' Shows tPrehliadka records in a master grid with dependent child panels. The Load handler creates
' a unit of work and a server-side collection source, initializes the master panel from it,
' attaches each child panel to the master by a tPrehliadka property name, and then calls
' SkryZalozku on three of the child panels. ZmenaRiadku1 reads the master's focused row and sets
' whether the defects panel's new-item button is enabled.
Option Explicit On
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class GridPrehliadky
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Chains to the first constructor so InitializeComponent runs before the parameters are
    ''' stored. RezimFormu is read from GridFormParam on the next lines, so lGridFormParametre must
    ''' not be Nothing.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridPrehliadky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' The filter keeps only rows whose ObjectType equals the type that the unit of work
        ' records for tPrehliadka.
        Dim lXPCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(lUow, GetType(tPrehliadka), New DevExpress.Data.Filtering.BinaryOperator("ObjectType", lUow.GetObjectType(lUow.GetClassInfo(GetType(tPrehliadka)))), False)
        Me.UPanelGridPrehliadkyZariadeni.InitAsParent(lXPCollectionSource, GetType(EditPrehliadka), Me.AplikaciaWin, False, False)
        Me.UPanelGridPrehliadkyZariadeni.BarButtonItemNovy.Visibility = Global.DevExpress.XtraBars.BarItemVisibility.Always
        Me.UPanelGridPrehliadkyZariadeni.BarButtonItemIkonaKopia.Visibility = Global.DevExpress.XtraBars.BarItemVisibility.Always
        ' The child panels take the master panel as an argument, so they are initialized after it.
        Me.UPanelGridPraca.InitAsChildPanel(Me.UPanelGridPrehliadkyZariadeni, tPrehliadka.Fields.Prace.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelGridPrehliadkyZariadeni, tPrehliadka.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridFileFoto.InitAsChildPanel(Me.UPanelGridPrehliadkyZariadeni, tPrehliadka.Fields.Obrazky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.RtFpanelPoznamky.InitAsGridChild(Me.UPanelGridPrehliadkyZariadeni, lXPCollectionSource, tPrehliadka.Fields.Poznamka.PropertyName, Me.AplikaciaWin)
        ' Name and DC_Postfix are set before InitAsChildPanel, so they are already in place when
        ' that call runs.
        Me.UPanelGridNedostatky.Name = "uPanelGridNedostatok_Polozky"
        Me.UPanelGridNedostatky.DC_Postfix = "Polozky"
        Me.UPanelGridNedostatky.InitAsChildPanel(Me.UPanelGridPrehliadkyZariadeni, tPrehliadka.Fields.Nedostatky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridMeranie1.InitAsChildPanel(Me.UPanelGridPrehliadkyZariadeni, tPrehliadka.Fields.Veliciny.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridMeranieRozvadzac.InitAsChildPanel(Me.UPanelGridPrehliadkyZariadeni, tPrehliadka.Fields.MeraniaRozvadzaca.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridKontrola1.InitAsChildPanel(Me.UPanelGridPrehliadkyZariadeni, tPrehliadka.Fields.Kontroly.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        ' These calls run only after all the child panels are initialized.
        Me.UPanelGridPraca.SkryZalozku(Me.AplikaciaData)
        Me.UPanelGridNedostatky.SkryZalozku(Me.AplikaciaData)
        Me.UPanelGridMeranie1.SkryZalozku(Me.AplikaciaData)
    End Sub

    ''' <summary>
    ''' The PanelGrid argument is not read. The button state comes only from the master grid's
    ''' focused row.
    ''' </summary>
    Public Sub ZmenaRiadku1(PanelGrid As uPanelGridPrehliadky)
        Dim lPre As tPrehliadka = CType(Me.UPanelGridPrehliadkyZariadeni.GridView.GetRow(Me.UPanelGridPrehliadkyZariadeni.GridView.FocusedRowHandle), tPrehliadka)
        ' If no row is focused (lPre is Nothing), the button keeps its current state.
        If lPre IsNot Nothing Then
            If lPre.Dokoncene = True Then
                Me.UPanelGridNedostatky.BarButtonItemNovy.Enabled = True
            Else
                Me.UPanelGridNedostatky.BarButtonItemNovy.Enabled = False
            End If
        End If

    End Sub

End Class
End Namespace
