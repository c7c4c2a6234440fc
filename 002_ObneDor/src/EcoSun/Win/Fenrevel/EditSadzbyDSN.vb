' Provides a detail edit form whose editors are bound to the Kod, Aktivna, Sadzba, MJ and Popis
' properties. The parameterized constructor builds the controls, binds them, then calls
' InitPanels.
Imports DevExpress.XtraEditors

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditSadzbyDSN
    Inherits _frmEditDetail

    ''' <summary>
    ''' Only builds the controls and sets up no bindings.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub
    Private Sub InitProperties()

        Me.BindXpoTextEdit(Me.BTextEditKod, "Kod")
        Me.BindXpoCheckEdit(Me.BCheckEditAktivna, "Aktivna")
        Me.BindXpoTextEdit(Me.BCalcEditSadzba, "Sadzba")
        ' The MJ editor's choices come from the eMjDSN enum values.
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditMJ, GetType(eMjDSN), "MJ", False)
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Popis")

        InitPanels()
    End Sub
End Class
End Namespace
