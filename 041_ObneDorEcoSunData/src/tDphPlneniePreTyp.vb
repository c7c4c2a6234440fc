' Persistent XPO record that ties a movement type (tTypPohybu) to a VAT entry (tDphPlnenie).
' Imports identify a row by the pair of codes PohybTyp.Kod and PlnenieDph.Kod. The constructor
' registers a tDphPlneniePreTypValidator globally and attaches the resulting validator to the
' instance. Every property setter goes through SetPropertyValue, so XPO tracks each change.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), ZachovatPriCisteni(eZachovat.Vzdy), NazovTabulky("Plnenie DPH pre typ", "Plnenia DPH pre typ"), KeyPropertyForImport(New String() {"PohybTyp.Kod", "PlnenieDph.Kod"})>
Public Class tDphPlneniePreTyp
    Inherits XpoEcoSunRocna

    <NonPersistent()> Public Shared EditForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when necessary.
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tDphPlneniePreTypValidator())
        ' InitValidator receives whatever PridajValidator returns, not the new validator object
        ' directly.
        InitValidator(v)
    End Sub

    Private _nemenit As Boolean
    <NekopirovatAttribute()> Public Property Nemenit As Boolean
        Get
            Return _nemenit
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Nemenit", _nemenit, value)
        End Set
    End Property

    Private _PohyTyp As tTypPohybu
    ''' <summary>
    ''' XPO pairs this reference with the other end only when the association name matches the one
    ''' declared on tTypPohybu.
    ''' </summary>
    <AssociationAttribute("TypPohybu-PreTyp"), ShowInGrid(InGrid.No), DXDisplayName(GetType(tDphPlneniePreTyp), "EcoSunDataRes", "PohybTyp", "Typ pohybu")> Public Property PohybTyp As tTypPohybu
        Get
            Return _PohyTyp
        End Get
        Set(ByVal value As tTypPohybu)
            SetPropertyValue("PohybTyp", _PohyTyp, value)
        End Set
    End Property

    Private _PlnenieDph As tDphPlnenie
    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDphPlneniePreTyp), "EcoSunDataRes", "PlnenieDph", "Plnenie DPH")> Public Property PlnenieDph As tDphPlnenie
        Get
            Return _PlnenieDph
        End Get
        Set(ByVal value As tDphPlnenie)
            SetPropertyValue("PlnenieDph", _PlnenieDph, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
