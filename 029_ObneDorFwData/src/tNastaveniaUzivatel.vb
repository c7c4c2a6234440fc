' Holds one set of per-user preferences for the desktop application as a DevExpress XPO persistent
' object, linked to a user through Uzivatel. Most members are flags or numbers, each paired with a
' backing field and a property whose setter goes through SetPropertyValue so XPO can record the
' change and raise change notification. DajCestuPreZostavy is the only method with logic: it picks
' the directory for exported reports, preferring the user's custom path and otherwise using the
' session's temp path. The shared Fields object gives typed criteria operands for building filters
' over these properties and the linked user.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

<Aplikacia(eAplikaciaTyp.Ecosun_Fw)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Nastavenia užívateľa", "Nastavenia užívateľov")>
Public Class tNastaveniaUzivatel : Inherits XPObjectObneDor
    ''' <summary>
    ''' Backing fields for the persisted properties below; each one is written only through its
    ''' property's SetPropertyValue call, so XPO sees the change.
    ''' </summary>
    Dim _neotvaraEamilPrihromadPosielani As Boolean
    ''' <summary>
    ''' Reference to the user these settings belong to; LogString reads the login name from it.
    ''' </summary>
    Dim _uzivatel As tUzivatelBase
    ''' <summary>
    ''' Custom directory for exported reports; Nothing or empty means DajCestuPreZostavy falls back
    ''' to the temp path.
    ''' </summary>
    Dim _CestaPreZostavy As String
    Dim _NeotvaratPoExporte As Boolean
    Dim _zobrazitValidaciu As Boolean
    Dim _zobrazitKalkulacku As Boolean
    Dim _pruhNadpis As ePruhNadpis
    Dim _layoutPropertyGrid As Boolean
    Dim _NepouzivatSkin As Boolean
    ''' <summary>
    ''' Stored as a raw Integer; no range check is applied here, so any value is persisted as given.
    ''' </summary>
    Dim _MdiNavBarStyle As Integer
    Dim _kontrolovatAktualizacie As Boolean
    Dim _RightClickMenu As Boolean
    Dim _gridLine As Boolean
    Dim _gridOdlisitFarby As Boolean
    Dim _gridFocusedRow As Boolean
    Dim _gridInvertFocusedRow As Boolean
    Dim _vyberDvojklikOprava As Boolean
    Dim _samostatnaIkonaKopia As Boolean
    ''' <summary>
    ''' Backs NavigEcosun, not a property named after the field; the name passed to SetPropertyValue
    ''' is the property name.
    ''' </summary>
    Dim _navigacia As Integer
    Dim _navigalista As Boolean
    Dim _SkrytIneOkremOblubenych As Boolean
    Dim _SetFarbuAktivnyPrvok As Boolean
    Dim _NepouzitFarbuAktivnyPrvok As Boolean
    ''' <summary>
    ''' Persisted through ColorValueConverter, declared on FarbaAktivnyPrvok.
    ''' </summary>
    Dim _FarbaAktivnyPrvok As System.Drawing.Color
    Dim _planjuceInfoOkno As Boolean
    Dim _vypnutAutoRefresh As Boolean
    Dim _modalneEditFormy As Boolean
    Dim _zatienitNepristupne As Boolean
    Dim _classicForm As Boolean
    Dim _farebneIkonyXNO As Boolean
    Dim _StaryAutoFilterRow As Boolean
    Dim _nepamatatFilter As Boolean
    Dim _nepamatatFilterVyber As Boolean
    Dim _filterTextovyRezim As Boolean
    Dim _rychleVyhladavanie As Boolean
    Dim _kompaktnyLayout As Boolean
    Dim _nezobrazovatZoskupeneStlpce As Boolean
    Dim _excelRezim14 As Boolean
    Dim _excelRezim14Update As Boolean
    Dim _ExcelNekontrolovatZhoduConnect As Boolean
    Dim _multilineTabs As Boolean
    Dim _vypnutDoubleBufferig As Boolean
    Dim _nerozbalovatOblubeneVLavomMenu As Boolean
    ''' <summary>
    ''' Shared operand set, created on the first read of Fields and returned on every later read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' XPO objects are built inside a session; the session is passed on so the object is tracked by
    ''' that unit of work.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Nekopirovat()>
    Public Property Uzivatel As tUzivatelBase
        Get
            Return _uzivatel
        End Get
        Set(value As tUzivatelBase)
            ' The string must match the property name exactly, because XPO uses it to report which
            ' member changed.
            SetPropertyValue("Uzivatel", _uzivatel, value)
        End Set
    End Property

    Public Property CestaPreZostavy As String
        Get
            Return _CestaPreZostavy
        End Get
        Set(value As String)
            SetPropertyValue("CestaPreZostavy", _CestaPreZostavy, value)
        End Set
    End Property


    ''' <summary>
    ''' Returns the directory for exported reports, passed through AddBs. With CestaPreZostavy
    ''' empty, it returns the temp path. With a path that already exists, it returns that path. With
    ''' a missing path, it tries to create it and uses it only if the directory exists afterwards;
    ''' otherwise it falls back to temp. Any creation failure throws instead of falling back.
    ''' </summary>
    Public Function DajCestuPreZostavy() As String
        ' The temp path is computed first and becomes the fallback result. The null-conditional
        ' operators give Nothing when the session or its AplikaciaData is Nothing. DirectCast
        ' still throws if the session is a different non-Nothing type.
        Dim res As String = AddBs(DirectCast(Session, UnitOfWorkSun)?.AplikaciaData?.Cesty.Temp)
        ' IsNullOrEmpty treats both Nothing and "" as "no custom path", so the temp fallback is
        ' kept.
        If Not String.IsNullOrEmpty(CestaPreZostavy) Then
            Dim cesta As String = AddBs(CestaPreZostavy)
            If Not My.Computer.FileSystem.DirectoryExists(cesta) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(cesta)
                Catch ex As IO.IOException
                    ' Only IOException is caught, so other failures such as access errors
                    ' propagate unchanged. The network case is recognised only when the message
                    ' contains this exact English text; any other IOException falls to the bare
                    ' Throw.
                    If ex.Message.Contains("The network name cannot be found") Then
                        ' Replaces the low-level error with a user-facing Slovak message that
                        ' names the configured path and where to change it. The original exception
                        ' is kept as the inner exception.
                        Throw New Exception($"Sieťový priečinok ""{CestaPreZostavy}"" nebol nájdený - skontrolujte dostupnosť priečinku nastavenom v: Systém -> Nastavenia -> Aplikácia -> Parametre tlače -> Vlastná cesta pre ukladanie exportovaných tlačových zostáv", ex)
                    Else
                        ' A bare Throw rethrows the same exception with its original stack trace.
                        Throw
                    End If
                End Try

                ' Checked again after creation; if the directory still does not exist, res keeps
                ' the temp path and no error is raised.
                If My.Computer.FileSystem.DirectoryExists(cesta) Then
                    res = cesta
                End If
            Else
                ' The directory already exists, so the custom path wins without any write attempt.
                res = cesta
            End If
        End If
        Return res
    End Function

    Public Property NeotvaratPoExporte As Boolean
        Get
            Return _NeotvaratPoExporte
        End Get
        Set(value As Boolean)
            SetPropertyValue("NeotvaratPoExporte", _NeotvaratPoExporte, value)
        End Set
    End Property

    Public Property NeotvaraEamilPrihromadPosielani As Boolean
        Get
            Return _neotvaraEamilPrihromadPosielani
        End Get
        Set(value As Boolean)
            SetPropertyValue("NeotvaraEamilPrihromadPosielani", _neotvaraEamilPrihromadPosielani, value)
        End Set
    End Property

    Public Property ZobrazitValidaciu As Boolean
        Get
            Return _zobrazitValidaciu
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZobrazitValidaciu", _zobrazitValidaciu, value)
        End Set
    End Property
    Public Property ZobrazitKalkulacku As Boolean
        Get
            Return _zobrazitKalkulacku
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZobrazitKalkulacku", _zobrazitKalkulacku, value)
        End Set
    End Property
    Public Property PruhNadpis As ePruhNadpis
        Get
            Return _pruhNadpis
        End Get
        Set(value As ePruhNadpis)
            SetPropertyValue("PruhNadpis", _pruhNadpis, value)
        End Set
    End Property
    Public Property LayoutPropertyGrid As Boolean
        Get
            Return _layoutPropertyGrid
        End Get
        Set(value As Boolean)
            SetPropertyValue("LayoutPropertyGrid", _layoutPropertyGrid, value)
        End Set
    End Property
    Public Property NepouzivatSkin As Boolean
        Get
            Return _NepouzivatSkin
        End Get
        Set(value As Boolean)
            SetPropertyValue("NepouzivatSkin", _NepouzivatSkin, value)
        End Set
    End Property
    ''' <summary>
    ''' Any Integer is accepted and stored; the meaning of each value is decided by the code that
    ''' reads it.
    ''' </summary>
    Public Property MdiNavBarStyle As Integer
        Get
            Return _MdiNavBarStyle
        End Get
        Set(value As Integer)
            SetPropertyValue("MdiNavBarStyle", _MdiNavBarStyle, value)
        End Set
    End Property

    Public Property KontrolovatAktualizacie As Boolean
        Get
            Return _kontrolovatAktualizacie
        End Get
        Set(value As Boolean)
            SetPropertyValue("KontrolovatAktualizacie", _kontrolovatAktualizacie, value)
        End Set
    End Property

    Public Property RightClickMenu As Boolean
        Get
            Return _RightClickMenu
        End Get
        Set(value As Boolean)
            SetPropertyValue("RightClickMenu", _RightClickMenu, value)
        End Set
    End Property

    Public Property GridLine As Boolean
        Get
            Return _gridLine
        End Get
        Set(value As Boolean)
            SetPropertyValue("GridLine", _gridLine, value)
        End Set
    End Property

    Public Property GridOdlisitFarby As Boolean
        Get
            Return _gridOdlisitFarby
        End Get
        Set(value As Boolean)
            SetPropertyValue("GridOdlisitFarby", _gridOdlisitFarby, value)
        End Set
    End Property

    Public Property GridFocusedRow As Boolean
        Get
            Return _gridFocusedRow
        End Get
        Set(value As Boolean)
            SetPropertyValue("GridFocusedRow", _gridFocusedRow, value)
        End Set
    End Property


    Public Property GridInvertFocusedRow As Boolean
        Get
            Return _gridInvertFocusedRow
        End Get
        Set(value As Boolean)
            SetPropertyValue("GridInvertFocusedRow", _gridInvertFocusedRow, value)
        End Set
    End Property

    Public Property VyberDvojklikOprava As Boolean
        Get
            Return _vyberDvojklikOprava
        End Get
        Set(value As Boolean)
            SetPropertyValue("VyberDvojklikOprava", _vyberDvojklikOprava, value)
        End Set
    End Property

    Public Property SamostatnaIkonaKopia As Boolean
        Get
            Return _samostatnaIkonaKopia
        End Get
        Set(value As Boolean)
            SetPropertyValue("SamostatnaIkonaKopia", _samostatnaIkonaKopia, value)
        End Set
    End Property

    ''' <summary>
    ''' The public name differs from the backing field _navigacia; criteria and change notifications
    ''' use "NavigEcosun".
    ''' </summary>
    Public Property NavigEcosun As Integer
        Get
            Return _navigacia
        End Get
        Set(value As Integer)
            SetPropertyValue("NavigEcosun", _navigacia, value)
        End Set
    End Property

    Public Property NavigLista As Boolean
        Get
            Return _navigalista
        End Get
        Set(value As Boolean)
            SetPropertyValue("NavigLista", _navigalista, value)
        End Set
    End Property


    Public Property SkrytIneOkremOblubenych As Boolean
        Get
            Return _SkrytIneOkremOblubenych
        End Get

        Set(value As Boolean)
            SetPropertyValue("SkrytIneOkremOblubenych", _SkrytIneOkremOblubenych, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of NepouzitFarbuAktivnyPrvok and FarbaAktivnyPrvok; this class does not
    ''' enforce any combination of the three.
    ''' </summary>
    Public Property SetFarbuAktivnyPrvok As Boolean
        Get
            Return _SetFarbuAktivnyPrvok
        End Get
        Set(value As Boolean)
            SetPropertyValue("SetFarbuAktivnyPrvok", _SetFarbuAktivnyPrvok, value)
        End Set
    End Property

    Public Property NepouzitFarbuAktivnyPrvok As Boolean
        Get
            Return _NepouzitFarbuAktivnyPrvok
        End Get
        Set(value As Boolean)
            SetPropertyValue("NepouzitFarbuAktivnyPrvok", _NepouzitFarbuAktivnyPrvok, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO cannot store System.Drawing.Color directly, so the converter maps it to and from a
    ''' storable value on save and load.
    ''' </summary>
    <ValueConverterAttribute(GetType(ColorValueConverter))>
    Public Property FarbaAktivnyPrvok As System.Drawing.Color
        Get
            Return _FarbaAktivnyPrvok
        End Get
        Set(value As System.Drawing.Color)
            SetPropertyValue("FarbaAktivnyPrvok", _FarbaAktivnyPrvok, value)
        End Set
    End Property

    Public Property PlanjuceInfoOkno As Boolean
        Get
            Return _planjuceInfoOkno
        End Get
        Set(value As Boolean)
            SetPropertyValue("PlanjuceInfoOkno", _planjuceInfoOkno, value)
        End Set
    End Property

    Public Property VypnutAutoRefresh As Boolean
        Get
            Return _vypnutAutoRefresh
        End Get
        Set(value As Boolean)
            SetPropertyValue("VypnutAutoRefresh", _vypnutAutoRefresh, value)
        End Set
    End Property

    Public Property ModalneEditFormy As Boolean
        Get
            Return _modalneEditFormy
        End Get
        Set(value As Boolean)
            SetPropertyValue("ModalneEditFormy", _modalneEditFormy, value)
        End Set
    End Property

    Public Property ZatienitNepristupne As Boolean
        Get
            Return _zatienitNepristupne
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZatienitNepristupne", _zatienitNepristupne, value)
        End Set
    End Property

    Public Property ClassicForm As Boolean
        Get
            Return _classicForm
        End Get
        Set(value As Boolean)
            SetPropertyValue("ClassicForm", _classicForm, value)
        End Set
    End Property

    Public Property FarebneIkonyXNO As Boolean
        Get
            Return _farebneIkonyXNO
        End Get
        Set(value As Boolean)
            SetPropertyValue("FarebneIkonyXNO", _farebneIkonyXNO, value)
        End Set
    End Property

    Public Property StaryAutoFilterRow As Boolean
        Get
            Return _StaryAutoFilterRow
        End Get
        Set(value As Boolean)
            SetPropertyValue("StaryAutoFilterRow", _StaryAutoFilterRow, value)
        End Set
    End Property

    Public Property NepamatatFilter As Boolean
        Get
            Return _nepamatatFilter
        End Get
        Set(value As Boolean)
            SetPropertyValue("NepamatatFilter", _nepamatatFilter, value)
        End Set
    End Property
    Public Property NepamatatFilterVyber As Boolean
        Get
            Return _nepamatatFilterVyber
        End Get
        Set(value As Boolean)
            SetPropertyValue("NepamatatFilterVyber", _nepamatatFilterVyber, value)
        End Set
    End Property

    Public Property FilterTextovyRezim As Boolean
        Get
            Return _filterTextovyRezim
        End Get
        Set(value As Boolean)
            SetPropertyValue("FilterTextovyRezim", _filterTextovyRezim, value)
        End Set
    End Property

    Public Property RychleVyhladavanie As Boolean
        Get
            Return _rychleVyhladavanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("RychleVyhladavanie", _rychleVyhladavanie, value)
        End Set
    End Property

    Public Property KompaktnyLayout As Boolean
        Get
            Return _kompaktnyLayout
        End Get
        Set(value As Boolean)
            SetPropertyValue("KompaktnyLayout", _kompaktnyLayout, value)
        End Set
    End Property

    Public Property NezobrazovatZoskupeneStlpce As Boolean
        Get
            Return _nezobrazovatZoskupeneStlpce
        End Get
        Set(value As Boolean)
            SetPropertyValue("NezobrazovatZoskupeneStlpce", _nezobrazovatZoskupeneStlpce, value)
        End Set
    End Property

    ''' <summary>
    ''' ExcelRezim14 and ExcelRezim14Update are separate flags; setting one does not change the
    ''' other here.
    ''' </summary>
    Public Property ExcelRezim14 As Boolean
        Get
            Return _excelRezim14
        End Get
        Set(value As Boolean)
            SetPropertyValue("ExcelRezim14", _excelRezim14, value)
        End Set
    End Property
    Public Property ExcelRezim14Update As Boolean
        Get
            Return _excelRezim14Update
        End Get
        Set(value As Boolean)
            SetPropertyValue("ExcelRezim14Update", _excelRezim14Update, value)
        End Set
    End Property
    Public Property ExcelNekontrolovatZhoduConnect As Boolean
        Get
            Return _ExcelNekontrolovatZhoduConnect
        End Get
        Set(value As Boolean)
            SetPropertyValue("ExcelNekontrolovatZhoduConnect", _ExcelNekontrolovatZhoduConnect, value)
        End Set
    End Property

    Public Property MultilineTabs As Boolean
        Get
            Return _multilineTabs
        End Get
        Set(value As Boolean)
            SetPropertyValue("MultilineTabs", _multilineTabs, value)
        End Set
    End Property

    Public Property VypnutDoubleBufferig As Boolean
        Get
            Return _vypnutDoubleBufferig
        End Get
        Set(value As Boolean)
            SetPropertyValue("VypnutDoubleBufferig", _vypnutDoubleBufferig, value)
        End Set
    End Property

    Public Property NerozbalovatOblubeneVLavomMenu As Boolean
        Get
            Return _nerozbalovatOblubeneVLavomMenu
        End Get
        Set(value As Boolean)
            SetPropertyValue("NerozbalovatOblubeneVLavomMenu", _nerozbalovatOblubeneVLavomMenu, value)
        End Set
    End Property


    ''' <summary>
    ''' Identifies the record in logs by the linked user's login name; returns Nothing when no user
    ''' is assigned.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Uzivatel?.LoginMeno
        End Get
    End Property


    ''' <summary>
    ''' Shadows hides the base class's Fields, so tNastaveniaUzivatel.Fields yields this class's
    ''' operand set with its extra members.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            ' ReferenceEquals avoids any overloaded equality operator; the check plus assignment
            ' makes the instance lazy rather than built at type load.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property


    ''' <summary>
    ''' Criteria helper: each getter returns an operand naming a property, so filters can be built
    ''' from code instead of string literals.
    ''' </summary>
    Public Shadows Class FieldsClass : Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' Root-level operand set, used by the shared Fields property.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Takes a parent property name so that GetNestedName can produce a path under that parent
        ''' when this set is reached through a reference.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)

        End Sub

        ''' <summary>
        ''' Returns the user's operand set created with the nested name "Uzivatel", so criteria can
        ''' reach the linked user's members through this reference.
        ''' </summary>
        Public ReadOnly Property Uzivatel As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Uzivatel"))
            End Get
        End Property

        ''' <summary>
        ''' Each getter builds a new OperandProperty on every call; nothing is cached here.
        ''' </summary>
        Public ReadOnly Property NepouzivatSkin As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("NepouzivatSkin"))
            End Get
        End Property
        Public ReadOnly Property MdiNavBarStyle As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("MdiNavBarStyle"))
            End Get
        End Property
        Public ReadOnly Property KontrolovatAktualizacie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("KontrolovatAktualizacie"))
            End Get
        End Property
        ''' <summary>
        ''' Offers an operand for LogString, whose value is computed from Uzivatel in code rather
        ''' than held in a backing field of this class.
        ''' </summary>
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class
End Class
