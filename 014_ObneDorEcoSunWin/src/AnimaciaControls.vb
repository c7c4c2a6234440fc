' Animates one control with a DevExpress push transition that slides in from the right. The
' constructor stores the control and calls Inicializacia, which builds a TransitionManager holding
' one transition bound to that control. The speed property turns each enum value into the frame
' interval of that transition. StartAnimacie waits for any running transition to finish and then
' starts a new one on the stored control, and KoniecAnimacie ends it.
Imports DevExpress.Utils.Animation
Imports System.Windows.Forms

Public Class AnimaciaControls

    Public Enum eRychlost
        Bezna
        Pomaly
        Rychlo
        VelmiPomaly
        VelmiRychlo
        Okamzite
        ' s17g002w: the frame interval 002's EditShopPredaj.6 sets for its grid (250 ticks)
        Ticks250
    End Enum


    Private WithEvents Manager As TransitionManager
    Private Prvok As Control
    Private _rychlostAnimacie As eRychlost = eRychlost.Bezna
    Public Property RychlostAnimacie As eRychlost
        Get
            Return _rychlostAnimacie
        End Get
        Set(value As eRychlost)
            _rychlostAnimacie = value
            Dim Rychlost As Integer
            ' Each enum value has its own Case, so Rychlost is always set. For example, Rychlo
            ' gives 3000 and VelmiPomaly gives 50000.
            Select Case value
                Case eRychlost.Bezna : Rychlost = 10000
                Case eRychlost.Pomaly : Rychlost = 20000
                Case eRychlost.Rychlo : Rychlost = 3000
                Case eRychlost.VelmiPomaly : Rychlost = 50000
                Case eRychlost.VelmiRychlo : Rychlost = 1000
                Case eRychlost.Okamzite : Rychlost = 1
                Case eRychlost.Ticks250 : Rychlost = 250
            End Select
            ' The transition is looked up by the stored control, so this setter only works after
            ' Inicializacia has created Manager and added that control's transition.
            Manager.Transitions(Prvok).TransitionType.Parameters.FrameInterval = Rychlost
        End Set
    End Property


    Private Sub Inicializacia()

        Dim Transition As New Transition()
        Manager = New TransitionManager()
        Manager.ShowWaitingIndicator = False

        Transition = New Transition()
        Dim tt As New PushTransition()
        tt.Parameters.EffectOptions = PushEffectOptions.FromRight
        Transition.Control = Prvok
        Transition.TransitionType = tt
        Manager.Transitions.Add(Transition)
        ' This must come after Transitions.Add, because the setter reads the transition that was
        ' just registered.
        RychlostAnimacie = eRychlost.Bezna

    End Sub

    Public Sub New(Control As Control)

        Prvok = Control
        Inicializacia()

    End Sub

    Public Sub StartAnimacie()

        ' DoEvents keeps the message loop running until the previous transition is over, so two
        ' transitions never overlap. Other UI events can still run while it waits.
        While Manager.IsTransition
            Application.DoEvents()
        End While
        Manager.StartTransition(Prvok)
    End Sub

    Public Sub KoniecAnimacie()
        Manager.EndTransition()
    End Sub

End Class
