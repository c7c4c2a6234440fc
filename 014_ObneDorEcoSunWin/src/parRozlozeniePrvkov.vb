' Settings panel that, at run time, binds its editors to global and per-user framework settings
' when loaded, then marks the global items in its layout.
Imports DevExpress.XtraEditors

Public Class parRozlozeniePrvkov
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always reports the panel as valid.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub par_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Bindings are added only outside the designer; the final True enables formatting of
        ' EditValue.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            BCheckEditNezobrazovatPreddefinovane.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "NezobrazovatPreddefinovane", True))
            BCheckEditSkrytyRezim.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "SkrytyRezim", True))
            ' This editor binds to the per-user settings, unlike the others, which use the global
            ' ones.
            BCheckEditLayPropertyGrid.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwUzivatel, "LayoutPropertyGrid", True))
            BTextEditSpolocnaDefinicia.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaFwGlobal, "SpolocnaDefinicia", True))

            SetParams(BEnumGridLookUpEditNRF, NastaveniaFwGlobal, "NeukladatRozloznieOknaE", GetType(ObneDor.Fw.Data.enumUladanieRozlozenia))
        End If

        ' Runs in design mode as well, outside the check above.
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

End Class
