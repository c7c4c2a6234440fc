' Stores a named rating source whose Nazov is all it holds; ToString and LogString both return
' that name, so lists and logs show the same text, or Nothing while Nazov is unset.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)>
<Aplikacia(eAplikaciaTyp.DP)>
<NazovTabulky("ZdrojHodnotenia", "ZdrojeHodnotenia")>
Public Class tZdrojHodnotenia
    Inherits XpoEcoSun

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The colon joins the field declaration and the attributed property on one logical line.
    ''' </summary>
    Private _nazov As String : <DXDisplayName(GetType(tZdrojHodnotenia), "EcoSunDataRes", "Nazov", "Názov")> Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return Nazov
    End Function

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
