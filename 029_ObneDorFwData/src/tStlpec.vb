' Describes one column of a saved column list (tZoznamStlpcov). It holds the source field, type,
' expression, format, grid and pivot summary kinds, three caption variants, grid and web
' visibility, a link flag and a permission text. Each column belongs to a list through the
' Zoznam-Stlpec association, and the list side is Aggregated, so deleting a list removes its
' columns. Nazov is computed from the captions by a persistent alias, so criteria can use it as
' well. Deletes always go through DeleteForce, and saves outside the disabled-logic mode stamp
' LogVytvorilLogin with the current user and computer.
Imports DevExpress.Xpo, DevExpress.Xpo.Metadata, System.ComponentModel

<Aplikacia(Base.eAplikaciaTyp.Data)>
<DeferredDeletion(False)>
<NazovTabulky("Stĺpec", "Stĺpce")>
<KeyPropertyForImport("Stlpec")>
Public Class tStlpec
    Inherits XPObjectObneDor

    ' EditForm
    <NonPersistent>
    Public Shared EditForm As Type

    ' GridForm
    <NonPersistent>
    Public Shared GridForm As Type

    ' Inštančné premenné
    Private _ZoznamStlpcov As tZoznamStlpcov
    ''' <summary>
    ''' TypPola, FormatPola, Stlpec and FormCaption carry no Size attribute, so XPO maps them with
    ''' its default string column length.
    ''' </summary>
    Private _typPola As String
    Private _ExpresionVyraz As String
    Private _formatPola As String
    Private _SumaryPolaPivot As EnumSumaryPivot
    Private _SumaryPola As EnumSumary
    Private _PivotTable As Boolean
    Private _stlpec As String
    Private _gridCaptionSK As String
    Private _gridCaptionEN As String
    Private _gridCaptionVL As String
    Private _formCaption As String
    Private _gridLink As Boolean
    Private _gridVisible As Boolean
    Private _gridWebVisible As EnumWebVisible
    Private _opravnenia As String

    ''' <summary>
    ''' posledné riadky SQL pre zobrazenie
    ''' </summary>
    <NonPersistent>
    Public StlpecSQL As String

    ''' <summary>
    ''' konštruktor objektu <see cref="tStlpec"/>
    ''' </summary>
    ''' 
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
        ' Instances created through a UnitOfWorkSun turn WriteLog off, while the Session overload
        ' leaves the base setting unchanged.
        WriteLog = False
    End Sub

    ''' <summary>
    ''' konstruktor objektu <see cref="tStlpec"/>
    ''' </summary>
    ''' 
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' význam záznamu pre používateľa
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Column records give no log text.
            Return String.Empty
        End Get
    End Property

    ' ZoznamStlpcov
    <Association("Zoznam-Stlpec")>
    Public Property ZoznamStlpcov As tZoznamStlpcov
        Get
            Return _ZoznamStlpcov
        End Get
        Set(ByVal value As tZoznamStlpcov)
            ' Both ends share Zoznam-Stlpec, so assigning the list here also places this column in
            ' that list's Stlpce collection.
            SetPropertyValue("ZoznamStlpcov", _ZoznamStlpcov, value)
        End Set
    End Property

    ' TypPola
    <DXDisplayName(GetType(tStlpec), "FwDataRes", "TypPola", "Typ poľa")>
    Public Property TypPola As String
        Get
            Return _typPola
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TypPola", _typPola, value)
        End Set
    End Property

    ' Expresion
    <DXDisplayName(GetType(tStlpec), "FwDataRes", "ExpresionVyraz", "Výraz")>
    <Size(SizeAttribute.Unlimited)>
    Public Property ExpresionVyraz As String
        Get
            Return _ExpresionVyraz
        End Get
        Set(ByVal value As String)
            ' SizeAttribute.Unlimited maps the expression to an unbounded text column, so long
            ' expressions are not cut to a fixed length.
            SetPropertyValue("ExpresionVyraz", _ExpresionVyraz, value)
        End Set
    End Property

    ' FormatPola
    <DXDisplayName(GetType(tStlpec), "FwDataRes", "FormatPola", "Formát poľa")>
    Public Property FormatPola As String
        Get
            Return _formatPola
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FormatPola", _formatPola, value)
        End Set
    End Property

    ' SumaryPolaPivot
    <DXDisplayName(GetType(tStlpec), "FwDataRes", "SumaryPolaPivot", "Súčet poľa PIVOT")>
    Public Property SumaryPolaPivot As EnumSumaryPivot
        Get
            Return _SumaryPolaPivot
        End Get
        Set(ByVal value As EnumSumaryPivot)
            SetPropertyValue("SumaryPolaPivot", _SumaryPolaPivot, value)
        End Set
    End Property

    ' SumaryPola
    <DXDisplayName(GetType(tStlpec), "FwDataRes", "SumaryPola", "Súčet poľa")>
    Public Property SumaryPola As EnumSumary
        Get
            Return _SumaryPola
        End Get
        Set(ByVal value As EnumSumary)
            SetPropertyValue("SumaryPola", _SumaryPola, value)
        End Set
    End Property

    ' PivotTable
    Public Property PivotTable As Boolean
        Get
            Return _PivotTable
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PivotTable", _PivotTable, value)
        End Set
    End Property

    ' Stlpec
    <DXDisplayName(GetType(tStlpec), "FwDataRes", "Stlpec", "Stĺpec")>
    Public Property Stlpec As String
        Get
            Return _stlpec
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Stlpec", _stlpec, value)
        End Set
    End Property

    ' GridCaptionSK
    <Size(200)>
    Public Property GridCaptionSK As String
        Get
            Return _gridCaptionSK
        End Get
        Set(ByVal value As String)
            SetPropertyValue("GridCaptionSK", _gridCaptionSK, value)
        End Set
    End Property

    ' GridCaptionEN
    <Size(200)>
    Public Property GridCaptionEN As String
        Get
            Return _gridCaptionEN
        End Get
        Set(ByVal value As String)
            SetPropertyValue("GridCaptionEN", _gridCaptionEN, value)
        End Set
    End Property

    ' GridCaptionVL
    <Size(200)>
    Public Property GridCaptionVL As String
        Get
            Return _gridCaptionVL
        End Get
        Set(ByVal value As String)
            SetPropertyValue("GridCaptionVL", _gridCaptionVL, value)
        End Set
    End Property

    ' FormCaption
    Public Property FormCaption As String
        Get
            Return _formCaption
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FormCaption", _formCaption, value)
        End Set
    End Property

    ' GridLink
    Public Property GridLink As Boolean
        Get
            Return _gridLink
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("GridLink", _gridLink, value)
        End Set
    End Property

    ' GridVisible
    Public Property GridVisible As Boolean
        Get
            Return _gridVisible
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("GridVisible", _gridVisible, value)
        End Set
    End Property

    ' GridWebVisible
    Public Property GridWebVisible As EnumWebVisible
        Get
            Return _gridWebVisible
        End Get
        Set(ByVal value As EnumWebVisible)
            SetPropertyValue("GridWebVisible", _gridWebVisible, value)
        End Set
    End Property

    ' Opravnenia
    <Size(100)>
    Public Property Opravnenia As String
        Get
            Return _opravnenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Opravnenia", _opravnenia, value)
        End Set
    End Property

    ' Nazov
    <DXDisplayName(GetType(tStlpec), "FwDataRes", "Nazov", "Názov")>
    <PersistentAlias("Iif(IsNullOrEmpty(GridCaptionVL), GridCaptionSK, GridCaptionVL)")>
    Public ReadOnly Property Nazov As String
        Get
            ' The alias prefers GridCaptionVL and falls back to GridCaptionSK when VL is Nothing
            ' or empty. For example, VL "Total" with SK "Súčet" gives "Total", and VL "" gives
            ' "Súčet". GridCaptionEN is not used. EvaluateAlias computes in memory the same
            ' expression that database queries on Nazov use.
            Return CStr(EvaluateAlias("Nazov"))
        End Get
    End Property

    ''' <summary>
    ''' DeleteForce
    ''' </summary>
    ''' 
    Public Overrides Sub Delete()
        ' Delete is redirected to DeleteForce instead of the base Delete, so every call to Delete
        ' on a column takes that path.
        DeleteForce()
    End Sub

    ''' <summary>
    ''' pred uložením do DB
    ''' </summary>
    ''' <remarks>
    ''' plní LogVytvorilLogin
    ''' </remarks>
    Protected Overrides Sub OnSaving()
        ' ak je APP vypnutý AplikacnaLogikaVypnuta
        If AplikacnaLogikaVypnuta Then
            ' With application logic turned off, only the base save logic runs and the login stamp
            ' below is skipped.
            MyBase.OnSaving()
            Return
        End If

        MyBase.OnSaving()

        ' Runs on every save after the base logic, not only the first one, so the stamp reflects
        ' the last saver. It is skipped when no current user is set. The text is cut to 20
        ' characters: "admin" on "PC-01" gives "admin (PC-01)" (13 characters, kept whole).
        ' "administrator.long" on "WS-42" gives "administrator.long (", the first 20 of 26
        ' characters.
        If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then LogVytvorilLogin = Left(String.Format("{0} ({1})", oAplikaciaData.AktualnyUzivatel.LoginMeno, ObneDor.Fw.Base.Systemove.VratPocitacNazov), 20)

    End Sub

    ''' <summary>
    ''' po vytvorení inštancie
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        ' XPO calls AfterConstruction only for newly created objects, not loaded ones, and this
        ' override adds nothing to the base step.
        MyBase.AfterConstruction()
    End Sub

End Class
