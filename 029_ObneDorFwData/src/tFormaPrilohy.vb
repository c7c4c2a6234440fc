' Stores one attachment form as a persistent lookup entry with a single Nazov column, whose setter
' goes through SetPropertyValue so XPO tracks the change.
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Obnedor)> <TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)> <NazovTabulky("Forma prílohy", "Formy príloh")>
Public Class tFormaPrilohy
    Inherits XPObjectObneDor

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Private _Nazov As String
    <ComponentModel.DXDisplayName(GetType(tFormaPrilohy), "FwDataRes", "Nazov", "Názov")> Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property


    ''' <summary>
    ''' The name alone is the log text, so an entry without a name logs as Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property

End Class
