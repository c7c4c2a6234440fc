' Persistent code-list entry holding a single name, bound to a UnitOfWorkEcoSun session and marked
' for the Win application type. Its name also serves as its log text.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Win)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Kategória na CP", "Kategórie na CP")>
Public Class tKategoriaPolCP
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _nazov As String
    <DXDisplayName(GetType(tKategoriaPolCP), "EcoSunDataRes", NameOf(tKategoriaPolCP.Nazov), "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            ' Writing through SetPropertyValue with the property name, rather than assigning the
            ' field directly, lets the persistent base register the change.
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nothing while no name has been assigned, because the backing string starts
            ' unset.
            Return Nazov
        End Get
    End Property

End Class
