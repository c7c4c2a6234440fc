''' <summary>
''' Settings panel that binds an on/off switch, an API key and a URL to three properties of the
''' inherited NastaveniaGlobal object, and greys out the connection label and key item whenever the
''' switch is off.
''' </summary>
Public Class parOasisEcoSunOnline
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub parOasisEcoSunOnline_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In the designer the form returns before binding, so only the layout is shown.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If

        ' Formatting is on, and values are written back when each editor validates.
        Me.BCheckEditNapojenie.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "EcoSunOnline", True))
        Me.BTextEditApiKluc.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "EcoSunWebOnlineApiKluc", True))
        Me.BTextEditURL.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "EcoSunWebOnlineURL", True))

        ' Sets the enabled state once at load; the CheckedChanged handler keeps it in step
        ' afterwards.
        Me.SimpleLabelItemPripojenie.Enabled = Me.BCheckEditNapojenie.Checked
        Me.BLayoutControlItemKluc.Enabled = Me.BCheckEditNapojenie.Checked
    End Sub

    Public Overrides Function Validator() As Boolean
        ' Always accepts, even when the switch is on and the key or URL is empty.
        Return True
    End Function

    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNapojenie.CheckedChanged
        Me.SimpleLabelItemPripojenie.Enabled = Me.BCheckEditNapojenie.Checked
        Me.BLayoutControlItemKluc.Enabled = Me.BCheckEditNapojenie.Checked
    End Sub
End Class
