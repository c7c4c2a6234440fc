' Grid panel that adds an image panel toggle, a mass-change dialog and persistence of the image
' panel state. The image state lives in PomObjPreGridTovSkup. RestoreControls loads it and
' SaveControls writes it, each alongside the base grid layout. Toggling from the toolbar button or
' Alt+W keeps it in step with oFwObrazkovyHelper. All image handling is skipped while
' oFwObrazkovyHelper is Nothing.
Imports DevExpress.Data
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid

Namespace SelneRix.Win.Fenrevel
Partial Public Class uPanelGridTovarSkupina

    Public WithEvents PomObjPreGridTovSkup As OdkladaciObjektKariet

    ''' <summary>
    ''' Creates the settings holder before InitializeComponent, so it is not Nothing when
    ''' RestoreControls, SaveControls or the toggle use it.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je nevyhnutné pre ukázanie dizajnéra.
        PomObjPreGridTovSkup = New OdkladaciObjektKariet
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Pri inicializacii
    ''' </summary>
    Public Overrides Sub PoInit()
        ' In design mode this returns before the button change and before MyBase.PoInit, so the
        ' designer never runs base initialization.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        MyBase.PoInit()
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
        ' Only Alt+W without Ctrl toggles the image panel, which excludes combinations that also
        ' hold Ctrl.
        If e.Control = False And e.Alt = True Then
            If e.KeyCode = Keys.W Then
                ZapniVypniPanelObrazko()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Volá sa z Win Detail Bind stranu
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles MyBase.RefreshChildData
        'napr. Ak mam panel s obrazkami zobrazeny a meni sa v detaile Katalógové číslo, nech sa zmaze
        'pri posune v gride
        If oFwObrazkovyHelper IsNot Nothing Then
            ' Redraws the image window for the current row, so images from the previous row do not
            ' stay shown.
            oFwObrazkovyHelper.ZobrazObrazkyVOkne()
        End If
    End Sub
    ''' <summary>
    ''' Nacitava obsah gridu z XML súboru.
    ''' </summary>
    ''' <param name="AkySubor">Meno súboru do ktorého sa má vkladat.</param> 
    Public Overrides Sub RestoreControls(AkySubor As String, ByRef NameDir As String)
        ' Only the base grid layout is restored here; the image state is handled by the
        ' single-argument overload.
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub
    Public Overrides Sub RestoreControls(AkySubor As String)
        MyBase.RestoreControls(AkySubor)
        ' With no file name, only the base layout is restored and the image state is left
        ' untouched.
        If AkySubor IsNot Nothing AndAlso AkySubor <> "" Then
            PomObjPreGridTovSkup.Subor = AkySubor
            If My.Computer.FileSystem.FileExists(PomObjPreGridTovSkup.Subor) Then
                PomObjPreGridTovSkup.Nacitaj()
                PomObjPreGridTovSkup.MamNacitane = True
            End If

            ' This also runs when the file was missing, and then applies whatever value the flag
            ' already held.
            If oFwObrazkovyHelper IsNot Nothing Then
                oFwObrazkovyHelper.ZapniVypniObrazky(PomObjPreGridTovSkup.ObrazkyZapnute)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ulozi zobrazenie Gridu ktory bol nastaveny do XML suboru.
    ''' </summary>
    ''' <param name="AkySubor">Meno súboru do ktorého sa má vkladat.</param>
    ''' <param name="NameDir">Meno adresara kde sa bude vytvarat AkySubor</param>
    Public Overrides Sub SaveControls(AkySubor As String, NameDir As String)
        MyBase.SaveControls(AkySubor, NameDir)
    End Sub

    Public Overrides Sub SaveControls(AkySubor As String)
        MyBase.SaveControls(AkySubor)
        ' A named file receives the current image state before saving; an empty name calls Uloz
        ' with whatever Subor and flag were set earlier.
        If AkySubor IsNot Nothing AndAlso AkySubor <> "" Then
            PomObjPreGridTovSkup.Subor = AkySubor
            If oFwObrazkovyHelper IsNot Nothing Then
                PomObjPreGridTovSkup.ObrazkyZapnute = oFwObrazkovyHelper.ObrazkyZapnute
            End If
            PomObjPreGridTovSkup.Uloz()
        Else

            PomObjPreGridTovSkup.Uloz()
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ZapniVypniPanelObrazko()
    End Sub

    Private Sub ZapniVypniPanelObrazko()
        If oFwObrazkovyHelper IsNot Nothing Then
            ' The flag is read back from the helper after toggling rather than reusing the negated
            ' value, so the stored state matches what the helper applied.
            oFwObrazkovyHelper.ZapniVypniObrazky(Not oFwObrazkovyHelper.ObrazkyZapnute)
            PomObjPreGridTovSkup.ObrazkyZapnute = oFwObrazkovyHelper.ObrazkyZapnute
        End If
    End Sub
    Public Overrides Sub HromadnaZmena()

        ' The dialog receives this panel, runs modally and is disposed once it returns.
        Dim f As New HromadnaZmenaData(Me)
        f.ShowDialog()
        f.Dispose()

    End Sub

End Class

''' <summary>
''' Settings holder with an image panel flag and a loaded flag; the constructor sets the loaded flag
''' to False.
''' </summary>
Public Class OdkladaciObjektTovSkupin
    Inherits Nastavenia

    Private _obrazkyZapnute As Boolean
    Public mamNacitane As Boolean

#Region "Initialize"
    Sub New()
        Me.mamNacitane = False
    End Sub
#End Region

#Region "Properties"

    Public Property ObrazkyZapnute As Boolean
        Set(value As Boolean)
            Me._obrazkyZapnute = value
        End Set
        Get
            Return Me._obrazkyZapnute
        End Get
    End Property
#End Region

End Class

End Namespace
