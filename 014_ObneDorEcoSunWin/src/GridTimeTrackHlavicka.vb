' Shows the signed-in user's time-tracking headers in a parent grid, with their items in a child
' grid. It then attaches the form to a time-tracking object that is kept in an application-wide
' shared slot. That object's timer ticks are forwarded onto the form's own thread.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class GridTimeTrackHlavicka
    Inherits bXtraFormEcoSun

    Public Delegate Sub InvokeDelegateTTOject()

    Private WithEvents loTimeTrackObjekt As TimeTrackObjektSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The chained constructor runs the base setup and InitializeComponent first, so the form mode
    ''' is applied to a fully built form.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub ZapniTimeTrackObjekt()
        'ak este TimeTrackObjekt nie je zapnuty, zapneme ho
        If AplikaciaWin.SpolocneAppWin.oTimeTrackObjekt Is Nothing Then
            loTimeTrackObjekt = New TimeTrackObjektSun(AplikaciaWin)
            AplikaciaWin.SpolocneAppWin.oTimeTrackObjekt = loTimeTrackObjekt
        Else
            loTimeTrackObjekt = AplikaciaWin.SpolocneAppWin.oTimeTrackObjekt
        End If

    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        ' The "?" placeholder is bound to the current user's Oid.
        Dim criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tTimeTrackHlavicka.Uzivatel)}.Oid = ?", AplikaciaDataEcoSun.AktualnyUzivatel.Oid)

        Dim source = New XPServerCollectionSourceSun(uow, GetType(tTimeTrackHlavicka), criteria, False)
        uPanelGridTimeTrakingHlavicka.InitAsParent(source, GetType(EditTimeTrackHlavicka), AplikaciaWin, False, False)
        ' The child panel follows the parent's current row through its "Polozky" member, so the
        ' parent must be initialised first.
        UPanelGridTimeTrakingPolozky.InitAsChildPanel(uPanelGridTimeTrakingHlavicka, "Polozky", GetType(EditTimeTrackPolozka), AplikaciaWin, False, False)
        ZapniTimeTrackObjekt()


    End Sub

    Private Sub TTOjectTick()


    End Sub

    Private Sub loTimeTrackObjekt_TimerTickSunEvent() Handles loTimeTrackObjekt.TimerTickSunEvent

        ' BeginInvoke queues the handler on the form's thread and returns without waiting for it
        ' to run.
        BeginInvoke(New InvokeDelegateTTOject(AddressOf TTOjectTick))



    End Sub
End Class
