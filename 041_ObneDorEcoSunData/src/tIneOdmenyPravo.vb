' Persists one "other remuneration" item that belongs to a tVycisleniePravo through an XPO
' association, with a net Hodnota, a HodnotaSDph and a DphSadzba, along with descriptive fields.
' The constructor gets a validator from ValidatorGlobal and attaches it. OnChanged keeps the money
' fields in step by calling tVycisleniePravo.VyratajDPH, copies defaults from a chosen codebook
' entry, and asks the parent Vycislenie to recount its collections for this type. OnSaved recounts
' the parent as well. When AplikacnaLogikaVypnuta is set, all of this is bypassed and only the
' base handlers run.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Pravo)>
<NazovTabulky("Iné odmeny", "")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tIneOdmenyPravo
    Inherits XpoEcoSun

    ''' <summary>
    ''' The type references are shared by all instances and marked NonPersistent so XPO does not map
    ''' them. This class only declares them and never assigns them.
    ''' </summary>
    <DevExpress.Xpo.NonPersistent()> _
    Public Shared EditForm As Type

    <DevExpress.Xpo.NonPersistent()> _
    Public Shared GridForm As Type

    ''' <summary>
    ''' The validator object passed in is registered through ValidatorGlobal.PridajValidator, and it
    ''' is the returned validator, not the local new instance, that InitValidator receives.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim val As ObneDor.Fw.Data.ValidatorBase
        val = ObneDor.Fw.Data.ValidatorGlobal.PridajValidator(New tIneOdmenyPravoValidator)
        Me.InitValidator(val)
    End Sub

    Private _DphSadzba As tDphSadzba
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "DphSadzba", "Dph sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _DphSadzba
        End Get
        Set(ByVal value As tDphSadzba)
            SetPropertyValue(Of tDphSadzba)("DphSadzba", _DphSadzba, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text for this record is always empty.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

#Region "Properties"

    Private _Popis As String
    <ShowInGrid>
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    Private _ulohaVezba As tUloha
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "UlohaVezba", "Úloha")>
    Public Property UlohaVezba As tUloha
        Get
            Return _ulohaVezba
        End Get
        Set(ByVal value As tUloha)
            SetPropertyValue(Of tUloha)("UlohaVezba", _ulohaVezba, value)
        End Set
    End Property

    ''' <summary>
    ''' The backing field name differs from the property. The association name
    ''' "Vycislenie-IneOdmenyPravo" must match the name on the collection side in tVycisleniePravo
    ''' for XPO to pair the two ends.
    ''' </summary>
    Private _VycisleniePausal As tVycisleniePravo
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "Vycislenie", "Vyčíslenie")>
    <DevExpress.Xpo.Association("Vycislenie-IneOdmenyPravo")>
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
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Datum", _Datum, value)
        End Set
    End Property

    Private _Stupen As tStupenPravo
    <ShowInGrid>
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "Stupen", "Stupeň")>
    Public Property Stupen As tStupenPravo
        Get
            Return _Stupen
        End Get
        Set(ByVal value As tStupenPravo)
            SetPropertyValue(Of tStupenPravo)("Stupen", _Stupen, value)
        End Set
    End Property

    Private _Rozpis As String
    <ShowInGrid>
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "Rozpis", "Rozpis")>
    Public Property Rozpis As String
        Get
            Return _Rozpis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Rozpis", _Rozpis, value)
        End Set
    End Property

    Private _CiselOdmien As tIneOdmenyCisPravo
    <ShowInGrid>
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "Pro_tIneOdmenyPravo_CiselOdmien_PopisOdmien_Caption", "Popis odmien")>
    Public Property CiselOdmien As tIneOdmenyCisPravo
        Get
            Return _CiselOdmien
        End Get
        Set(ByVal value As tIneOdmenyCisPravo)
            SetPropertyValue(Of tIneOdmenyCisPravo)("CiselOdmien", _CiselOdmien, value)
        End Set
    End Property

    Private _typOdmeny As eTypOdmeny
    <ShowInGrid>
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "Pro_tIneOdmenyPravo_typOdmeny_TypEdmeny_Caption", "Typ edmeny")>
    Public Property typOdmeny As eTypOdmeny
        Get
            Return _typOdmeny
        End Get
        Set(ByVal value As eTypOdmeny)
            SetPropertyValue(Of eTypOdmeny)("typOdmeny", _typOdmeny, value)
        End Set
    End Property

    Private _nepocitat As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "Nepocitat", "Nepočítať")>
    Public Property Nepocitat As Boolean
        Get
            Return _nepocitat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Nepocitat", _nepocitat, value)
        End Set
    End Property


    ''' <summary>
    ''' Each branch reacts to one property name, then the base OnChanged runs last, so base
    ''' notifications see the values these branches have already set.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        ' With application logic switched off, nothing is recomputed and the parent is not
        ' recounted.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        If propertyName = "Nepocitat" Then
            ' The Boolean arrives boxed, so Equals compares the values. An assignment that does
            ' not change the flag triggers no recount.
            If Not newValue.Equals(oldValue) Then
                If Not Me.Vycislenie Is Nothing Then
                    Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                End If
                Me.EndEdit()
            End If
        End If
        If propertyName = "CiselOdmien" Then
            ' Clearing the codebook entry leaves Popis and Hodnota as they were. Choosing a new
            ' entry copies its Nazov and NavrhHodnota. Setting Hodnota goes through
            ' SetPropertyValue, which re-enters OnChanged under "Hodnota" and so runs the VAT and
            ' recount branch before EndEdit here.
            If Not newValue Is Nothing Then
                If Not newValue.Equals(oldValue) Then
                    Me.Popis = CiselOdmien.Nazov
                    Me.Hodnota = CiselOdmien.NavrhHodnota
                    Me.EndEdit()
                End If
            End If
        End If

        ' Hodnota is a Decimal and never Nothing. The Nothing check only matters when DphSadzba is
        ' cleared, which skips the recompute but still calls EndEdit.
        If propertyName = "DphSadzba" Or propertyName = "Hodnota" Then
            If Not newValue Is Nothing Then
                If Not newValue.Equals(oldValue) Then
                    ' Flag 0 is passed when the net value or the rate changed. The property names
                    ' passed must match the real property names, since VyratajDPH receives them as
                    ' strings.
                    tVycisleniePravo.VyratajDPH(Me, "Hodnota", "HodnotaSDph", "DphSadzba", 0)
                    If Not Me.Vycislenie Is Nothing Then
                        Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                    End If
                End If
            End If
            Me.EndEdit()
        End If

        ' A change to the gross value calls VyratajDPH with flag 1 instead of 0, followed by the
        ' same recount of the parent.
        If propertyName = "HodnotaSDph" Then
            If Not newValue Is Nothing Then
                If Not newValue.Equals(oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Hodnota", "HodnotaSDph", "DphSadzba", 1)
                    If Not Me.Vycislenie Is Nothing Then
                        Me.Vycislenie.PoratajKolekcie(Me.GetType, False)
                    End If
                End If
            End If
            Me.EndEdit()
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' The base save handling completes first, then the parent recounts so its totals include this
    ''' saved item. The record is saved even when no parent is set.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Exit Sub
        End If
        MyBase.OnSaved()
        If Not Me.Vycislenie Is Nothing Then
            Me.Vycislenie.PoratajKolekcie(Me.GetType, False)

        End If
    End Sub

    ''' <summary>
    ''' HodnotaSDph is one of the pair kept in step by the VyratajDPH calls in OnChanged.
    ''' </summary>
    Private _HodnotaSDph As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "HodnotaSDph", "Hodnota výdavku s dph")>
    Public Property HodnotaSDph As Decimal
        Get
            Return _HodnotaSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaSDph", _HodnotaSDph, value)
        End Set
    End Property

    Private _Hodnota As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tIneOdmenyPravo), "EcoSunDataRes", "Hodnota", "Hodnota ")>
    Public Property Hodnota As Decimal
        Get
            Return _Hodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Hodnota", _Hodnota, value)
        End Set
    End Property

#End Region

End Class
