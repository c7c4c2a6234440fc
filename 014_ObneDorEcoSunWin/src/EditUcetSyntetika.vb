Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraPrinting
Public Class EditUcetSyntetika

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Only this constructor binds the fields and the sub-account grid; the parameterless one
        ' leaves them unbound.
        InitProperties()

    End Sub

    ''' <summary>The name of the edited account's member a binding names.</summary>
    Private Shared Function _PROP(ByVal meno As String) As String
        Return meno
    End Function

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditUcet, _PROP("Ucet"))
        BindXpoTextEdit(BTextEditNazov, _PROP("Nazov"))
        BindXpoTextEdit(BTextEditNazovEN, _PROP("NazovJazyk1"))
        BindXpoTextEdit(BTextEditNazovDE, _PROP("NazovJazyk2"))
        BindImageComboBoxEditEnum(BLookUpEditTyp, GetType(eTypUctu), _PROP("Typ"))

        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        ' Rows come from the edit object's Analytiky member and open in EditUcetAnalytika.
        UPanelGridUcetAnalytika.InitAsChildEdit(EditObject, "Analytiky", GetType(EditUcetAnalytika), AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' Raised when a stored layout's version differs from LayoutVersion ("3" in the designer), so
    ''' raise that value after changing the fields.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
