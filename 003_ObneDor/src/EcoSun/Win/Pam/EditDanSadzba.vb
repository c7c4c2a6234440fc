Namespace EcoSun.Win.Pam
Public Class EditDanSadzba
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' This constructor binds nothing; only the one taking EditDetailParametre calls
    ''' InitProperties.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If ObneDor.Fw.Base.Systemove.IsDesignMode = False Then
            Me.InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' NameOf ties each editor to a DanSadzba property, so renaming a property fails at compile
    ''' time instead of leaving a dead binding.
    ''' </summary>
    Private Sub InitProperties()
        Me.BindImageComboBoxEditEnum(BEnumGridLookUpEditTypDane, GetType(ObneDor.EcoSun.Data.EnumTypDane), NameOf(ObneDor.EcoSun.Data.tPamDanSadzba.TypDane), False)
        Me.BindXpoTextEdit(BCalcEditRok, NameOf(ObneDor.EcoSun.Data.tPamDanSadzba.Rok))
        Me.BindXpoTextEdit(BCalcEditZakladDaneOd, NameOf(ObneDor.EcoSun.Data.tPamDanSadzba.ZakladDaneOd))
        Me.BindXpoTextEdit(BCalcEditZakladDaneDo, NameOf(ObneDor.EcoSun.Data.tPamDanSadzba.ZakladDaneDo))
        Me.BindXpoTextEdit(BCalcEditCiastkaDane, NameOf(ObneDor.EcoSun.Data.tPamDanSadzba.CiastkaDane))
        Me.BindXpoTextEdit(BCalcEditPercentoDane, NameOf(ObneDor.EcoSun.Data.tPamDanSadzba.PercentoDane))

    End Sub

End Class

End Namespace
