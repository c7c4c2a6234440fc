' Extends the inherited settings class with its own string and integer settings, and re-declares
' five overridable base properties (Provider, Server, Uzivatel, Heslo, Databaza). Each re-declared
' property reads and writes the base value unchanged, so the base class stays the only place those
' values are stored.
Imports ObneDor.Fw.Data

Public Class DataConfiguration : Inherits ObneDor.Fw.Data.NastaveniaCS

    ''' <summary>
    ''' These are plain auto-properties with no validation. An empty string or Nothing is kept
    ''' exactly as assigned.
    ''' </summary>
    Public Property Rok As String
    Public Property KodWebObchod As String

    ''' <summary>
    ''' Overriding only to delegate to MyBase leaves the behaviour unchanged, and a further subclass
    ''' can still override the property again.
    ''' </summary>
    Public Overrides Property Provider As String
        Get
            Return MyBase.Provider
        End Get
        Set
            MyBase.Provider = Value
        End Set
    End Property

    Public Property CestaPreObrazky As String
    Public Property CestaPrePdfSubory As String
    Public Property MapovanySietovyDisk As String
    Public Property UncPreMapovanySietovyDisk As String
    ''' <summary>
    ''' Unlike its neighbours this setting is an Integer, so it defaults to 0 when never set.
    ''' </summary>
    Public Property KonverziaKodovania As Integer
    Public Property ApiAuthenticationToken As String

    ''' <summary> Holds nothing to release: the settings are read from their file and kept as plain values. </summary>
    Public Sub Dispose()
    End Sub

    Public Overrides Property Server As String
        Get
            Return MyBase.Server
        End Get
        Set
            MyBase.Server = Value
        End Set
    End Property

    Public Overrides Property Uzivatel() As String
        Get
            Return MyBase.Uzivatel
        End Get
        Set(ByVal value As String)
            MyBase.Uzivatel = value
        End Set
    End Property

    ''' <summary>
    ''' The value passes straight through to the base property. No transformation of it happens in
    ''' this class.
    ''' </summary>
    Public Overrides Property Heslo() As String
        Get
            Return MyBase.Heslo
        End Get
        Set(ByVal value As String)
            MyBase.Heslo = value
        End Set
    End Property

    Public Overrides Property Databaza() As String
        Get
            Return MyBase.Databaza
        End Get
        Set(ByVal value As String)
            MyBase.Databaza = value
        End Set
    End Property

End Class
