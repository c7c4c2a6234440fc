' A maximized form that shows one workstation's scan grid in box mode. The constructor opens its
' own unit of work, looks the workstation up by Oid and uses its code as the layout type. On load,
' the title gets the workstation name and code. The grid is set up only when the workstation has
' both a department and a machine.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class BjPrehladStrojKrabice
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "Item & Variables"

    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly Pracovisko As tBjPracovisko

#End Region

#Region "Properties"

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return DirectCast(Me.AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property


    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return Me.AWE.AplikaciaDataEcoSun
        End Get
    End Property

#End Region

#Region "Constructor"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Public Sub New(pAWE As AplikaciaWinEcoSun, pPracoviskoOid As Guid)
        MyBase.New(pAWE)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Uow = New UnitOfWorkEcoSun(Me.ADE)
        ' The result can be Nothing, so the layout type is only set when a record comes back.
        Pracovisko = Uow.FindObjectByOid(Of tBjPracovisko)(pPracoviskoOid, False)
        If (Pracovisko IsNot Nothing) Then Me.TypLayout = Pracovisko.Kod

    End Sub

#End Region

#Region "Private Methods"

    Private Sub DesignInicializacia()

        ' An incomplete workstation gets only an error suffix on the title and stays unmaximized.
        If (Pracovisko Is Nothing OrElse Pracovisko.Oddelenie Is Nothing OrElse Pracovisko.Stroj Is Nothing) Then
            Me.Text = String.Format("{0} - Chybne definované pracovisko", Me.Text)
            Return
        End If

        Me.Text = String.Format("{0} - {1} ({2})", Me.Text, Pracovisko.Nazov, Pracovisko.Kod)
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub KrabicovyGridInicializacia()
        Me.ucBjScanGridPracoviskoL.NastavKrabicoveZobrazenie()
    End Sub

#End Region

#Region "Events"
    Private Sub BjPrehladStrojKrabice_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The designer uses the parameterless constructor, which leaves Uow and Pracovisko unset.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        DesignInicializacia()

        If (Pracovisko IsNot Nothing AndAlso Pracovisko.Oddelenie IsNot Nothing AndAlso Pracovisko.Stroj IsNot Nothing) Then
            ' Box mode is set before Inicializacia, and the box display is applied only after it
            ' succeeds.
            Me.ucBjScanGridPracoviskoL.KrabicovyRezim = True
            Me.ucBjScanGridPracoviskoL.Inicializacia(Pracovisko, 10, Me.AWE)
        Else
            Exit Sub
        End If
        KrabicovyGridInicializacia()
    End Sub
#End Region

End Class
End Namespace
