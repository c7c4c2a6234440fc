' Stores an image attachment in its parent attachment table (ParentTable inheritance mapping from
' tPrilohaBase). It adds a stored file name and a set of optional back-references. Each reference
' joins an association ending in "-Obrazky", which lets an inspection, a fault or one of several
' equipment kinds list its images. The log text is the inherited file name. A shared FieldsClass
' exposes typed criteria paths into most of the referenced types.
Imports DevExpress.Xpo
Imports System.IO
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Obrázok", "Obrázky")> _
<MapInheritance(MapInheritanceType.ParentTable)> _
Public Class tObrazok
    Inherits tPrilohaBase
    ''' <summary>
    ''' Takes a plain Session, unlike most types in this module that require UnitOfWorkEcoSun.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


#Region "Properties"

    ''' <summary>
    ''' The file name is limited to 80 characters. It is hidden from property browsers by
    ''' Browsable(False) yet marked for every grid.
    ''' </summary>
    Dim _obrazokVtzSubor As String
    <Size(80), ShowInGrid(InGrid.Vsade), Browsable(False)> _
    Public Property ObrazokVtzSubor() As String
        Get
            Return _obrazokVtzSubor
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("ObrazokVtzSubor", _obrazokVtzSubor, Value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent and computed on each read. It is the configured global image path with a "VTZ"
    ''' subfolder appended through Path.Combine. Subclasses may override it to point elsewhere.
    ''' </summary>
    <NonPersistent()> _
    Protected Overridable ReadOnly Property AdresarObrazkovVtz() As String
        Get
            Return Path.Combine(oAplikaciaData.NastaveniaFw.Global.CestaPreObrazky, "VTZ")
        End Get
    End Property

    ''' <summary>
    ''' This reference is one end of the "Prehliadka-Obrazky" association, so setting it adds the
    ''' image to that inspection's image collection. The association name must match the name
    ''' declared on tPrehliadka.
    ''' </summary>
    Dim _prehliadka As tPrehliadka
    <Association("Prehliadka-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "Prehliadka", "Prehliadka")> _
    Public Property Prehliadka() As tPrehliadka
        Get
            Return _prehliadka
        End Get
        Set(ByVal Value As tPrehliadka)
            ' SetPropertyValue with the property name raises change notification, which is what
            ' keeps both ends of the association in step.
            SetPropertyValue("Prehliadka", _prehliadka, Value)
        End Set
    End Property

    ''' <summary>
    ''' Links the image to a fault through "Porucha-Obrazky". Nothing here stops several of these
    ''' references from being set at once.
    ''' </summary>
    Dim _porucha As tPorucha
    <Association("Porucha-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "Porucha", "Porucha")> _
    Public Property Porucha() As tPorucha
        Get
            Return _porucha
        End Get
        Set(ByVal Value As tPorucha)
            SetPropertyValue("Porucha", _porucha, Value)
        End Set
    End Property


    ''' <summary>
    ''' The equipment references below follow the same pattern. Each is named "&lt;Type&gt;-Obrazky"
    ''' and must match the collection declared on that equipment type.
    ''' </summary>
    Dim _zariadenieNezaradene As tVtzZariadenieNezaradene
    <Association("ZariadenieNezaradene-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "ZariadenieNezaradene", "ZariadenieNezaradene")> _
    Public Property ZariadenieNezaradene() As tVtzZariadenieNezaradene
        Get
            Return _zariadenieNezaradene
        End Get
        Set(ByVal Value As tVtzZariadenieNezaradene)
            SetPropertyValue("ZariadenieNezaradene", _zariadenieNezaradene, Value)
        End Set
    End Property

    ''' <summary>
    ''' Association to the track equipment's image list.
    ''' </summary>
    Dim _zariadenieDraha As tVtzZariadenieDraha
    <Association("ZariadenieDraha-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "ZariadenieDraha", "ZariadenieDraha")> _
    Public Property ZariadenieDraha() As tVtzZariadenieDraha
        Get
            Return _zariadenieDraha
        End Get
        Set(ByVal Value As tVtzZariadenieDraha)
            SetPropertyValue("ZariadenieDraha", _zariadenieDraha, Value)
        End Set
    End Property

    ''' <summary>
    ''' Association to the electrical equipment's image list.
    ''' </summary>
    Dim _zariadenieElektricke As tVtzZariadenieElektricke
    <Association("ZariadenieElektricke-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "ZariadenieElektricke", "ZariadenieElektricke")> _
    Public Property ZariadenieElektricke() As tVtzZariadenieElektricke
        Get
            Return _zariadenieElektricke
        End Get
        Set(ByVal Value As tVtzZariadenieElektricke)
            SetPropertyValue("ZariadenieElektricke", _zariadenieElektricke, Value)
        End Set
    End Property

    ''' <summary>
    ''' Association to the gas equipment's image list.
    ''' </summary>
    Dim _zariadeniePlynove As tVtzZariadeniePlynove
    <Association("ZariadeniePlynove-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "ZariadeniePlynove", "ZariadeniePlynove")> _
    Public Property ZariadeniePlynove() As tVtzZariadeniePlynove
        Get
            Return _zariadeniePlynove
        End Get
        Set(ByVal Value As tVtzZariadeniePlynove)
            SetPropertyValue("ZariadeniePlynove", _zariadeniePlynove, Value)
        End Set
    End Property

    ''' <summary>
    ''' Association to the pressure equipment's image list.
    ''' </summary>
    Dim _zariadenieTlakove As tVtzZariadenieTlakove
    <Association("ZariadenieTlakove-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "ZariadenieTlakove", "ZariadenieTlakove")> _
    Public Property ZariadenieTlakove() As tVtzZariadenieTlakove
        Get
            Return _zariadenieTlakove
        End Get
        Set(ByVal Value As tVtzZariadenieTlakove)
            SetPropertyValue("ZariadenieTlakove", _zariadenieTlakove, Value)
        End Set
    End Property

    ''' <summary>
    ''' Association to the image list of tVtzZariadeniePHP.
    ''' </summary>
    Dim _zariadeniePHP As tVtzZariadeniePHP
    <Association("ZariadeniePHP-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "ZariadeniePHP", "ZariadeniePHP")> _
    Public Property ZariadeniePHP() As tVtzZariadeniePHP
        Get
            Return _zariadeniePHP
        End Get
        Set(ByVal Value As tVtzZariadeniePHP)
            SetPropertyValue("ZariadeniePHP", _zariadeniePHP, Value)
        End Set
    End Property

    ''' <summary>
    ''' Association to the hydrant's image list.
    ''' </summary>
    Dim _zariadenieHydrant As tVtzZariadenieHydrant
    <Association("ZariadenieHydrant-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "ZariadenieHydrant", "ZariadenieHydrant")> _
    Public Property ZariadenieHydrant() As tVtzZariadenieHydrant
        Get
            Return _zariadenieHydrant
        End Get
        Set(ByVal Value As tVtzZariadenieHydrant)
            SetPropertyValue("ZariadenieHydrant", _zariadenieHydrant, Value)
        End Set
    End Property

    ''' <summary>
    ''' Association to the fire damper's image list.
    ''' </summary>
    Dim _poziarnyUzaver As tVtzPoziarnyUzaver
    <Association("PoziarnyUzaver-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "PoziarnyUzaver", "PoziarnyUzaver")> _
    Public Property PoziarnyUzaver() As tVtzPoziarnyUzaver
        Get
            Return _poziarnyUzaver
        End Get
        Set(ByVal Value As tVtzPoziarnyUzaver)
            SetPropertyValue("PoziarnyUzaver", _poziarnyUzaver, Value)
        End Set
    End Property

    ''' <summary>
    ''' Association to the fire tank's image list.
    ''' </summary>
    Dim _poziarnaNadrz As tVtzPoziarnaNadrz
    <Association("PoziarnaNadrz-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "PoziarnaNadrz", "PoziarnaNadrz")> _
    Public Property PoziarnaNadrz() As tVtzPoziarnaNadrz
        Get
            Return _poziarnaNadrz
        End Get
        Set(ByVal Value As tVtzPoziarnaNadrz)
            SetPropertyValue("PoziarnaNadrz", _poziarnaNadrz, Value)
        End Set
    End Property

    ''' <summary>
    ''' Association to the lifting equipment's image list.
    ''' </summary>
    Dim _zariadenieZdvihacie As tVtzZariadenieZdvihacie
    <Association("ZariadenieZdvihacie-Obrazky"), DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "ZariadenieZdvihacie", "ZariadenieZdvihacie")> _
    Public Property ZariadenieZdvihacie() As tVtzZariadenieZdvihacie
        Get
            Return _zariadenieZdvihacie
        End Get
        Set(ByVal Value As tVtzZariadenieZdvihacie)
            SetPropertyValue("ZariadenieZdvihacie", _zariadenieZdvihacie, Value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is the inherited NazovSuboru, not ObrazokVtzSubor.
    ''' </summary>
    <DXDisplayName(GetType(tObrazok), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            Return NazovSuboru
        End Get
    End Property
#End Region

#Region "Fields"
    ''' <summary>
    ''' Created on first access and reused afterwards. Shadows hides the inherited Fields so callers
    ''' see the reference paths declared below.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Shared _Fields As FieldsClass

    ''' <summary>
    ''' Inherits tPrilohaNpBase.FieldsClass rather than the field class of the persistent parent,
    ''' tPrilohaBase, so the inherited field paths come from that class.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits tPrilohaNpBase.FieldsClass
        ''' <summary>
        ''' The name is held as a constant so criteria can refer to it without a string literal.
        ''' </summary>
        Public Const LogStringFieldName As String = "LogString"
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The propertyName overload is used when this class is reached through a reference, so its
        ''' paths are prefixed.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        ''' <summary>
        ''' Returns the inspection's own FieldsClass, built with the nested name. Criteria can
        ''' therefore reach inspection fields through this image, with paths that still chain from
        ''' any outer prefix.
        ''' </summary>
        Public ReadOnly Property Prehliadka() As tPrehliadka.FieldsClass
            Get
                Return New tPrehliadka.FieldsClass(GetNestedName("Prehliadka"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieNezaradene() As tVtzZariadenieNezaradene.FieldsClass
            Get
                ' A new nested field object is created on every access. Nothing is cached here,
                ' unlike the shared Fields root.
                Return New tVtzZariadenieNezaradene.FieldsClass(GetNestedName("ZariadenieNezaradene"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieDraha() As tVtzZariadenieDraha.FieldsClass
            Get
                Return New tVtzZariadenieDraha.FieldsClass(GetNestedName("ZariadenieDraha"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieElektricke() As tVtzZariadenieElektricke.FieldsClass
            Get
                ' Each equipment property below builds that type's FieldsClass the same way,
                ' prefixed with its own reference name.
                Return New tVtzZariadenieElektricke.FieldsClass(GetNestedName("ZariadenieElektricke"))
            End Get
        End Property

        Public ReadOnly Property ZariadeniePlynove() As tVtzZariadeniePlynove.FieldsClass
            Get
                Return New tVtzZariadeniePlynove.FieldsClass(GetNestedName("ZariadeniePlynove"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieTlakove() As tVtzZariadenieTlakove.FieldsClass
            Get
                Return New tVtzZariadenieTlakove.FieldsClass(GetNestedName("ZariadenieTlakove"))
            End Get
        End Property

        Public ReadOnly Property ZariadeniePHP() As tVtzZariadeniePHP.FieldsClass
            Get
                Return New tVtzZariadeniePHP.FieldsClass(GetNestedName("ZariadeniePHP"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieHydrant() As tVtzZariadenieHydrant.FieldsClass
            Get
                Return New tVtzZariadenieHydrant.FieldsClass(GetNestedName("ZariadenieHydrant"))
            End Get
        End Property

        Public ReadOnly Property PoziarnyUzaver() As tVtzPoziarnyUzaver.FieldsClass
            Get
                Return New tVtzPoziarnyUzaver.FieldsClass(GetNestedName("PoziarnyUzaver"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieZdvihacie() As tVtzZariadenieZdvihacie.FieldsClass
            Get
                Return New tVtzZariadenieZdvihacie.FieldsClass(GetNestedName("ZariadenieZdvihacie"))
            End Get
        End Property
    End Class
#End Region

End Class
