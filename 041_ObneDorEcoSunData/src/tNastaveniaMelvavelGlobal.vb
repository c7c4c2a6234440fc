' Holds global settings for the FlexiRob application in one persistent XPO object with two string
' values, a prefix and a directory path. Each setter goes through SetPropertyValue, so the owning
' session sees every change and can save it.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.FlexiRob)>
Public Class tNastaveniaMelvavelGlobal
    Inherits XpoEcoSun


    Private _prefixEvidCisla As String
    Private _melvavelAdresarXls As String

    Public Property PrefixEvidCisla As String
        Get
            Return _prefixEvidCisla
        End Get
        Set
            SetPropertyValue(NameOf(PrefixEvidCisla), _prefixEvidCisla, Value)
        End Set
    End Property

    Public Property MelvavelAdresarXls As String
        Get
            Return _melvavelAdresarXls
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(MelvavelAdresarXls), _melvavelAdresarXls, Value)
        End Set
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Returns an empty string, so log output for this object carries no identifying text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
