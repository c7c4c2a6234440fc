''' <summary>
''' A dialog that lets the user choose which EAN terminal type to use, offering only the terminal
''' kinds that the application data reports as switched on. On load it enables or disables each
''' radio option and preselects one. Pressing OK maps the chosen radio value to a TerminalEan.eTyp,
''' stores it in Typ and closes with DialogResult OK. Cancel closes without setting Typ.
''' </summary>
Public Class VyberTerminalEan
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Set only by the OK handler, so callers should read it only after the dialog returns OK.
    ''' </summary>
    Public ReadOnly Property Typ() As TerminalEan.eTyp

    ''' <summary>
    ''' CType throws InvalidCastException if AplikaciaData is not the EcoSun-specific type.
    ''' </summary>
    Private ReadOnly Property ADE() As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        End Get
    End Property


#Region "Dizajn"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        Me.Icon = Me.FindForm().Icon
    End Sub


    ''' <summary>
    ''' Checks run in the order 2, 1, 0, so the last enabled option wins the preselection. For
    ''' example, if Android and HT682 are both on, EditValue ends at 0 (HT682). If none is on, the
    ''' designer's default value stays.
    ''' </summary>
    Private Sub InicializaciaDesign()
        If TerminalEanAndroidDorraTix.VratJeZapnuty(ADE) = True Then
            Me.BRadioGroupTyp.Properties.Items.GetItemByValue(2).Enabled = True
            Me.BRadioGroupTyp.EditValue = 2
        Else
            Me.BRadioGroupTyp.Properties.Items.GetItemByValue(2).Enabled = False
        End If

        If TerminalEanBrinotiaHT630.VratJeZapnuty(ADE) = True Then
            Me.BRadioGroupTyp.Properties.Items.GetItemByValue(1).Enabled = True
            Me.BRadioGroupTyp.EditValue = 1
        Else
            Me.BRadioGroupTyp.Properties.Items.GetItemByValue(1).Enabled = False
        End If

        If TerminalEanBrinotiaHT682.VratJeZapnuty(ADE) = True Then
            Me.BRadioGroupTyp.Properties.Items.GetItemByValue(0).Enabled = True
            Me.BRadioGroupTyp.EditValue = 0
        Else
            Me.BRadioGroupTyp.Properties.Items.GetItemByValue(0).Enabled = False
        End If
    End Sub

#End Region


    Private Sub VyberTerminalEan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Skipped in design mode so the designer never queries application data.
        If ObneDor.Fw.Base.Systemove.IsDesignMode = True Then Exit Sub

        Me.InicializaciaDesign()
    End Sub

    Private Sub BSimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonOK.Click
        ' Radio values 0, 1 and 2 map to HT682, HT630 and Android. Any other value yields
        ' Nedefinovany.
        Select Case Convert.ToInt32(Me.BRadioGroupTyp.EditValue)
            Case 0
                _Typ = TerminalEan.eTyp.BrinotiaHT682
            Case 1
                _Typ = TerminalEan.eTyp.BrinotiaHT630
            Case 2
                _Typ = TerminalEan.eTyp.AndroidDorraTix
            Case Else
                _Typ = TerminalEan.eTyp.Nedefinovany
        End Select

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

End Class
