' Lets the user choose the character of a new card in a modal dialog. OK turns the radio group's
' value into an eCharakterKarty in Charakter, sets DialogResult to OK and closes, while Esc and
' Enter are routed to the Cancel and OK buttons. The caller should read Charakter only after a
' DialogResult of OK.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
    Public Class EditKatalogVolbaTypuNovejKarty
        Inherits bXtraForm
        Private _Charakter As eCharakterKarty
        Public ReadOnly Property Charakter As eCharakterKarty
            Get
                Return _Charakter
            End Get
        End Property
        Public Sub New(pParentForm As Form)
            InitializeComponent()
            ' pParentForm must not be Nothing, because its icon is read here.
            Me.Icon = pParentForm.Icon
        End Sub

        Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
            ' Values 1 to 4 map to Skladová, Neskladová, Obal and Komis. Any other value leaves
            ' _Charakter unchanged, but the dialog still returns OK.
            Select Case Convert.ToInt32(BRadioGroupTyp.EditValue)
                Case 1
                    _Charakter = eCharakterKarty.Skladová
                Case 2
                    _Charakter = eCharakterKarty.Neskladová
                Case 3
                    _Charakter = eCharakterKarty.Obal
                Case 4
                    _Charakter = eCharakterKarty.Komis
            End Select
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End Sub

        Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
            Close()
        End Sub

        Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
            VyprazdnitBuffer = True
            BSimpleButtonOK.PerformClick()
        End Sub

        Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
            VyprazdnitBuffer = True
            BSimpleButtonZrusit.PerformClick()
        End Sub

        ''' <summary>
        ''' The result comes from the base handler, not from ret. ret only decides whether the key
        ''' message is blanked first.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim ret As Boolean
            ret = False
            Select Case keyData
                Case Keys.Escape
                    BoloStlaceneEsc(ret)
                Case Keys.Enter
                    BoloStlaceneEnter(ret)
            End Select
            ' After Enter or Esc was handled, the base handler receives an empty message instead
            ' of the original key.
            If ret Then
                msg = Nothing
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
            MyBase.LayoutUpgradeReset(sender, e)
        End Sub
    End Class
End Namespace
