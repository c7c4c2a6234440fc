' Stored code-list record naming one category of contact numbers; it registers no validator, and
' its log text is just Nazov, so an unnamed category logs as Nothing.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EDI)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikML)>
<NazovTabulky("Kategória kontaktného čísla", "Kategórie kontaktných čísiel")>
Public Class tKomunikacneCisloKategoria : Inherits XpoEcoSun
    ''' <summary>
    ''' The constructor accepts only a UnitOfWorkEcoSun, not a plain Session, so instances are
    ''' created inside that unit-of-work type.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _nazov As String
    <DXDisplayName(GetType(tKomunikacneCisloKategoria), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
