' Links one department to one tKartaSkupina goods group. Each instance is a child row in
' tDepartment's aggregated DepartmentySkupiny collection, and it sets no validator of its own.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<Aplikacia(eAplikaciaTyp.SolitaryGreens)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Dalsie)>
<NazovTabulkyAttribute("Skupina departmentov", "Skupiny departmentov")>
Public Class tDepartmentSkupina
    Inherits XpoEcoSunRocna

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Dim _tovarovaSkupina As tKartaSkupina
    Public Property TovarovaSkupina() As tKartaSkupina
        Get
            Return _tovarovaSkupina
        End Get
        Set(ByVal value As tKartaSkupina)
            SetPropertyValue(Of tKartaSkupina)("TovarovaSkupina", _tovarovaSkupina, value)
        End Set
    End Property

    Private _department As tDepartment
    ''' <summary>
    ''' The association name "Departmenty-Skupiny" pairs this reference with
    ''' tDepartment.DepartmentySkupiny, so setting Department puts the row in that department's
    ''' collection.
    ''' </summary>
    <Association("Departmenty-Skupiny", GetType(tDepartmentSkupina))>
    Public Property Department() As tDepartment
        Get
            Return _department
        End Get
        Set(ByVal value As tDepartment)
            SetPropertyValue(Of tDepartment)("Department", _department, value)
        End Set
    End Property

    ''' <summary>
    ''' The link has no readable label of its own, so log entries get an empty string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
