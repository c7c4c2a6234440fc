' Transport entry for invoicing, holding a carrier, a name, a mail template and a link to an
' Intrastat transport code. The constructor attaches tDobravaValidator, whose rules read Sablona
' and DopravaIntrastat.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo


<TypTabulky(TypTabulkyAttribute.Ciselnik.NeMa),
 NazovTabulky("Doprava", "Doprava"),
 Aplikacia(eAplikaciaTyp.eSuBucFakturacia)>
Public Class tDoprava
    Inherits XpoEcoSun

    Public Shared EditForm As Type

    Public Shared Gridform As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Runs for every new instance, so each tDoprava is initialised with the validator that
        ' ValidatorGlobal.PridajValidator returns for a fresh tDobravaValidator.
        InitValidator(ValidatorGlobal.PridajValidator(New tDobravaValidator()))
    End Sub

    <DXDisplayName(GetType(tDoprava), "EcoSunDataRes", "Prepravca", "Prepravca")>
    Public Property Prepravca() As ePrepravca

    <DXDisplayName(GetType(tDoprava), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    <DXDisplayName(GetType(tDoprava), "EcoSunDataRes", "Sablona", "Šablóna")>
    Public Property Sablona As tSablonaMail

    ''' <summary>
    ''' The validator requires this link when the global Intrastat modules setting is on and MaZmeny
    ''' is True.
    ''' </summary>
    <DXDisplayName(GetType(tDoprava), "EcoSunDataRes", "DopravaIntrastat", "Doprava intrastat")>
    Public Property DopravaIntrastat As tDopravaIntrastat
    <DXDisplayName(GetType(tDoprava), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property


End Class
