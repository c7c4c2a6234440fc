' Extends tPodKategoriaPosty with a reference to a tKategoriaDennyPlanPol; MapInheritance
' ParentTable makes XPO keep these rows, including the new column, in the parent class's table.
Imports DevExpress.Xpo
Imports System
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.DP)>
<NazovTabulky("Podkategória úlohy denného plánu", "Podkategórie úloh denného plánu")>
<MapInheritance(MapInheritanceType.ParentTable)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tPodKategoriaDennyPlanPol
    Inherits tPodKategoriaPosty

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _KategoriaDennyPlanPol As tKategoriaDennyPlanPol
    ''' <summary>
    ''' Paired by name with the collection on tKategoriaDennyPlanPol, so both sides must use the
    ''' same association string.
    ''' </summary>
    <Association("KategoriaDP-PodKategoriaDP")>
    Public Property KategoriaDennyPlanPol As tKategoriaDennyPlanPol
        Get
            Return _KategoriaDennyPlanPol
        End Get
        Set(value As tKategoriaDennyPlanPol)
            SetPropertyValue(Of tKategoriaDennyPlanPol)(NameOf(KategoriaDennyPlanPol), _KategoriaDennyPlanPol, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Replaces whatever the base class would log with fixed empty text.
            Return String.Empty
        End Get
    End Property

End Class
