' Exposes the application bridges kept in MostikyData's Mostiky collection under typed names. Each
' property looks up its eAplikaciaTyp key and returns the entry as the matching MostikData
' subclass. SetInstance stores the singleton in _instance and also passes it to
' MostikyData.SetInstance, so one call sets both levels.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class MostikyDataEcoSun
    Inherits MostikyData

    Private Shared _instance As MostikyDataEcoSun

    Public ReadOnly Property MostikPam As MostikDataPam
        Get
            Return Mostiky.Item(eAplikaciaTyp.Pam)
        End Get
    End Property

    Public ReadOnly Property MostikEsw As MostikDataEsw
        Get
            Return Mostiky.Item(eAplikaciaTyp.Esw)
        End Get
    End Property

    Public ReadOnly Property MostikVtz As MostikDataVtz
        Get
            Return Mostiky.Item(eAplikaciaTyp.Vtz)
        End Get
    End Property

    Public ReadOnly Property MostikEsc As MostikDataEsc
        Get
            Return Mostiky.Item(eAplikaciaTyp.Esc)
        End Get
    End Property

    Public ReadOnly Property MostikMelvavel As MostikDataMelvavel
        Get
            Return Mostiky.Item(eAplikaciaTyp.Melvavel)
        End Get
    End Property

    Public ReadOnly Property MostikPu As MostikDataPu
        Get
            Return Mostiky.Item(eAplikaciaTyp.Pu)
        End Get
    End Property

    Public ReadOnly Property MostikFenrevel As MostikDataFenrevel
        Get
            Return Mostiky.Item(eAplikaciaTyp.Fenrevel)
        End Get
    End Property


    Protected Shared Shadows Sub SetInstance(value As MostikyDataEcoSun)
        ' Nastaví singleton v triede MostikyData.
        _instance = value
        MostikyData.SetInstance(value)
    End Sub

    ''' <summary>
    ''' Globálny objekt. Prístupný v celom projekte.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Instance() As MostikyDataEcoSun
        Get
            ' Returns Nothing until SetInstance runs. Because the property is Shadows, it is
            ' reached only through MostikyDataEcoSun; code that uses MostikyData.Instance gets the
            ' base property instead.
            Return _instance
        End Get
    End Property


End Class
