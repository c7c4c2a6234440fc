' Defines the organizational-unit code list, marked for both the admin and the personnel
' applications, with a unit code of up to 10 characters and a description. Each new instance
' registers a tOrganizacnaJednotkaValidator through ValidatorGlobal and then initializes it, so
' every constructed object has a validator attached.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), Aplikacia(eAplikaciaTyp.EcoSunAdmin), Aplikacia(eAplikaciaTyp.Personalistika), NazovTabulky("Organizačná jednotka", "Organizačné jednotky")>
Public Class tOrganizacnaJednotka
    Inherits XpoEcoSun

    <NonPersistent()>
    Public Shared EditForm As System.Type
    ''' <summary>
    ''' Like EditForm, shared and not persisted, so it holds one grid form type for the whole class.
    ''' </summary>
    <NonPersistent()>
    Public Shared GridForm As System.Type

    <Size(10), ShowInGrid()>
    <DXDisplayName(GetType(tOrganizacnaJednotka), "EcoSunDataRes", "OrgJed", "Organizačná jednotka")>
    Public Property OrgJed As String

    <Size(30), ShowInGrid()>
    <DXDisplayName(GetType(tOrganizacnaJednotka), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String

    <DXDisplayName(GetType(tOrganizacnaJednotka), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Logs the unit code rather than the description.
            Return Me.OrgJed
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim validator As ValidatorBase
        ' The value returned by PridajValidator, not the newly created object itself, is what
        ' InitValidator receives.
        validator = ValidatorGlobal.PridajValidator(New tOrganizacnaJednotkaValidator)
        InitValidator(validator)
    End Sub

End Class
