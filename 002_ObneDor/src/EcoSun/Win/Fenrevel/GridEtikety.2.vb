' Constructors for a grid form that keep the given panel, choose a form name or a
' value-distinguishing name from the panel's kind, and then call Inicializacia.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Partial Public Class GridEtikety
    Inherits ObneDor.Fw.Win.bXtraForm

    Dim UzNastartoval As Boolean = False

    Private coSomVybral As String = String.Empty

    ''' <summary>
    ''' Chains to the two-argument constructor first, so Karta is assigned only after Inicializacia
    ''' has already run.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lUPanelGrid As uPanelGrid, lKarta As tKarta)
        Me.New(lAplikaciaWin, lUPanelGrid)
        Karta = lKarta
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lUPanelGrid As uPanelGrid)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        ' In the designer, the constructor returns before uPanel is set and before Inicializacia
        ' runs.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        uPanel = lUPanelGrid

        ' The two settings below are exclusive: when JeTlacZDoslychFaktur is true, card and
        ' catalog panels do not get "KARTA".
        If JeTlacZDoslychFaktur(uPanel) Then
            Me.Name = "GridEtiketyDosleFaktury"
        Else
            If TypeOf uPanel Is uPanelGridKarta Or TypeOf uPanel Is uPanelGridKatalog Then
                Me.RozlisovaciNazovpreHodnoty = "KARTA"
            End If
        End If

        ' Runs last, so uPanel and the name settings are already in place.
        Inicializacia()

    End Sub

End Class
End Namespace
