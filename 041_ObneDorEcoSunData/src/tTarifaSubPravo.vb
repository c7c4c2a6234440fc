' Holds one line of a tTarifaPravo and recalculates its Odmena whenever its inputs change.
' OnChanged reacts to Nepocitat, PocOsob, Datum and TarifHodnota: a Datum change loads that year's
' tRezijnyPausalPravo and may overwrite TarifHodnota, and changes to TarifHodnota or PocOsob run
' VyratajOdmenu. VyratajOdmenu either prices the value against a V1 tHodnotaVeciPravo band
' (VycislVeciVyjadrenie code HN01 or none) or takes a PNCit/PNMen share of the year's VypocZaklad,
' then applies the person count and the parent's Ukon ratio and time span. It finishes by asking
' the parent Tarifa, or for a zero HN01 value the Vycislenie, to run PoratajKolekcie when that
' object is set. When the AplikacnaLogikaVypnuta flag is set, OnChanged and OnSaved skip this
' work.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Pravo)>
<NazovTabulky("Základná tarifná odmena advokáta za jednotlivé podúkony + réžijný paušál")>
<TypTabulky()>
Public Class tTarifaSubPravo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, so one form type serves every instance of the class.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type


    ''' <summary>
    ''' Registers a new tTarifaSubPravoValidator with ValidatorGlobal and binds the returned
    ''' validator to this record.
    ''' </summary>
    Public Sub New(Session As UnitOfWorkEcoSun)
        MyBase.New(Session)

        Dim validator = ValidatorGlobal.PridajValidator(New tTarifaSubPravoValidator)

        MyBase.InitValidator(validator)
    End Sub



    ''' <summary>
    ''' Parent tarifa, whose Datum, Ukon and CasovyUsek feed the fee and which is asked to recount
    ''' its collections after changes.
    ''' </summary>
    Dim _Tarifa As tTarifaPravo
    <DisplayNameLocalized(GetType(tTarifaSubPravo), "Tarifa")>
    <Association("Tarifa-SubTarifa")>
    Public Property Tarifa As tTarifaPravo
        Get
            Return _Tarifa
        End Get
        Set(ByVal value As tTarifaPravo)
            SetPropertyValue(NameOf(Tarifa), _Tarifa, value)
        End Set
    End Property


    ''' <summary>
    ''' Base value for the band lookup; VyratajOdmenu reads it directly only when
    ''' VycislVeciVyjadrenie is missing or has code HN01.
    ''' </summary>
    Private _TarifHodnota As Decimal
    <ShowInGrid()>
    <DisplayNameLocalized(GetType(tTarifaSubPravo))>
    Public Property TarifHodnota As Decimal
        Get
            Return _TarifHodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(TarifHodnota), _TarifHodnota, value)
        End Set
    End Property

    ''' <summary>
    ''' Shows the literal text for any code other than HN01, otherwise the rounded value prefixed
    ''' with the euro sign, which the getter turns into a currency string.
    ''' </summary>
    <PersistentAlias("iif(VycislVeciVyjadrenie.Kod<>'HN01','Osobit.výp.',Concat('€',Round(TarifHodnota,2)))")>
    <DisplayNameLocalized(GetType(tTarifaSubPravo))>
    <ShowInGrid(InGrid.Hidden)>
    Public ReadOnly Property TarifHodnotaPro As String
        Get
            ' The alias yields either the plain text or a string such as "€1234.5"; only the euro
            ' form is parsed and reformatted.
            Dim s As String = EvaluateAlias(NameOf(TarifHodnotaPro)).ToString
            If (s.Contains("€")) Then
                ' Substring(1) drops the euro sign, so "€1234.5" becomes 1234.5 and is formatted
                ' with two decimals in the current culture's currency format.
                If s.Contains(".") Or s.Contains(",") Then
                    Return String.Format("{0:c2}", CDec(s.Substring(1)))
                Else
                    ' A whole-number value beginning with zero is shown as a formatted zero
                    ' amount.
                    If (s.Contains("€0")) Then
                        Return String.Format("{0:c2}", 0)
                    Else
                        Return String.Format("{0:c2}", CDec(s.Substring(1)))
                    End If
                End If

            Else
                Return s
            End If
        End Get
    End Property


    Private _PercentHodnota As Decimal
    <ShowInGrid()>
    <DisplayNameLocalized(GetType(tTarifaSubPravo))>
    Public Property PercentHodnota As Decimal
        Get
            Return _PercentHodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PercentHodnota), _PercentHodnota, value)
        End Set
    End Property

    Private _Popis As String
    <ShowInGrid()>
    <DisplayNameLocalized(GetType(tTarifaSubPravo))>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _Popis, value)
        End Set
    End Property

    Private _TarifaPravo As Guid

    Dim _Vycislenie As tVycisleniePravo
    <DisplayNameLocalized(GetType(tTarifaSubPravo))>
    <Association("Vycislenie-Tarifa")>
    Public Property Vycislenie As tVycisleniePravo
        Get
            Return _Vycislenie
        End Get
        Set(ByVal value As tVycisleniePravo)
            SetPropertyValue(NameOf(Vycislenie), _Vycislenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Reads through Tarifa, so Tarifa must be assigned before this property or anything using it
    ''' is read.
    ''' </summary>
    <ShowInGrid()>
    <DisplayNameLocalized(GetType(tTarifaSubPravo))>
    Public ReadOnly Property Datum As Date
        Get
            Return Tarifa.Datum
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, so this record adds no text to its log entry.
    ''' </summary>
    <DisplayNameLocalized(GetType(tTarifaSubPravo))>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Dim _PocOsob As Integer
    <ShowInGrid()>
    <DisplayNameLocalized(GetType(tTarifaSubPravo))>
    Public Property PocOsob As Integer
        Get
            Return _PocOsob
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PocOsob), _PocOsob, value)
        End Set
    End Property

    Dim _vypocitavany As Boolean
    <DisplayNameLocalized(GetType(tTarifaSubPravo), "Pro_tTarifaSubPravo_Pro_tTarifaSubPravo_Vypocitavany_Vypocitavany_Caption_Vypocitavany_Caption")>
    <ShowInGrid(InGrid.Hidden)>
    Public Property Vypocitavany As Boolean
        Get
            Return _vypocitavany
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Vypocitavany), _vypocitavany, value)
        End Set
    End Property

    ''' <summary>
    ''' Fee computed by VyratajOdmenu; no OnChanged branch here handles it, so setting it directly
    ''' starts no recalculation.
    ''' </summary>
    Dim _Odmena As Decimal
    <DisplayNameLocalized(GetType(tTarifaSubPravo), "Pro_tTarifaSubPravo_Pro_tTarifaSubPravo_Odmena_OdmenaAdvokata_Caption_OdmenaAdvokata_Caption")>
    <ShowInGrid()>
    Public Property Odmena As Decimal
        Get
            Return _Odmena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Odmena), _Odmena, value)
        End Set
    End Property

    ''' <summary>
    ''' Filled from the year's tRezijnyPausalPravo when a Datum change arrives, or set to 0 when
    ''' that year has no row.
    ''' </summary>
    Dim _RezijPausal As Decimal
    <ShowInGrid()>
    <DisplayNameLocalized(GetTYPE(tTarifaSubPravo))>
    Public Property RezijPausal As Decimal
        Get
            Return _RezijPausal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(RezijPausal), _RezijPausal, value)
        End Set
    End Property

    ''' <summary>
    ''' Band chosen by VyratajOdmenu for the current base value; stays Nothing when no V1 row
    ''' matches.
    ''' </summary>
    Dim _hodnotaVeciPravo As tHodnotaVeciPravo
    <DisplayNameLocalized(GetType(tTarifaSubPravo), "Pro_tTarifaSubPravo_Pro_tTarifaSubPravo_HodnotaVeciPravo_HodnotaVeci_Caption_HodnotaVeci_Caption")>
    Public Property HodnotaVeciPravo As tHodnotaVeciPravo
        Get
            Return _hodnotaVeciPravo
        End Get
        Set(ByVal value As tHodnotaVeciPravo)
            SetPropertyValue(NameOf(HodnotaVeciPravo), _hodnotaVeciPravo, value)
        End Set
    End Property

    ''' <summary>
    ''' Toggling this only makes the parent Tarifa recount its collections; the fee itself is not
    ''' recalculated.
    ''' </summary>
    Dim _nepocitat As Boolean
    <ShowInGrid()>
    <DisplayNameLocalized(GetType(tTarifaSubPravo))>
    Public Property Nepocitat As Boolean
        Get
            Return _nepocitat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Nepocitat), _nepocitat, value)
        End Set
    End Property

    ''' <summary>
    ''' Its Kod decides the pricing path: HN01 uses the value bands, any other code uses a
    ''' PNCit/PNMen share of the year's VypocZaklad.
    ''' </summary>
    Dim _vycislVeciVyjadrenie As tHodnotuVeciVyjadreniePravo
    <ShowInGrid()>
    <DisplayNameLocalized(GetType(tTarifaSubPravo), "Pro_tTarifaSubPravo_Pro_tTarifaSubPravo_Pro_tTarifaSubPravo_VycislVeciVyjadrenie_VycislVeciVyjadrenie_Caption_VycislVeciVyjadrenie_Caption_VycislVeciVyjadrenie_Caption")>
    Public Property VycislVeciVyjadrenie As tHodnotuVeciVyjadreniePravo
        Get
            Return _vycislVeciVyjadrenie
        End Get
        Set(ByVal value As tHodnotuVeciVyjadreniePravo)
            SetPropertyValue(NameOf(VycislVeciVyjadrenie), _vycislVeciVyjadrenie, value)
        End Set
    End Property

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        ' With application logic off, only the base notification runs, which lets the code assign
        ' properties without cascading recalculation.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If


        If propertyName = NameOf(Nepocitat) Then
            ' Branches compare with Equals, so assigning the same value again triggers nothing.
            If Not newValue.Equals(oldValue) Then
                If Not Tarifa Is Nothing Then
                    Tarifa.PoratajKolekcie(Me.GetType)
                End If
                EndEdit()
            End If
        End If


        If propertyName = NameOf(PocOsob) Then
            If Not newValue.Equals(oldValue) Then
                VyratajOdmenu(Me, False)
                EndEdit()
            End If
        End If


        ' Datum has no setter here, so this branch runs only when a Datum notification is raised
        ' from elsewhere.
        If propertyName = NameOf(Datum) Then
            If Not newValue.Equals(oldValue) Then
                Dim rok As String = CDate(Datum).Year.ToString()
                ' The year, as text, is the Kod of the tRezijnyPausalPravo row; for 2024 the row
                ' with Kod "2024" is used.
                Dim rPausal = CType(CType(Session, UnitOfWorkEcoSun).FindObject(GetType(tRezijnyPausalPravo), CriteriaOperator.Parse("[Kod] = ?", rok.Trim())), tRezijnyPausalPravo)
                If Not rPausal Is Nothing Then
                    RezijPausal = rPausal.RezijnyPausal

                    If Not Vycislenie Is Nothing Then
                        If Not VycislVeciVyjadrenie Is Nothing Then
                            If Not VycislVeciVyjadrenie.Kod = "HN01" Then
                                ' Assigning TarifHodnota fires its own OnChanged branch, which
                                ' recalculates the fee with the new base.
                                TarifHodnota = rPausal.VypocZaklad
                            End If
                        End If
                    End If
                Else
                    RezijPausal = 0
                End If

                EndEdit()
            End If
        End If

        If propertyName = NameOf(TarifHodnota) Then
            If Not newValue.Equals(oldValue) Then
                Me.VyratajOdmenu(Me, True)
                EndEdit()
            End If
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)

    End Sub

    Public Sub VyratajOdmenu(ByVal  editTarifnePravo As tTarifaSubPravo, nepotic As Boolean)

        ' Treats zero persons as one; this assignment fires OnChanged, which runs the calculation
        ' once more with PocOsob 1 unless application logic is off.
        If editTarifnePravo.PocOsob = 0 Then
            editTarifnePravo.PocOsob = 1
        End If

        Dim zaklad As Decimal = editTarifnePravo.TarifHodnota

        Dim pausal As tRezijnyPausalPravo

        Dim badejPreMinimalne As Boolean = False
        ' Reads VycislVeciVyjadrenie and Vycislenie from this instance, not from editTarifnePravo.
        If Not VycislVeciVyjadrenie Is Nothing Then
            If Not VycislVeciVyjadrenie.Kod = "HN01" Then
                ' Requires a tRezijnyPausalPravo row whose Kod is the year of Datum; the base
                ' value is replaced by that row's VypocZaklad.
                pausal = CType(Session.FindObject(GetType(tRezijnyPausalPravo), CriteriaOperator.Parse("[Kod] = ?", editTarifnePravo.Datum.Year.ToString().Trim())), tRezijnyPausalPravo)
                zaklad = pausal.VypocZaklad
                ' A PNMen of 0 counts as 1; with VypocZaklad 1000, PNCit 1 and PNMen 13 the fee is
                ' 76.92.
                editTarifnePravo.Odmena = Math.Round(zaklad * (VycislVeciVyjadrenie.PNCit / IIf(VycislVeciVyjadrenie.PNMen = 0, 1, VycislVeciVyjadrenie.PNMen)), 2)
                badejPreMinimalne = True
            Else
                ' An HN01 line with no value gets a zero fee and recounts only the Vycislenie,
                ' skipping the band lookup and the Tarifa recount.
                If zaklad = 0 Then
                    editTarifnePravo.Odmena = 0
                    If Not Vycislenie Is Nothing Then
                        Vycislenie.PoratajKolekcie(Me.GetType, False)
                    End If

                    Exit Sub
                End If
            End If
        End If

        ' Picks the V1 band whose ZakladOd to ZakladDo range contains the base; the band is stored
        ' even when the ratio path already set the fee.
        editTarifnePravo.HodnotaVeciPravo = CType(editTarifnePravo.Session.FindObject(GetType(tHodnotaVeciPravo), CriteriaOperator.Parse("[ZakladOd] <= ? And [ZakladDo] >= ? And [Vzorec] = ?", zaklad, zaklad, "V1")), tHodnotaVeciPravo)
        If IsNothing(editTarifnePravo.HodnotaVeciPravo) And zaklad > 0 Then
            ' A positive value matching no range falls back to the V1 row whose ZakladDo is 0.
            editTarifnePravo.HodnotaVeciPravo = CType(editTarifnePravo.Session.FindObject(GetType(tHodnotaVeciPravo), CriteriaOperator.Parse("[ZakladDo] = ? And [Vzorec] = ?", 0, "V1")), tHodnotaVeciPravo)
        End If

        ' The ratio path keeps the fee computed above; only the band path recomputes it here.
        If badejPreMinimalne Then

        Else
            Dim hv As tHodnotaVeciPravo = editTarifnePravo.HodnotaVeciPravo
            If Not hv Is Nothing Then
                ' Counts started steps of ZKazdych above ZakladOd minus 0.01: with ZakladOd 1000,
                ' ZKazdych 500 and base 1800, 800.01/500 rounds up to 2, and a base of exactly
                ' 1000 already gives 1.
                Dim pocZvysenia As Integer = Math.Ceiling((Math.Round(Convert.ToDouble(zaklad) - Math.Round(Convert.ToDouble(hv.ZakladOd) - 0.01, 2), 2)) / IIf(hv.ZKazdych = 0, 1, hv.ZKazdych))

                editTarifnePravo.Odmena = hv.CenaZaklad + (pocZvysenia * hv.Navyse)
            Else
                editTarifnePravo.Odmena = 0
            End If
        End If

        ' Each person counts as half: a fee of 100 for 3 persons becomes 150, while one person
        ' leaves it unchanged.
        If editTarifnePravo.Odmena <> 0 Then
            If editTarifnePravo.PocOsob > 1 Then
                AplikacnaLogikaVypnuta = True
                ' The flag is switched off around the assignment so the change handling does not
                ' recalculate while the fee is being scaled.
                editTarifnePravo.Odmena = Math.Round(CDec(editTarifnePravo.Odmena * 0.5 * editTarifnePravo.PocOsob), 2)
                AplikacnaLogikaVypnuta = False
            End If
        End If




        ' Requires Tarifa to be set; the Ukon's PNCit/PNMen ratio scales the fee, for example 1/2
        ' halves it, and PNMen 0 counts as 1.
        If Not editTarifnePravo.Tarifa.Ukon Is Nothing Then
            editTarifnePravo.Odmena = Math.Round(editTarifnePravo.Odmena * (editTarifnePravo.Tarifa.Ukon.PNCit / IIf(editTarifnePravo.Tarifa.Ukon.PNMen = 0, 1, editTarifnePravo.Tarifa.Ukon.PNMen)), 2)
        End If

        ' When the Ukon asks for it, the fee is multiplied by the parent's CasovyUsek, rounding to
        ' two decimals at each step.
        If Not editTarifnePravo.Tarifa.Ukon Is Nothing AndAlso editTarifnePravo.Tarifa.Ukon.PocitatCasovyUsek Then
            editTarifnePravo.Odmena = Math.Round(editTarifnePravo.Odmena * editTarifnePravo.Tarifa.CasovyUsek, 2)
        Else

        End If

        ' Lets the parent total its lines again after this fee changes.
        If Not Tarifa Is Nothing Then
            Tarifa.PoratajKolekcie(Me.GetType)
        End If
    End Sub


    ''' <summary>
    ''' When the referencing object is a tTarifaPravo, its member is cleared through XPObjectObneDor
    ''' and its KontrolovatReferencie flag is set to False before the base handling runs.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        If TypeOf theObject Is tTarifaPravo Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If


        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' After a save the parent Tarifa recounts its collections, unless application logic is off.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Exit Sub
        End If

        If Not Tarifa Is Nothing Then
            Tarifa.PoratajKolekcie(Me.GetType)
        End If

        MyBase.OnSaved()
    End Sub


End Class
