' Holds the description of one definition file: its name, full path and how it is classified. The
' constructor turns three flags into a single type value and a matching localized label from the
' resources, and it also keeps two of those flags as plain properties.
Imports ObneDor.Fw.Data

Public Class DefinicnySubor
    Private _FileAndPath As String
    Private _File As String
    Private _SpolocneText As String
    Private _prednastavene As Boolean
    Private _spolocne As Boolean
    Private _typObjektu As eTypDefSub

    Public Property FileAndPath As String
        Get
            Return _FileAndPath
        End Get
        Set(ByVal value As String)
            _FileAndPath = value
        End Set
    End Property

    Public Property File As String
        Get
            Return _File
        End Get
        Set(ByVal value As String)
            _File = value
        End Set
    End Property

    Public Property SpolocneText As String
        Get
            Return _SpolocneText
        End Get
        Set(ByVal value As String)
            _SpolocneText = value
        End Set
    End Property

    Public Property Preddefinovane As Boolean
        Get
            Return _prednastavene
        End Get
        Set(ByVal value As Boolean)
            _prednastavene = value
        End Set
    End Property

    Public Property Spolocne As Boolean
        Get
            Return _spolocne
        End Get
        Set(ByVal value As Boolean)
            _spolocne = value
        End Set
    End Property

    Public Property typObjektu As eTypDefSub
        Get
            Return _typObjektu
        End Get
        Set(ByVal value As eTypDefSub)
            _typObjektu = value
        End Set
    End Property

    ''' <summary>
    ''' The type is chosen in order of precedence: default, then predefined, then shared, then own.
    ''' For example, ldefaultny False, lPreddefinovane True and lSpolocne True give Preddefinovany,
    ''' with the Preddefinované label. ldefaultny is kept only through typObjektu. Spolocne and
    ''' Preddefinovane hold the raw flags, so they can be True even when a higher-ranked type was
    ''' chosen.
    ''' </summary>
    Sub New(ByVal lFile As String, ByVal lfileAndPath As String, ByVal lSpolocne As Boolean, ByVal ldefaultny As Boolean, ByVal lPreddefinovane As Boolean)
        File = lFile
        FileAndPath = lfileAndPath
        typObjektu = IIf(ldefaultny, eTypDefSub.Prednastaveny, IIf(lPreddefinovane, eTypDefSub.Preddefinovany, IIf(lSpolocne, eTypDefSub.Spolocny, eTypDefSub.Vlastny)))
        SpolocneText = IIf(ldefaultny, My.Resources.Prednastavené, IIf(lPreddefinovane, My.Resources.Preddefinované, IIf(lSpolocne, My.Resources.Spoločné, My.Resources.Vlastné))).ToString
        Spolocne = lSpolocne
        Preddefinovane = lPreddefinovane
    End Sub
End Class
