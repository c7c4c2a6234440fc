' Persistent parameter set extending tParTlacDokladPEDL with two Boolean switches and a Guid. Each
' setter writes through SetPropertyValue, so the inherited persistence records changes.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Win)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<ZachovatPriCisteni(eZachovat.RokovaVzorka)>
Public Class tParTlacPrecProtokol
    Inherits tParTlacDokladPEDL

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _polozkySoStavom As Boolean
    Private _marza As Boolean
    ''' <summary>
    ''' Holds only an identifier: no related object is loaded from it here, and it stays Guid.Empty
    ''' until assigned.
    ''' </summary>
    Private _sklad As Guid

    ''' <summary>
    ''' Položky so stavom
    ''' </summary>
    Public Property PolozkySoStavom() As Boolean
        Get
            Return _polozkySoStavom
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PolozkySoStavom", _polozkySoStavom, value)
        End Set
    End Property
    Public Property Marza() As Boolean
        Get
            Return _marza
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Marza", _marza, value)
        End Set
    End Property
    ''' <summary>
    ''' The display caption is resolved against the tSklad type, with OID_Sklad as its fallback
    ''' text, not against this class.
    ''' </summary>
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", "Sklad", "OID_Sklad")>
    Public Property Sklad() As Guid
        Get
            Return _sklad
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("Sklad", _sklad, value)
        End Set
    End Property

End Class
