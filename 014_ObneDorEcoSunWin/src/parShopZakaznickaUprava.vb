' Shows shop settings in two property grids, one bound to NastaveniaShopGlobal and one to
' NastaveniaShopUzivatel. On load, each grid gets its object, then its rows, its description
' control and its editors, in that order, and then loses its first row. Only the global grid is
' passed to OznacGlobalnePrvky. Validation always succeeds.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parShopZakaznickaUprava
    Inherits _parEcoSun

    Private ReadOnly Property SpolocneAppDataEcoSun As SpolocneAppDataEcoSun
        Get
            ' CType throws if NastaveniaShopGlobal is not an XpoEcoSun.
            Return CType(NastaveniaShopGlobal, XpoEcoSun).AplikaciaDataEcoSun.SpolocneAppDataEcoSun
        End Get
    End Property

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so this panel never rejects its input.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True
    End Function

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Stops before the designer reaches the settings objects.
        If Systemove.IsDesignMode = True Then Return

        Me.BPropertyGridControlGlobal.XpObject = NastaveniaShopGlobal
        CreateRowsGlobal()
        Me.PropertyDescriptionControlGlobal.PropertyGrid = BPropertyGridControlGlobal
        Me.BPropertyGridControlGlobal.InitEditors()
        ' Removes the grid's first top-level row after the editors are initialized.
        Me.BPropertyGridControlGlobal.Rows.Remove(Me.BPropertyGridControlGlobal.Rows(0))

        Me.BPropertyGridControlUzivatel.XpObject = NastaveniaShopUzivatel
        CreateRowsUzivatel()
        Me.PropertyDescriptionControlUzivatel.PropertyGrid = BPropertyGridControlUzivatel
        Me.BPropertyGridControlUzivatel.InitEditors()
        Me.BPropertyGridControlUzivatel.Rows.Remove(Me.BPropertyGridControlUzivatel.Rows(0))

        OznacGlobalnePrvky(Me.BPropertyGridControlGlobal)

    End Sub

    Private Sub CreateRowsGlobal()
        Dim Category1 As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Misc")
        BPropertyGridControlGlobal.CreateChildRow(Category1, "Pocet", True)

        ' The GarneLin category and its ZalohyOrganizacia row appear only when this flag is set.
        If SpolocneAppDataEcoSun.GarneLin Then
            Dim Category3 As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("GarneLin - globálne nastavenia")
            BPropertyGridControlGlobal.CreateChildRow(Category3, "ZalohyOrganizacia", True)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the global grid, this grid gets no GarneLin category, whatever the flag's value.
    ''' </summary>
    Private Sub CreateRowsUzivatel()
        Dim Category1 As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Misc")
        BPropertyGridControlUzivatel.CreateChildRow(Category1, "Pocet", True)
    End Sub

End Class
