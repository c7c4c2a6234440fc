''' <summary>
''' Holds values on top of the inherited Nastavenia base: one public Boolean field and six
''' properties, each a direct get/set over its own private backing field with no validation or
''' change notification, so callers read back exactly what they assigned.
''' </summary>
Public Class OdkladaciObjektPanelHovory
    Inherits ObneDor.Fw.Base.Nastavenia
    ''' <summary>
    ''' A public field rather than a property; it starts False and nothing in this class changes it.
    ''' </summary>
    Public mamNacitane As Boolean = False

    Private _klapka As String
    Property Klapka As String
        Get
            Return _klapka
        End Get
        Set(value As String)
            _klapka = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the filter flags below, this is a String, which stays Nothing until assigned.
    ''' </summary>
    Private _typFilterDatum As String
    Property TypFilterDatum As String
        Get
            Return _typFilterDatum
        End Get
        Set(value As String)
            _typFilterDatum = value
        End Set
    End Property

    ''' <summary>
    ''' The four Boolean flags start False and are stored independently, so setting one never
    ''' changes the others.
    ''' </summary>
    Private _typFilterPrijate As Boolean
    Property TypFilterPrijate As Boolean
        Get
            Return _typFilterPrijate
        End Get
        Set(value As Boolean)
            _typFilterPrijate = value
        End Set
    End Property

    Private _typFilterVolane As Boolean
    Property TypFilterVolane As Boolean
        Get
            Return _typFilterVolane
        End Get
        Set(value As Boolean)
            _typFilterVolane = value
        End Set
    End Property

    Private _typFilterZmeskane As Boolean
    Property TypFilterZmeskane As Boolean
        Get
            Return _typFilterZmeskane
        End Get
        Set(value As Boolean)
            _typFilterZmeskane = value
        End Set
    End Property

    Private _typFilterVsetky As Boolean
    Property TypFilterVsetky As Boolean
        Get
            Return _typFilterVsetky
        End Get
        Set(value As Boolean)
            _typFilterVsetky = value
        End Set
    End Property
End Class
