' Persists one expense row of the PravoAdvokat application as an XPO object that belongs to a
' tVycisleniePravo through the "Vycislenie-Hotove" association. Every setter goes through
' SetPropertyValue, which passes each change of value into OnChanged. There, choosing a
' NahradaPrav item or changing the court-fee type or tariff sets Hodnota. Each change of Hodnota,
' DphSadzba or HodnotaSDph has tVycisleniePravo.VyratajDPH keep the net and gross amounts in step.
' After these recalculations, and after each save, the parent Vycislenie recounts through
' PoratajKolekcie, so its totals follow this row.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<Aplikacia(eAplikaciaTyp.PravoAdvokat),
NazovTabulky("Poplatky hradené akvokátom"),
TypTabulky(TypTabulkyAttribute.Ciselnik.Necislenik)>
Public Class tHotovePravo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared and NonPersistent, so the form types are held once per class for every instance and
    ''' XPO never maps them to a column.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' The validator is registered globally through PridajValidator, and what that call returns is
    ''' handed to InitValidator for this instance.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tHotovePravoValidator))
    End Sub

    Private _DphSadzba As tDphSadzba
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "DphSadzba", "Dph sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _DphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(Of tDphSadzba)("DphSadzba", _DphSadzba, value)
        End Set
    End Property
    ''' <summary>
    ''' Always returns an empty string, so this row adds no text to whatever consumes LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    Private _Popis As String
    <ShowInGrid>
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property
    Private _ulohaVezba As tUloha
    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "UlohaVezba", "Úloha")>
    Public Property UlohaVezba As tUloha
        Get
            Return _ulohaVezba
        End Get
        Set(value As tUloha)
            SetPropertyValue(Of tUloha)("UlohaVezba", _ulohaVezba, value)
        End Set
    End Property
    Private _Vycislenie As tVycisleniePravo
    ''' <summary>
    ''' XPO pairs this reference with the collection on tVycisleniePravo that carries the same
    ''' association name, so renaming one side without the other breaks the link.
    ''' </summary>
    <DevExpress.Xpo.Association("Vycislenie-Hotove")>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "Vycislenie", "Vyčíslenie")>
    Public Property Vycislenie As tVycisleniePravo
        Get
            Return _Vycislenie
        End Get
        Set(value As tVycisleniePravo)
            SetPropertyValue(Of tVycisleniePravo)("Vycislenie", _Vycislenie, value)
        End Set
    End Property
    Private _Datum As DateTime
    <ShowInGrid>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As DateTime
        Get
            Return _Datum
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Datum", _Datum, value)
        End Set
    End Property
    Private _Stupen As tStupenPravo
    <ShowInGrid>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "Stupen", "Stupeň")>
    Public Property Stupen As tStupenPravo
        Get
            Return _Stupen
        End Get
        Set(value As tStupenPravo)
            SetPropertyValue(Of tStupenPravo)("Stupen", _Stupen, value)
        End Set
    End Property
    Private _NahradaPrav As tNahradaPravo
    <ShowInGrid>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "Pro_tHotovePravo_Pro_tHotovePravo_NahradaPrav_PopisVydavku_Caption_PopisVydavku_Caption", "Popis výdavku")>
    Public Property NahradaPrav As tNahradaPravo
        Get
            Return _NahradaPrav
        End Get
        Set(value As tNahradaPravo)
            SetPropertyValue(Of tNahradaPravo)("NahradaPrav", _NahradaPrav, value)
        End Set
    End Property
    Private _Tarifa As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "Tarifa", "Tarifa")>
    Public Property Tarifa As Decimal
        Get
            Return _Tarifa
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Tarifa", _Tarifa, value)
        End Set
    End Property
    Private _TypSudPopl As tTypSudnyPoplatokPravo
    <ShowInGrid>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "TypSudPopl", "Typ súdneho poplatku")>
    Public Property TypSudPopl As tTypSudnyPoplatokPravo
        Get
            Return _TypSudPopl
        End Get
        Set(value As tTypSudnyPoplatokPravo)
            SetPropertyValue(Of tTypSudnyPoplatokPravo)("TypSudPopl", _TypSudPopl, value)
        End Set
    End Property

    ''' <summary>
    ''' Reacts to property changes in the order shown. Assignments to Hodnota made here re-enter
    ''' this method with "Hodnota", so the net-to-gross recalculation and the parent recount run
    ''' again for each of them.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' With application logic switched off, only the base notification runs and no amount or
        ' total is recalculated.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        ' Court fee as six percent of the whole-unit tariff, clamped and snapped to halves. For
        ' example, Tarifa 1245.80 floors to 1245 and gives 74.7; its fraction 0.7 is above 0.4, so
        ' Hodnota becomes 74.5. Tarifa 100 gives 6, which is raised to the minimum of 16.5 and
        ' stays 16.5.
        If propertyName = “TypSudPopl” Or propertyName = “Tarifa” Then
            If Not Object.Equals(newValue, oldValue) Then
                If TypSudPopl Is Nothing Then Return
                ' Only fee types whose description contains "civil" or "obchod" (case-insensitive)
                ' are computed; any other type leaves Hodnota as it is.
                If TypSudPopl.popis.ToLower.Contains("civil") = False And TypSudPopl.popis.ToLower.Contains("obchod") = False Then Return
                ' The 0.06 literal is a Double, so the product is computed in Double and converted
                ' back to Decimal by CDec.
                Dim sud6Percent = CDec(Decimal.Floor(Tarifa) * 0.06)
                Dim maxSud = 0D
                Dim minSud = 16.5D
                Me.Hodnota = sud6Percent
                ' "civil" is tested first, so a description that contains both words gets the
                ' lower ceiling of 16596.5.
                If TypSudPopl.popis.ToLower.Contains("civil") Then
                    maxSud = 16596.5D
                ElseIf TypSudPopl.popis.ToLower.Contains("obchod") Then
                    maxSud = 33193.5D
                End If
                ' The filter above ensures one branch has set maxSud, so the clamp and rounding
                ' run for every type that reaches this point.
                If maxSud > 0D Then
                    If Hodnota < minSud Then
                        Me.Hodnota = minSud
                    ElseIf Hodnota > maxSud Then
                        Me.Hodnota = maxSud
                    End If
                    ' Snaps to a half-unit grid. A fraction above 0.4 becomes .5 and anything else
                    ' is dropped, so 74.04 becomes 74 and 74.41 becomes 74.5.
                    If Hodnota - Int(Hodnota) > 0.4 Then
                        Me.Hodnota = Int(Hodnota) + 0.5
                    Else
                        Me.Hodnota = Int(Hodnota)
                    End If
                End If
                Me.Hodnota = Math.Round(Me.Hodnota, 2)
                If Not Me.Vycislenie Is Nothing Then Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
            End If
            Me.EndEdit()
        End If

        ' Choosing a catalog item copies its Nazov into Popis and its NavrhHodnota into Hodnota,
        ' even when that value is zero. Clearing the selection to Nothing leaves both fields
        ' unchanged.
        If propertyName = "NahradaPrav" Then
            If Not newValue Is Nothing Then
                If Not newValue.Equals(oldValue) Then
                    If NahradaPrav.NavrhHodnota <> 0 Then Me.Hodnota = NahradaPrav.NavrhHodnota
                    Me.Popis = NahradaPrav.Nazov
                    Me.Hodnota = NahradaPrav.NavrhHodnota
                    If Not Me.Vycislenie Is Nothing Then Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
            End If
            Me.EndEdit()
        End If

        ' A change of the net amount recalculates HodnotaSDph from Hodnota and DphSadzba, then has
        ' the parent recount its totals.
        If propertyName = "Hodnota" Then
            If Not newValue Is Nothing Then
                If Not newValue.Equals(oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Hodnota", "HodnotaSDph", "DphSadzba", 0)
                    If Not Me.Vycislenie Is Nothing Then Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
            End If
            Me.EndEdit()
        End If

        If propertyName = "DphSadzba" Then
            If Not newValue Is Nothing Then
                If Not newValue.Equals(oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Hodnota", "HodnotaSDph", "DphSadzba", 0)
                    If Not Me.Vycislenie Is Nothing Then Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
            End If
            Me.EndEdit()
        End If

        ' Passes mode 1 instead of 0, which tells the shared helper that the gross amount was
        ' edited rather than the net amount or the rate.
        If propertyName = "HodnotaSDph" Then
            If Not newValue Is Nothing Then
                If Not newValue.Equals(oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Hodnota", "HodnotaSDph", "DphSadzba", 1)
                    If Not Me.Vycislenie Is Nothing Then Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
            End If
            Me.EndEdit()
        End If

        ' Toggling Nepocitat changes no amount here but still makes the parent recount, so its
        ' totals reflect the new flag.
        If propertyName = "Nepocitat" Then
            If Not newValue.Equals(oldValue) Then
                If Not Me.Vycislenie Is Nothing Then Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                Me.EndEdit()
            End If
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub
    ''' <summary>
    ''' After the base save completes, the parent recounts so its totals include the values as they
    ''' were just stored.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Exit Sub
        End If

        MyBase.OnSaved()
        If Not Me.Vycislenie Is Nothing Then Me.Vycislenie.PoratajKolekcie(Me.GetType, False)

    End Sub

    Private _nepocitat As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "Nepocitat", "Nepočítať")>
    Public Property Nepocitat As Boolean
        Get
            Return _nepocitat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Nepocitat", _nepocitat, value)
        End Set
    End Property


    Private _Hodnota As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "Pro_tHotovePravo_Hodnota_HodnotaVydavku_Caption", "Hodnota výdavku")>
    Public Property Hodnota As Decimal
        Get
            Return _Hodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Hodnota", _Hodnota, value)
        End Set
    End Property
    Private _HodnotaSDph As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "HodnotaSDph", "Hodnota výdavku s dph")>
    Public Property HodnotaSDph As Decimal
        Get
            Return _HodnotaSDph
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaSDph", _HodnotaSDph, value)
        End Set
    End Property

End Class
