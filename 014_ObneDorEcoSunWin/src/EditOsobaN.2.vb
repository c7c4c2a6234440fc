' Detail edit form for a tOsoba. The parameterized constructor builds the controls, then, outside
' design mode, stores the parameters' helper object in the typed field matching its runtime type,
' and finally sets oPomocnyObjekt to the edited person.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Partial Public Class EditOsobaN
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region ""
    Public ReadOnly Property EditObjectOsoba() As tOsoba
        Get
            ' CType throws if EditObject holds another type, while Nothing passes through as
            ' Nothing.
            Return CType(EditObject, tOsoba)
        End Get
    End Property
#End Region

#Region "Konstruktory"

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' In the designer, InitProperties and the helper routing are skipped.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
            If EDP.PomocnyObjekt IsNot Nothing Then
                ' The type checks run in order and stop at the first match, so a helper of any
                ' other type leaves all five typed fields unset.
                If TypeOf EDP.PomocnyObjekt Is tOrganizacia Then
                    lPomocnyObjektOrganizacia = CType(EDP.PomocnyObjekt, tOrganizacia)
                ElseIf TypeOf EDP.PomocnyObjekt Is tPrevadzka Then
                    lPomocnyObjektPrevadzka = CType(EDP.PomocnyObjekt, tPrevadzka)
                ElseIf TypeOf EDP.PomocnyObjekt Is tWfsOsobaOrganizacia Then
                    lPomocnyObjektOO = CType(EDP.PomocnyObjekt, tWfsOsobaOrganizacia)
                ElseIf TypeOf EDP.PomocnyObjekt Is tPraca Then
                    lPomocnyObjektPraca = CType(EDP.PomocnyObjekt, tPraca)
                ElseIf TypeOf EDP.PomocnyObjekt Is tSkolenie Then
                    lPomocnyObjektSkolenie = CType(EDP.PomocnyObjekt, tSkolenie)
                End If
            End If
        End If
        ' This runs in design mode too, and replaces whatever oPomocnyObjekt held with the edited
        ' object.
        oPomocnyObjekt = CType(EditObject, tOsoba)
        BarBackgroundColor = Konstanty.BackColorOsoby
    End Sub

#End Region

End Class
