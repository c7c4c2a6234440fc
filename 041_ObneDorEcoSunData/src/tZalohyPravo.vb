' Persists an advance or payment entry tied to a tVycisleniePravo through the "Vycislenie-Zalohy"
' association, recording amount, date, payer, payment type and an exclusion flag. The constructor
' registers a validator through ValidatorGlobal and attaches the returned one. A change to Hodnota
' or Nepocitat makes the parent recount its collections for this type and ends the edit, and
' saving triggers the same recount. DphSadzba is stored but, unlike in tIneOdmenyPravo, no change
' handler here recomputes anything from it. AplikacnaLogikaVypnuta bypasses all of this behaviour.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Pravo)>
<NazovTabulky("Zálohy a úhrady spisu", "")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tZalohyPravo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Backing field for DphSadzba, which has no OnChanged branch of its own.
    ''' </summary>
    Private _DphSadzba As tDphSadzba

    <DevExpress.Xpo.NonPersistent()> _
    Public Shared EditForm As Type

    <DevExpress.Xpo.NonPersistent()> _
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim val As ValidatorBase
        val = ValidatorGlobal.PridajValidator(New tZalohaPravoValidator)
        Me.InitValidator(val)
    End Sub

    ''' <summary>
    ''' dph sadzba
    ''' </summary>
    <DXDisplayName(GetType(tZalohyPravo), "EcoSunDataRes", "DphSadzba", "Dph sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _DphSadzba
        End Get
        Set(ByVal value As tDphSadzba)
            SetPropertyValue(Of tDphSadzba)("DphSadzba", _DphSadzba, value)
        End Set
    End Property

    ''' <summary>
    ''' Only Hodnota and Nepocitat are handled, and the base OnChanged runs after them.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        If propertyName = "Hodnota" Then
            ' Boxed Decimal values compare by value regardless of scale, so changing 10.0 to 10.00
            ' counts as no change and skips the recount.
            If Not newValue.Equals(oldValue) Then
                If Not Me.Vycislenie Is Nothing Then
                    Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
                Me.EndEdit()
            End If
        End If

        ' Switching the exclusion flag recounts the parent so its totals reflect whether this
        ' entry is counted.
        If propertyName = "Nepocitat" Then
            If Not newValue.Equals(oldValue) Then
                If Not Me.Vycislenie Is Nothing Then
                    Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
                Me.EndEdit()
            End If
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub
    ''' <summary>
    ''' The parent recount follows the base save handling so it sees the saved state. Without a
    ''' parent, saving does nothing more.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Exit Sub
        End If

        MyBase.OnSaved()

        If Not Vycislenie Is Nothing Then
            Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
        End If
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The field is named _VycisleniePausal but backs Vycislenie, and the association name must
    ''' match the collection side in tVycisleniePravo.
    ''' </summary>
    Private _VycisleniePausal As tVycisleniePravo
    <DXDisplayName(GetType(tZalohyPravo), "EcoSunDataRes", "Vycislenie", "Vyčíslenie")>
    <DevExpress.Xpo.Association("Vycislenie-Zalohy")>
    Public Property Vycislenie As tVycisleniePravo
        Get
            Return _VycisleniePausal
        End Get
        Set(ByVal value As tVycisleniePravo)
            SetPropertyValue(Of tVycisleniePravo)("Vycislenie", _VycisleniePausal, value)
        End Set
    End Property

    Private _Datum As Date
    <ShowInGrid>
    <DXDisplayName(GetType(tZalohyPravo), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Datum", _Datum, value)
        End Set
    End Property

    Private _nepocitat As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tZalohyPravo), "EcoSunDataRes", "Nepocitat", "Nepočítať")>
    Public Property Nepocitat As Boolean
        Get
            Return _nepocitat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Nepocitat", _nepocitat, value)
        End Set
    End Property

    Private _Popis As String
    <ShowInGrid>
    <DXDisplayName(GetType(tZalohyPravo), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    Private _ZaplatilKto As String
    <ShowInGrid>
    <DXDisplayName(GetType(tZalohyPravo), "EcoSunDataRes", "Pro_tZalohyPravo_ZaplatilKto_ZaplatilKto_Caption", "Zaplatil kto")>
    Public Property ZaplatilKto As String
        Get
            Return _ZaplatilKto
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ZaplatilKto", _ZaplatilKto, value)
        End Set
    End Property

    ''' <summary>
    ''' Edits here feed the parent totals through the Hodnota branch of OnChanged.
    ''' </summary>
    Private _Hodnota As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tZalohyPravo), "EcoSunDataRes", "tZalohyPravoHodnota", "Hodnota")>
    Public Property Hodnota As Decimal
        Get
            Return _Hodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Hodnota", _Hodnota, value)
        End Set
    End Property

    Private _TypPlatby As eTypPlatby
    <ShowInGrid>
    <DXDisplayName(GetType(tZalohyPravo), "EcoSunDataRes", "TypPlatby", "Typ platby")>
    Public Property TypPlatby As eTypPlatby
        Get
            Return _TypPlatby
        End Get
        Set(ByVal value As eTypPlatby)
            SetPropertyValue(Of eTypPlatby)("TypPlatby", _TypPlatby, value)
        End Set
    End Property

End Class
