' Defines a device kind used by day-plan items, together with its validator. It is stored in the
' table of its base tZariadenie through parent-table inheritance. The constructor stamps the
' session's VlastnaOrganizacia on each instance and attaches a tDennyPlanPolZariadenieValidator.
' That validator's two rules require a Nazov and an HS, each reported as a critical error.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<MapInheritance(MapInheritanceType.ParentTable)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
<NazovTabulky("Zariadenie úlohy denného plánu", "Zariadenia úloh denného plánu")>
Public Class tDennyPlanPolZariadenie
    Inherits tZariadenie

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Takes a UnitOfWorkEcoSun directly because VlastnaOrganizacia is read from it.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Organizacia is assigned on every construction, before the validator is attached.
        Organizacia = session.VlastnaOrganizacia

        InitValidator(ValidatorGlobal.PridajValidator(New tDennyPlanPolZariadenieValidator))
    End Sub


#Region "Vlastnosti"
    ''' <summary>
    ''' Returns an empty string, so this subtype adds no descriptive text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

End Class

Public Class tDennyPlanPolZariadenieValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaNazov, Me)
        PridajPravidlo(New ValidaciaHS, Me)
    End Sub

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDennyPlanPolZariadenieValidator_NazovNesmieBytPrazdny
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Zariadenie = DirectCast(BussinessObjekt, tDennyPlanPolZariadenie)
            ' String.IsNullOrEmpty lets a name made only of spaces pass.
            If String.IsNullOrEmpty(Zariadenie.Nazov) Then Return False

            Return True
        End Function
    End Class

    Public Class ValidaciaHS
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "HS"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDennyPlanPolZariadenieValidator_HSNesmieBytPrazdne
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Zariadenie = DirectCast(BussinessObjekt, tDennyPlanPolZariadenie)
            ' Only a set reference is checked.
            If Zariadenie.HS Is Nothing Then Return False

            Return True
        End Function
    End Class
End Class
