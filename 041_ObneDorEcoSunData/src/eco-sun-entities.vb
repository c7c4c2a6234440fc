' Defines three persistent XPO entities for line items that belong to a parent tVycisleniePravo:
' hourly items, fee items computed from a Tarifa, and flat items filled from a chosen
' tNahradaPravo. Each constructor registers its own validator, and each OnChanged override
' recomputes dependent amounts when an input property changes. Because SetPropertyValue raises
' OnChanged again for every field it actually changes, one edit can cascade through several
' branches of the same handler. Amount changes end in a call to tVycisleniePravo.VyratajDPH with
' the names of the base field, the with-VAT field and the rate field, and then in PoratajKolekcie
' on the parent. When AplikacnaLogikaVypnuta is true, every override skips this logic and runs
' only the base behaviour.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

#Region "Pravo"
''' <summary>
''' Hourly line item: Hodnota is the started hours and minutes multiplied by the rate in
''' UkonHodinPravDec, rounded to two decimals, and HodnotaSDph is derived from Hodnota through
''' VyratajDPH.
''' </summary>
<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.Pravo)>
<ObneDor.Fw.Data.NazovTabulky("Hodinová odmena", "")>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tHodinaPravo
    Inherits XpoEcoSun

    ''' <summary>
    ''' These Type slots are shared by all instances and kept out of persistence; nothing in this
    ''' class reads them.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type

    ''' <summary>
    ''' Backing fields are written only through SetPropertyValue, so that each change reaches
    ''' OnChanged under the property's name.
    ''' </summary>
    Private _DphSadzba As tDphSadzba
    Private _Popis As String
    Private _Vycislenie As tVycisleniePravo
    ''' <summary>
    ''' Backs the UlohaVezba property; the SetPropertyValue call below passes the property name, not
    ''' this field's name.
    ''' </summary>
    Private _ulohaVezba As tUloha
    Private _Stupen As tStupenPravo
    Private _Datum As Date
    Private _UkonHodinPrav As tUkonHodinPravo
    ''' <summary>
    ''' Rate per hour used in the Hodnota calculation; it is copied from UkonHodinPrav.NavrhHodnota
    ''' whenever a different UkonHodinPrav is chosen and can then be edited by hand.
    ''' </summary>
    Private _UkonHodinPravDec As Decimal
    Private _nepocitat As Boolean
    Private _PocetZacHod As Integer
    Private _PocetZacMin As Integer
    Private _Hodnota As Decimal
    Private _HodnotaSDph As Decimal
    Private _KonajuciPravnik As ObneDor.Fw.Data.tUzivatel

    ''' <summary>
    ''' Creates the item in the given unit of work. PridajValidator returns a ValidatorBase, and
    ''' that returned instance, not the new tHodinaValidator, is what InitValidator receives.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim v As ObneDor.Fw.Data.ValidatorBase
        v = ObneDor.Fw.Data.ValidatorGlobal.PridajValidator(New tHodinaValidator)
        InitValidator(v)
    End Sub

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "DphSadzba", "Dph sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return Me._DphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue("DphSadzba", Me._DphSadzba, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Popis", "Popis")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Popis As String
        Get
            Return Me._Popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", Me._Popis, value)
        End Set
    End Property

    ''' <summary>
    ''' The association name must match the name used on the collection end in tVycisleniePravo, or
    ''' XPO cannot pair the two ends.
    ''' </summary>
    <Association("Vycislenie-HodinaPravo")>
    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "Vycislenie", "Vyčíslenie")>
    Public Property Vycislenie As tVycisleniePravo
        Get
            Return Me._Vycislenie
        End Get
        Set(value As tVycisleniePravo)
            SetPropertyValue("Vycislenie", Me._Vycislenie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "UlohaVezba", "Úloha")>
    Public Property UlohaVezba As tUloha
        Get
            Return Me._ulohaVezba
        End Get
        Set(value As tUloha)
            SetPropertyValue("UlohaVezba", Me._ulohaVezba, value)
        End Set
    End Property

    ''' <summary>
    ''' This item contributes nothing to the log text.
    ''' </summary>
    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property


    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "Stupen", "Stupeň")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Stupen As tStupenPravo
        Get
            Return Me._Stupen
        End Get
        Set(value As tStupenPravo)
            SetPropertyValue("Stupen", Me._Stupen, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "Datum", "Dátum")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Datum As Date
        Get
            Return Me._Datum
        End Get
        Set(value As Date)
            SetPropertyValue("Datum", Me._Datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "Pro_tHodinaPravo_UkonHodinPrav_UkonPriHodinovejOdmene_Caption", "Úkon pri hodinovej odmene")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property UkonHodinPrav() As tUkonHodinPravo
        Get
            Return Me._UkonHodinPrav
        End Get
        Set(value As tUkonHodinPravo)
            SetPropertyValue("UkonHodinPrav", Me._UkonHodinPrav, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "Pro_tHodinaPravo_UkonHodinPravDec_UkonPriHodinovejOdmeneHodnota_Caption", "Úkon pri hodinovej odmene hodnota")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property UkonHodinPravDec() As Decimal
        Get
            Return Me._UkonHodinPravDec
        End Get
        Set(value As Decimal)
            SetPropertyValue("UkonHodinPravDec", Me._UkonHodinPravDec, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "Nepocitat", "Nepočítať")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Nepocitat() As Boolean
        Get
            Return Me._nepocitat
        End Get
        Set(value As Boolean)
            SetPropertyValue("Nepocitat", Me._nepocitat, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "PocetZacHod", "Počet začatých hodín")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property PocetZacHod() As Integer
        Get
            Return _PocetZacHod
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetZacHod", Me._PocetZacHod, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "PocetZacMin", "Počet začatých minút")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property PocetZacMin() As Integer
        Get
            Return _PocetZacMin
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetZacMin", Me._PocetZacMin, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "Pro_tHodinaPravo_Hodnota_HodnotaUkonu_Caption", "Hodnota úkonu")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Hodnota() As Decimal
        Get
            Return Me._Hodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue("Hodnota", Me._Hodnota, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "Pro_tHotovePravo_tHotovePravoHodnota_HodnotaVydavkuSDph_Caption", "Hodnota výdavku s dph")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property HodnotaSDph() As Decimal
        Get
            Return Me._HodnotaSDph
        End Get
        Set(value As Decimal)
            SetPropertyValue("HodnotaSDph", Me._HodnotaSDph, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodinaPravo), "EcoSunDataRes", "KonajuciPravnik", "Konajúci právnik")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property KonajuciPravnik As ObneDor.Fw.Data.tUzivatel
        Get
            Return Me._KonajuciPravnik
        End Get
        Set(value As ObneDor.Fw.Data.tUzivatel)
            SetPropertyValue("KonajuciPravnik", Me._KonajuciPravnik, value)
        End Set
    End Property

    ''' <summary>
    ''' Branches are tested in order and do not exclude each other. Property writes inside a branch
    ''' re-enter this method under the written property's name, so for example choosing
    ''' UkonHodinPrav sets UkonHodinPravDec, whose branch recomputes Hodnota, and the Hodnota branch
    ''' then runs VyratajDPH.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
        Else
            ' Picking a different operation copies its proposed rate and name. The rate write has
            ' already recomputed Hodnota through re-entry, so the recomputation here produces the
            ' same value and raises no further change.
            If propertyName = "UkonHodinPrav" Then
                If newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue) Then

                    Me.UkonHodinPravDec = UkonHodinPrav.NavrhHodnota

                    Dim Pocet As Decimal

                    ' PocetZacMin / 60 is floating division before CDec. With 2 hours and 30
                    ' minutes, Pocet = 2.5. With 2 hours and 20 minutes, Pocet is about 2.3333,
                    ' and at a rate of 40 Hodnota = Round(93.333, 2) = 93.33.
                    Pocet = CDec(Me.PocetZacHod + Me.PocetZacMin / 60)

                    ' Decimal Math.Round without a mode rounds midpoints to even, so 10.125
                    ' becomes 10.12.
                    Me.Hodnota = Math.Round(Pocet * Me.UkonHodinPravDec, 2)
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                    Me.Popis = UkonHodinPrav.Nazov
                    EndEdit()
                End If
            End If

            ' Toggling Nepocitat changes no amounts on this item; it only notifies the parent.
            If propertyName = "Nepocitat" Then
                If Not newValue.Equals(oldValue) Then
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                    EndEdit()
                End If
            End If

            ' Covers manual edits of any of the three inputs. With the rate at 40 and 1 hour 45
            ' minutes, Pocet is 1.75 and Hodnota is 70.00.
            If propertyName = "UkonHodinPravDec" Or propertyName = "PocetZacHod" Or propertyName = "PocetZacMin" Then
                Dim Pocet As Decimal

                Pocet = CDec(Me.PocetZacHod + Me.PocetZacMin / 60)

                Me.Hodnota = Math.Round(Pocet * Me.UkonHodinPravDec, 2)
                If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                EndEdit()
            End If

            ' A change of Hodnota or of the rate passes flag 0 to VyratajDPH. This class has no
            ' branch for edits of HodnotaSDph itself.
            If propertyName = "Hodnota" Or propertyName = "DphSadzba" Then
                If newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Hodnota", "HodnotaSDph", "DphSadzba", 0)
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                End If
                ' EndEdit runs for every change of these two properties, even when the value is
                ' unchanged.
                EndEdit()
            End If


        End If
    End Sub

    ''' <summary>
    ''' The base save runs first, then the parent is notified with this type so that its totals
    ''' reflect the saved state.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
        Else
            MyBase.OnSaved()
            If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
        End If
    End Sub


End Class

''' <summary>
''' Fee line item: for Tarifa-based types, Poplatok is 6 % of the whole part of Tarifa, bounded and
''' rounded to whole or half units, and PoplatokSDph is kept in step through VyratajDPH in either
''' direction.
''' </summary>
<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.Pravo)>
<ObneDor.Fw.Data.NazovTabulky("Oslobodené poplatky", "")>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tSudnyPoplatokPravo
    Inherits XpoEcoSun


    ''' <summary>
    ''' Type slots shared by all instances and not persisted; nothing in this class reads them.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type

    Private _Vycislenie As tVycisleniePravo
    Private _DphSadzba As tDphSadzba
    Private _Datum As Date
    Private _Stupen As tStupenPravo
    ''' <summary>
    ''' The Popis text of the chosen type decides whether the Tarifa calculation runs at all, and
    ''' which upper limit applies.
    ''' </summary>
    Private _TypSudPopl As tTypSudnyPoplatokPravo
    Private _Popis As String
    Private _Poplatok As Decimal
    Private _PoplatokSDph As Decimal
    Private _Tarifa As Decimal
    Private _nepocitat As Boolean


    ''' <summary>
    ''' Same validator setup as the other items: the ValidatorBase returned by PridajValidator is
    ''' the one passed to InitValidator.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim v As ObneDor.Fw.Data.ValidatorBase
        v = ObneDor.Fw.Data.ValidatorGlobal.PridajValidator(New tSudnyPoplatokValidator)
        InitValidator(v)
    End Sub

    ''' <summary>
    ''' The association name must match the collection end in tVycisleniePravo.
    ''' </summary>
    <Association("Vycislenie-SudnyPoplatok")>
    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "Vycislenie", "Vyčíslenie")>
    Public Property Vycislenie As tVycisleniePravo
        Get
            Return Me._Vycislenie
        End Get
        Set(value As tVycisleniePravo)
            SetPropertyValue("Vycislenie", Me._Vycislenie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "DphSadzba", "Dph sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return Me._DphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue("DphSadzba", Me._DphSadzba, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "Datum", "Dátum")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Datum As Date
        Get
            Return Me._Datum
        End Get
        Set(value As Date)
            SetPropertyValue("Datum", Me._Datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "Stupen", "Stupeň")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Stupen As tStupenPravo
        Get
            Return Me._Stupen
        End Get
        Set(value As tStupenPravo)
            SetPropertyValue("Stupen", Me._Stupen, value)
        End Set
    End Property
    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "TypSudPopl", "Typ súdneho poplatku")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property TypSudPopl As tTypSudnyPoplatokPravo
        Get
            Return Me._TypSudPopl
        End Get
        Set(value As tTypSudnyPoplatokPravo)
            SetPropertyValue("TypSudPopl", Me._TypSudPopl, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is only the date, formatted with the current culture.
    ''' </summary>
    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Format("{0}", Me.Datum.ToString)
        End Get
    End Property

    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "Popis", "Popis")>
    <Size(200)>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Popis As String
        Get
            Return Me._Popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", Me._Popis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "Poplatok", "Poplatok")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Poplatok As Decimal
        Get
            Return Me._Poplatok
        End Get
        Set(value As Decimal)
            SetPropertyValue("Poplatok", Me._Poplatok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "PoplatokSDph", "Poplatok s dph")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property PoplatokSDph() As Decimal
        Get
            Return Me._PoplatokSDph
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoplatokSDph", Me._PoplatokSDph, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "Tarifa", "Tarifa")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Tarifa As Decimal
        Get
            Return Me._Tarifa
        End Get
        Set(value As Decimal)
            SetPropertyValue("Tarifa", Me._Tarifa, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSudnyPoplatokPravo), "EcoSunDataRes", "Nepocitat", "Nepočítať")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Nepocitat() As Boolean
        Get
            Return Me._nepocitat
        End Get
        Set(value As Boolean)
            SetPropertyValue("Nepocitat", Me._nepocitat, value)
        End Set
    End Property


    ''' <summary>
    ''' Unlike the hourly item, this handler ends with the base OnChanged on every path that is not
    ''' left early. Each write to Poplatok inside the Tarifa branch re-enters this method and runs
    ''' the Poplatok branch, so VAT and the parent are recalculated after every intermediate value.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
        Else
            If propertyName = "TypSudPopl" Or propertyName = "Tarifa" Then

                ' System.Object.Equals also handles a Nothing old or new value, such as a cleared
                ' type.
                If Not System.Object.Equals(newValue, oldValue) Then

                    ' Without a type or its description there is nothing to compute. Exit Sub here
                    ' leaves before EndEdit and the base OnChanged are reached for this change.
                    If TypSudPopl Is Nothing OrElse TypSudPopl.Popis Is Nothing Then Exit Sub
                    ' The matching ignores case. A description containing neither word leaves
                    ' Poplatok as it is, also before EndEdit and the base call.
                    If Not TypSudPopl.Popis.ToLower.Contains("civil") And Not TypSudPopl.Popis.ToLower.Contains("obchod") Then Exit Sub

                    Dim PomoctarifyVypoc As Decimal
                    Dim vsTarify As Decimal
                    Dim vsTarifa As Decimal

                    ' Math.Floor drops the fractional part of Tarifa before the 6 % is taken. For
                    ' Tarifa 1234.56 the result is 1234 * 0.06 = 74.04.
                    PomoctarifyVypoc = CDec(Math.Floor(Me.Tarifa) * 0.06)
                    vsTarify = 0
                    vsTarifa = 16.5D

                    Me.Poplatok = PomoctarifyVypoc

                    ' If the text contains both words, "civil" is checked first and its limit
                    ' wins.
                    If TypSudPopl.Popis.ToLower.Contains("civil") Then vsTarify = 16596.5D Else If TypSudPopl.Popis.ToLower.Contains("obchod") Then vsTarify = 33193.5D

                    ' Always true here, since the earlier check guarantees that one of the two
                    ' words is present.
                    If vsTarify > 0 Then

                        ' Both bounds compare Tarifa, not the computed fee. Tarifa 10 gives a fee
                        ' of 0.6, which is replaced by 16.5. Tarifa 100 gives 6, which stays,
                        ' because 100 is not below 16.5.
                        If Me.Tarifa < vsTarifa Then
                            Me.Poplatok = vsTarifa
                        ElseIf Me.Tarifa > vsTarify Then
                            Me.Poplatok = vsTarify
                        End If

                        ' A fractional part above 0.4 becomes .5, and anything else is cut off.
                        ' 74.04 becomes 74, 60.48 (Tarifa 1008) becomes 60.5, and 16.5 stays 16.5.
                        If (Me.Poplatok - Int(Me.Poplatok)) > 0.4 Then
                            Me.Poplatok = CDec(Int(Me.Poplatok) + 0.5)
                        Else
                            Me.Poplatok = Int(Me.Poplatok)
                        End If



                    End If

                    Me.Poplatok = Math.Round(Me.Poplatok, 2)

                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)

                End If

                ' Reached for every change of TypSudPopl or Tarifa that passes the early exits,
                ' even when the value did not change.
                EndEdit()

            End If

            ' Manual edits of Poplatok, and each write from the Tarifa branch, recompute the
            ' with-VAT value with flag 0.
            If propertyName = "Poplatok" Then
                If Not System.Object.Equals(newValue, oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Poplatok", "PoplatokSDph", "DphSadzba", 0)
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                    EndEdit()
                End If

            End If

            ' Only notifies the parent; the amounts on this item do not change.
            If propertyName = "Nepocitat" Then
                If Not newValue.Equals(oldValue) Then
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                    EndEdit()
                End If

            End If

            ' A new rate recomputes from Poplatok with flag 0, and EndEdit runs even when the rate
            ' is unchanged.
            If propertyName = "DphSadzba" Then
                If newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue) Then

                    tVycisleniePravo.VyratajDPH(Me, "Poplatok", "PoplatokSDph", "DphSadzba", 0)
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)

                End If

                EndEdit()
            End If

            ' An edit of the with-VAT value calls VyratajDPH with flag 1, the only direction in
            ' this class that starts from PoplatokSDph.
            If propertyName = "PoplatokSDph" Then
                If newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Poplatok", "PoplatokSDph", "DphSadzba", 1)
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                End If
                EndEdit()
            End If

            MyBase.OnChanged(propertyName, oldValue, newValue)
        End If
    End Sub

    ''' <summary>
    ''' The parent is notified only after the base save has completed.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
        Else
            MyBase.OnSaved()
            If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
        End If
    End Sub


End Class

''' <summary>
''' Flat expense item: choosing a tNahradaPravo copies its name and proposed value, and HodnotaSDph
''' is kept in step with Hodnota through VyratajDPH in either direction. This class has no OnSaved
''' override, so the parent is notified only from OnChanged.
''' </summary>
<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.Pravo)>
<ObneDor.Fw.Data.NazovTabulky("Paušalne výdavky", "")>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tPausalPravo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Type slots shared by all instances and not persisted; nothing in this class reads them.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type

    Private _DphSadzba As tDphSadzba
    Private _Popis As String
    Private _ulohaVezba As tUloha
    ''' <summary>
    ''' Backs the Vycislenie property. Change notifications use the name "Vycislenie", which is the
    ''' name the association and OnChanged see.
    ''' </summary>
    Private _VycisleniePausal As tVycisleniePravo
    Private _Datum As Date
    Private _Stupen As tStupenPravo
    Private _NahradaPrav As tNahradaPravo
    Private _nepocitat As Boolean
    Private _Hodnota As Decimal
    Private _HodnotaSDph As Decimal

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim v As ObneDor.Fw.Data.ValidatorBase
        v = ObneDor.Fw.Data.ValidatorGlobal.PridajValidator(New tPausalPravoValidator)
        InitValidator(v)
    End Sub

    <DXDisplayName(GetType(tPausalPravo), "EcoSunDataRes", "DphSadzba", "Dph sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return Me._DphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue("DphSadzba", Me._DphSadzba, value)
        End Set
    End Property

    ''' <summary>
    ''' This item contributes nothing to the log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Popis", "Popis")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Popis As String
        Get
            Return Me._Popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", Me._Popis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPausalPravo), "EcoSunDataRes", "UlohaVezba", "Úloha")>
    Public Property UlohaVezba As tUloha
        Get
            Return Me._ulohaVezba
        End Get
        Set(value As tUloha)
            SetPropertyValue("UlohaVezba", Me._ulohaVezba, value)
        End Set
    End Property

    ''' <summary>
    ''' The association name must match the collection end in tVycisleniePravo.
    ''' </summary>
    <Association("Vycislenie-Pausaly")>
    <DXDisplayName(GetType(tPausalPravo), "EcoSunDataRes", "Vycislenie", "Vyčíslenie")>
    Public Property Vycislenie As tVycisleniePravo
        Get
            Return Me._VycisleniePausal
        End Get
        Set(value As tVycisleniePravo)
            SetPropertyValue("Vycislenie", Me._VycisleniePausal, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPausalPravo), "EcoSunDataRes", "Datum", "Dátum")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Datum As Date
        Get
            Return Me._Datum
        End Get
        Set(value As Date)
            SetPropertyValue("Datum", Me._Datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPausalPravo), "EcoSunDataRes", "Stupen", "Stupeň")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Stupen As tStupenPravo
        Get
            Return Me._Stupen
        End Get
        Set(value As tStupenPravo)
            SetPropertyValue("Stupen", Me._Stupen, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPausalPravo), "EcoSunDataRes", "Pro_tPausalPravo_Pro_tPausalPravo_NahradaPrav_PopisVydavku_Caption_PopisVydavku_Caption", "Popis výdavku")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property NahradaPrav() As tNahradaPravo
        Get
            Return Me._NahradaPrav
        End Get
        Set(value As tNahradaPravo)
            SetPropertyValue("NahradaPrav", Me._NahradaPrav, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPausalPravo), "EcoSunDataRes", "Nepocitat", "Nepočítať")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Nepocitat() As Boolean
        Get
            Return Me._nepocitat
        End Get
        Set(value As Boolean)
            SetPropertyValue("Nepocitat", Me._nepocitat, value)
        End Set
    End Property

    ''' <summary>
    ''' As in the other items, property writes inside a branch re-enter this method, so a change of
    ''' NahradaPrav flows on through the Hodnota branch to VAT and the parent.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
        Else
            ' Selecting a different entry overwrites Popis and Hodnota, replacing any manual text
            ' or amount already entered.
            If propertyName = "NahradaPrav" Then
                If newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue) Then
                    Me.Popis = NahradaPrav.Nazov
                    ' Writing Hodnota here triggers the Hodnota branch through re-entry, so
                    ' VyratajDPH and PoratajKolekcie run before the EndEdit below.
                    Me.Hodnota = NahradaPrav.NavrhHodnota
                    EndEdit()
                End If
            End If

            ' A new base value recomputes the with-VAT value with flag 0.
            If propertyName = "Hodnota" Then
                If newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Hodnota", "HodnotaSDph", "DphSadzba", 0)
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                    EndEdit()
                End If
            End If

            ' A rate change also uses flag 0, starting from Hodnota, and EndEdit runs even when
            ' the rate is unchanged.
            If propertyName = "DphSadzba" Then
                If newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Hodnota", "HodnotaSDph", "DphSadzba", 0)
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                End If
                EndEdit()
            End If

            ' An edit of the with-VAT value uses flag 1, the reverse direction to the Hodnota and
            ' rate branches.
            If propertyName = "HodnotaSDph" Then
                If newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue) Then
                    tVycisleniePravo.VyratajDPH(Me, "Hodnota", "HodnotaSDph", "DphSadzba", 1)
                    If Vycislenie IsNot Nothing Then Vycislenie.PoratajKolekcie(Me.GetType(), False)
                End If
                EndEdit()
            End If

            MyBase.OnChanged(propertyName, oldValue, newValue)
        End If
    End Sub

    ''' <summary>
    ''' Base amount of the flat item, filled from NahradaPrav.NavrhHodnota or entered by hand.
    ''' </summary>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "tHotovePravoHodnota", "Hodnota")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property Hodnota() As Decimal
        Get
            Return Me._Hodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue("Hodnota", Me._Hodnota, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept in step with Hodnota by VyratajDPH; a manual edit of this field triggers the
    ''' recalculation with flag 1.
    ''' </summary>
    <DXDisplayName(GetType(tHotovePravo), "EcoSunDataRes", "HodnotaSDph", "Hodnota výdavku s dph")>
    <ObneDor.Fw.Data.ShowInGrid(InGrid.Always)>
    Public Property HodnotaSDph() As Decimal
        Get
            Return Me._HodnotaSDph
        End Get
        Set(value As Decimal)
            SetPropertyValue("HodnotaSDph", Me._HodnotaSDph, value)
        End Set
    End Property

End Class


#End Region
