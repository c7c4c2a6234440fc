' Print-parameter form whose parameterized constructor builds the designer controls, marks the
' parameter type as Vlastne, then runs Inicializacia. The ADE property exposes the application
' data as AplikaciaDataEcosun, Validator accepts every input, and NastavViditelnostPrvkov hides
' one option for certain indices.
Imports System.Windows.Forms

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.BusinessLayer
Imports ObneDor.EcoSun.Data.BusinessLayer.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.BindingSource
Imports ObneDor.EcoSun.Win.BindingSource.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakDLparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

    Private kdeUmiestniPodpisNaDoklade As String = "Prevzal"

    Public Sub New()

        ' Designer
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Designer
        InitializeComponent()

        ' Set after InitializeComponent and before Inicializacia, so both the controls and the
        ' parameter type exist when initialization runs.
        TypParametrov = eGroupNastavenieTlace.Vlastne

        Inicializacia()

    End Sub

    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            ' Two casts: oAplikaciaWin to AplikaciaWin, then its AplikaciaData to
            ' AplikaciaDataEcosun; CType throws InvalidCastException if either type differs.
            ADE = CType(CType(oAplikaciaWin, ObneDor.Fw.Win.AplikaciaWin).AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Overrides Function Validator() As Boolean
        ' No check is made, so the parameters are always accepted.
        Return True
    End Function

    Private Sub NastavViditelnostPrvkov()
        ' Only for index 139 or 147 is the checkbox cleared and its layout item hidden, so the
        ' option stays off and can't be re-enabled; other indices change nothing.
        Select Case GetIndex()
            Case 139, 147
                BCheckEditRozpisVedlMJ.Checked = False
                BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select
    End Sub

End Class
End Namespace
