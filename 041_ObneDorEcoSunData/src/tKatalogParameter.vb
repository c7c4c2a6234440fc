' Stores one parameter value for a catalog, a price quote or an order item, and keeps a derived
' set of foreign-language translations of that value. The translations come from the linked
' tParameterPolozka: Hodnota is looked up in its semicolon-separated Zoznam, and the value at the
' same position is read from each language entry in ZoznamIneJazyky. HodnotaIneJazyky is
' recomputed whenever Hodnota or Parameter changes, and again after every load. Saving a changed
' row flags its owning catalog, or if there is none its price quote, as modified.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports System.Drawing.Design


Public Class tKatalogParameter
    Inherits XpoEcoSunRocna

    Private _katalog As tKatalog
    Private _cenPon As tDokladCPCD
    Private _polObj As tPolOPF
    Private _parameter As tParameterPolozka
    Private _poradie As Integer
    Private _hodnota As String
    ''' <summary>
    ''' Derived field; its setter is private, so it is written only from the translation
    ''' computation.
    ''' </summary>
    Private _hodnotaIneJazyky As String

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Association("Katalog-KatalogParameter"), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "Katalog", "Katalóg")>
    Public Property Katalog() As tKatalog
        Get
            Return _katalog
        End Get
        Set(value As tKatalog)
            SetPropertyValue(Of tKatalog)("Katalog", _katalog, value)
        End Set
    End Property

    <Association("CenPon-KatalogParameter"), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "CenPon", "Cenová Ponuka")>
    Public Property CenPon() As tDokladCPCD
        Get
            Return _cenPon
        End Get
        Set(value As tDokladCPCD)
            SetPropertyValue(Of tDokladCPCD)("CenPon", _cenPon, value)
        End Set
    End Property

    <Association("PolObj-KatalogParameter"), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "PolObj", "Položky OBJ")>
    Public Property PolObj() As tPolOPF
        Get
            Return _polObj
        End Get
        Set(value As tPolOPF)
            SetPropertyValue(Of tPolOPF)("PolObj", _polObj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "Parameter", "Parameter")>
    Public Property Parameter() As tParameterPolozka
        Get
            Return _parameter
        End Get
        Set(value As tParameterPolozka)
            SetPropertyValue(Of tParameterPolozka)("Parameter", _parameter, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "Poradie", "Poradie")>
    Public Property Poradie() As Integer
        Get
            Return _poradie
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Poradie", _poradie, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "Hodnota", "Hodnota")>
    Public Property Hodnota() As String
        Get
            Return _hodnota
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Hodnota", _hodnota, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tKatalogParameter), "EcoSunDataRes", "HodnotaIneJazyky", "Hodnota v iných jazykoch")>
    Public Property HodnotaIneJazyky() As String
        Get
            Return _hodnotaIneJazyky
        End Get
        Private Set(value As String)
            SetPropertyValue(Of String)("HodnotaIneJazyky", _hodnotaIneJazyky, value)
        End Set
    End Property

    ''' <summary>
    ''' Reacting only to Hodnota and Parameter avoids recursion, because the HodnotaIneJazyky
    ''' assignment raises OnChanged with its own name. Values set while XPO is loading are skipped
    ''' here; OnLoaded handles them once loading ends.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If propertyName = NameOf(Hodnota) OrElse propertyName = NameOf(Parameter) Then
            If IsLoading Then Return
            HodnotaIneJazyky = VypocitajHodnotaIneJazyky()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes after loading so that later edits to the referenced parameter's lists show up.
    ''' The ordinal comparison assigns only when the text actually differs, so an unchanged row does
    ''' not raise a change.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()

        Dim novaHodnota = VypocitajHodnotaIneJazyky()
        If Not String.Equals(_hodnotaIneJazyky, novaHodnota, StringComparison.Ordinal) Then
            HodnotaIneJazyky = novaHodnota
        End If
    End Sub

    ''' <summary>
    ''' Returns an empty string if the parameter, the value or either list is blank, or if the value
    ''' is not in Zoznam. Example: Zoznam "red; blue", ZoznamIneJazyky "de:rot;blau#en:red;blue",
    ''' Hodnota "Blue" gives index 1 and the result "de:blau#en:blue".
    ''' </summary>
    Private Function VypocitajHodnotaIneJazyky() As String
        If Parameter Is Nothing Then
            Return String.Empty
        End If

        If String.IsNullOrWhiteSpace(Hodnota) Then
            Return String.Empty
        End If

        If String.IsNullOrWhiteSpace(Parameter.Zoznam) Then
            Return String.Empty
        End If

        If String.IsNullOrWhiteSpace(Parameter.ZoznamIneJazyky) Then
            Return String.Empty
        End If

        Dim defaultItems = Parameter.Zoznam.Split(";"c).Select(Function(s) s.Trim()).ToList()

        Dim hodn = Hodnota.Trim()
        ' The match ignores case using the current culture, and both sides are trimmed, so " BLUE
        ' " finds "blue".
        Dim index = defaultItems.FindIndex(Function(s) String.Equals(s, hodn, StringComparison.CurrentCultureIgnoreCase))

        If index < 0 Then
            Return String.Empty
        End If

        Dim ineJazyky = Parameter.ZoznamIneJazyky.Split("#"c)

        Dim vysledok As New List(Of String)

        For Each jazyky In ineJazyky
            ' Only the first two colon-separated parts are used. A segment without a colon is
            ' ignored, and so is anything after a second colon.
            Dim toks = jazyky.Split(":"c)

            If toks.Length < 2 Then
                Continue For
            End If

            Dim jazyk = toks(0).Trim()
            Dim hodnoty = toks(1).Split(";"c).Select(Function(s) s.Trim()).ToArray()

            ' A language whose list is too short, or whose entry at this position is blank, is
            ' left out rather than written as an empty value.
            If index < hodnoty.Length AndAlso hodnoty(index) <> "" Then
                vysledok.Add($"{jazyk}:{hodnoty(index)}")
            Else
                Continue For
            End If
        Next

        Return String.Join("#", vysledok)
    End Function

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' The null-conditional operators turn a missing catalog or parameter into empty
            ' brackets instead of an exception.
            Return $"Katalog [{Katalog?.Cislo}], Parameter [{Parameter?.Parameter}], Hodnota [{Hodnota}]"
        End Get
    End Property

    ''' <summary>
    ''' The catalog takes precedence over the price quote. A row that is linked only to an order
    ''' item (PolObj) does not notify any owner.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        Dim isDirty As Boolean = MaZmeny
        If isDirty Then
            If Katalog IsNot Nothing Then
                Katalog.SetLogZmena(True)
                Katalog.SetModified()
            ElseIf CenPon IsNot Nothing Then
                CenPon.SetLogZmena(True)
                CenPon.SetModified()
            End If
        End If
    End Sub
End Class
