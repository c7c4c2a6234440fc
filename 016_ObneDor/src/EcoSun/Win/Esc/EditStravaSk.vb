' Sets up a detail editor for a tStravaSk record. The parameterized constructor hands its
' parameters to the base class, builds the controls, then pairs four editors with tStravaSk field
' names before calling InitPanels.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Utils

Namespace EcoSun.Win.Esc
Public Class EditStravaSk
    Inherits _frmEditDetail

    Public Sub New()

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
        ' Runs only after InitializeComponent, because the editors it binds must already exist.
        ' The parameterless constructor skips this step and binds nothing.
        Call InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(bDateEditDatum, Data.tStravaSk.Fields.StravaDatumOd.PropertyName)
        BindXpoTextEdit(BTextEditCasOd, Data.tStravaSk.Fields.StravaCasOd.PropertyName)
        BindXpoTextEdit(BTextEditCasDo, Data.tStravaSk.Fields.StravaCasDo.PropertyName)
        BindXpoTextEdit(BTextEditVyska, Data.tStravaSk.Fields.StravaVyska.PropertyName)
        Call InitPanels()
    End Sub

End Class
End Namespace
