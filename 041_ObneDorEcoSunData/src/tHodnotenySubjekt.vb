' Defines a stored subject that holds only a Nazov. tHodnotenie refers to it through
' HodnotenySubjekt, and both ToString and LogString return this name.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("HodnotenySubjekt", "HodnoteneSubjekty")>
Public Class tHodnotenySubjekt
    Inherits XpoEcoSun

#Region "Konštruktor"
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region
#Region "Vlastnosti"

    Private _nazov As String
    <ComponentModel.DXDisplayName(GetType(tHodnotenySubjekt), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property


    Public Overrides Function ToString() As String
        ' Returns Nothing when Nazov is unset, so callers that format the object may get no text.
        Return Nazov
    End Function

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property
#End Region

End Class
