' Shows one machine's two workstations, found from a single workstation Oid: the constructor loads
' it in its own unit of work and queries the same department and machine for Strana 1 and Strana
' 2. Their codes set the layout. On Load the title shows their names and each scan grid gets one
' of them. If either is missing, the title flags a faulty machine and the grids stay empty.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Public Class BjPrehladStroj


#Region "Datove zdroje"

    ''' <summary>
    ''' Owns every object the form loads; both workstation fields belong to it.
    ''' </summary>
    ReadOnly Uow As UnitOfWorkEcoSun
    ReadOnly PracoviskoL As tBjPracovisko
    ReadOnly PracoviskoP As tBjPracovisko

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return CType(AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AWE.AplikaciaDataEcoSun
        End Get
    End Property

#End Region

#Region "Konstruktory"
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Konstruktor pre volanie z menu
    ''' </summary>
    Public Sub New(ByVal pAWE As AplikaciaWinEcoSun, ByVal pPracoviskoOid As Guid)
        MyBase.New(pAWE)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Uow = New UnitOfWorkEcoSun(ADE)
        Dim ziskaneCinnosti As tBjPracovisko = Uow.FindObjectByOid(Of tBjPracovisko)(pPracoviskoOid, False)
        ' FirstOrDefault returns Nothing when no workstation matches, which the guard below and
        ' the one in Load both check.
        PracoviskoL = (From p In New XPQuery(Of tBjPracovisko)(Uow)
                    Where p.Oddelenie.Oid = ziskaneCinnosti.Oddelenie.Oid AndAlso
                          p.Stroj.Oid = ziskaneCinnosti.Stroj.Oid AndAlso
                          p.Strana = 1
                    Select p).FirstOrDefault()
        PracoviskoP = (From p In New XPQuery(Of tBjPracovisko)(Uow)
                    Where p.Oddelenie.Oid = ziskaneCinnosti.Oddelenie.Oid AndAlso
                          p.Stroj.Oid = ziskaneCinnosti.Stroj.Oid AndAlso
                          p.Strana = 2
                    Select p).FirstOrDefault()

        If PracoviskoL Is Nothing OrElse PracoviskoP Is Nothing Then Return
        ' For codes A and B the layout key becomes "A-B"; it is set only when both sides exist.
        TypLayout = String.Format("{0}-{1}", PracoviskoL.Kod, PracoviskoP.Kod) ' ano, funguje vratane layoutu

    End Sub


#End Region


#Region "Design a inicializácia"

    Private Sub DesignInicializacia()
        If PracoviskoL Is Nothing OrElse PracoviskoP Is Nothing Then
            ' Also reached after the parameterless constructor, which leaves both fields Nothing.
            Me.Text = String.Format("{0} - Chybne definovaný stroj", Me.Text)
        Else
            Me.Text = String.Format("{0} - {1} + {2} ({3} + {4})",
                                    Me.Text, PracoviskoL.Nazov, PracoviskoP.Nazov, PracoviskoL.Kod, PracoviskoP.Kod)
        End If
    End Sub

#End Region

    Private Sub BjPrehladStroj_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        DesignInicializacia()

        If PracoviskoL Is Nothing OrElse PracoviskoP Is Nothing Then Exit Sub ' môže byť nastavené chybne
        ' Each grid is tied to its own side's workstation with the same argument 10.
        ucBjScanGridPracoviskoL.Inicializacia(PracoviskoL, 10, AWE)
        ucBjScanGridPracoviskoP.Inicializacia(PracoviskoP, 10, AWE)

    End Sub

End Class
End Namespace
