' Declares the supplier contract record, which extends tZmluvaBase, is stored in its parent's
' table and takes part in approval through iSchvalovanie.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
TypTabulky(TypTabulkyAttribute.Ciselnik.Udaje),
VXOznac(VXOznacAttribute.TypOznacovaniaVX.SubjektEkonomickejDatabazy),
NazovTabulky("Zmluva Dodávateľská", "Zmluvy"),
DevExpress.Xpo.MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable)>
Public Class tZmluvaDodavatel
    Inherits tZmluvaBase
    Implements iSchvalovanie

    Public Property StavSchvalenia As eWfsStavZaznamu Implements iSchvalovanie.StavSchvalenia
        Get
            Return _StavSchvalenia
        End Get
        Set
            SetPropertyValue("StavSchvalenia", _StavSchvalenia, Value)
        End Set
    End Property
    Dim _StavSchvalenia As eWfsStavZaznamu

    ''' <summary>
    ''' Agenda is constant, so every supplier contract reports the same approval agenda whatever its
    ''' data.
    ''' </summary>
    Public ReadOnly Property Agenda As eWfsAgenda Implements iSchvalovanie.Agenda
        Get
            Return eWfsAgenda.ZmluvyDodávateľské
        End Get
    End Property
    ''' <summary>
    ''' Takes a UnitOfWorkEcoSun rather than a plain Session.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
End Class
