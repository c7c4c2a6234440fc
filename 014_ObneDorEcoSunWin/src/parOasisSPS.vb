' Edits the global SPSAdresar folder setting through a bound button editor: loading binds the
' editor and marks the layout's global items, and the ellipsis button opens a folder browser that
' writes back only on OK.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Controls

Public Class parOasisSPS
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        'Tento hovor je vyžadován Windows Form Designerom
        InitializeComponent()

        'Doplňte akékoľvek doplňujúce inicializačné údaje po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' Always returns True, so the chosen path gets no check here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub VyberCesta()
        Dim ldlg As New FolderBrowserDialog
        With ldlg
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True
            .Description = My.Resources.NastaveniaparOasisSPSAdresarPreSPS
            ' Convert.ToString turns Nothing into an empty string instead of throwing, so an unset
            ' value still opens the dialog.
            .SelectedPath = Convert.ToString(BButtonEditCesta.EditValue)
            If .ShowDialog = DialogResult.OK Then
                BButtonEditCesta.EditValue = .SelectedPath
            End If
        End With
    End Sub

    Private Sub parOasisSPS_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        ' The final True turns on formatting, so values convert between the editor and the
        ' setting's type.
        BButtonEditCesta.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "SPSAdresar", True))
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub

    Private Sub BButtonEditCesta_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditCesta.ButtonClick
        ' Other button kinds do nothing.
        Select Case e.Button.Kind
            Case ButtonPredefines.Ellipsis
                VyberCesta()
        End Select
    End Sub

End Class
