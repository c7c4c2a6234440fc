Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam

Public Class EditRodinnyStav
    Inherits _frmEditDetail

    ''' <summary>
    ''' This constructor never binds, so the editors stay unbound.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Toto volanie je vyžadované pre Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New( EDP )

        ' Toto volanie je vyžadované pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte všetky inicializačné činnosti do funkcie InitializeComponent().
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        ' Runs only outside design mode, so the designer never binds fields.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Property names come from tRodinnyStav.Fields, not literal strings.
        Me.BindXpoTextEdit( BTextEditKod, tRodinnyStav.Fields.RodinnyStavKod.PropertyName)
        Me.BindXpoTextEdit(BTextEditNazovSK, tRodinnyStav.Fields.RodinnyStav.PropertyName)
        Me.BindXpoTextEdit(BTextEditNazovEN, tRodinnyStav.Fields.RodinnyStavEn.PropertyName)
    End Sub
End Class

End Namespace
