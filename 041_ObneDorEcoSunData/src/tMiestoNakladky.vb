' Defines a code-list table of loading places whose only data is a name of up to 100 characters,
' which also serves as its log text.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoartSun),
NazovTabulkyAttribute("Požiadavka na prepravu", "Požiadavky na prepravu"),
TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.C1)>
Public Class tMiestoNakladky
    Inherits XpoEcoSun


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _nazov As String
    <DXDisplayName(GetType(tMiestoNakladky), "EcoSunDataRes", "Nazov", "Názov"), Size(100)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

#Region "Overrides"
    Public Overrides ReadOnly Property LogString As String
        Get
            ' A record with no name yields Nothing here.
            Return Nazov
        End Get
    End Property
#End Region
End Class
