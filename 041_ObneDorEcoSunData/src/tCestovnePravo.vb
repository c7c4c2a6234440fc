' Defines a persistent XPO record for one lawyer's trip, covering travel compensation and
' compensation for lost time, each with a value-added amount. Every setter goes through
' SetPropertyValue, which drives OnChanged, and OnChanged recomputes dependent values for each
' edit. Changing the date or the half-hour count looks up rate records by date and by year, which
' yields the lost-time amount. Changing the places looks up a stored distance, from which the km
' count and then the travel amount follow. Amounts with DPH come from tVycisleniePravo.VyratajDPH,
' and after edits and saves the parent Vycislenie recounts its collections through
' PoratajKolekcie. When AplikacnaLogikaVypnuta is set, all of this is skipped.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Pravo)>
<NazovTabulky("Náhrada cestovného + náhrada za stratu času advokáta:", "")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Partial Public Class tCestovnePravo
    Inherits XpoEcoSun

    ''' <summary>
    ''' These shared Type fields belong to the class rather than to any record, and the
    ''' NonPersistent attribute keeps XPO from mapping them as columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Each new object creates its own tCestovneValidator, registers it through
    ''' ValidatorGlobal.PridajValidator and binds the returned validator to itself with
    ''' InitValidator.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim lValidator As ValidatorBase
        lValidator = ValidatorGlobal.PridajValidator(New tCestovneValidator)
        Me.InitValidator(lValidator)

    End Sub

    Private _ulohaVezba As tUloha
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "UlohaVezba", "Úloha")>
    Public Property UlohaVezba As tUloha
        Get
            Return _ulohaVezba
        End Get
        Set(aValue As tUloha)
            ' The string passed to SetPropertyValue is the name OnChanged receives and compares.
            ' If a property is renamed without changing both strings, its recalculation branch
            ' stops firing.
            SetPropertyValue("UlohaVezba", _ulohaVezba, aValue)
        End Set
    End Property

    ''' <summary>
    ''' OnChanged and VyratajNahrCestAdv pass this rate to VyratajDPH for NahrCestAdv. DphSadzba2
    ''' serves NahrStratCasAdv, and DphSadzbaPaliva serves the fuel price.
    ''' </summary>
    Private _DphSadzba As tDphSadzba
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "DphSadzba", "Dph sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _DphSadzba
        End Get
        Set(aValue As tDphSadzba)
            SetPropertyValue("DphSadzba", _DphSadzba, aValue)
        End Set
    End Property

    Private _DphSadzba2 As tDphSadzba
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "DphSadzba2", "Dph sadzba čas")>
    Public Property DphSadzba2 As tDphSadzba
        Get
            Return _DphSadzba2
        End Get
        Set(aValue As tDphSadzba)
            SetPropertyValue("DphSadzba2", _DphSadzba2, aValue)
        End Set
    End Property

    Private _Vycislenie As tVycisleniePravo
    ''' <summary>
    ''' The association name ties this reference to the parent's collection of trips, and the parent
    ''' is the object whose PoratajKolekcie is rerun after changes here.
    ''' </summary>
    <Association("Vycislenie-Cestovne")>
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Vycislenie", "Vyčíslenie")>
    Public Property Vycislenie As tVycisleniePravo
        Get
            Return _Vycislenie
        End Get
        Set(aValue As tVycisleniePravo)
            SetPropertyValue("Vycislenie", _Vycislenie, aValue)
        End Set
    End Property

    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Entries of this class contribute no text to the log.
            Return String.Empty
        End Get
    End Property

    Private _Datum As Date
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Datum", "Dátum")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(aValue As Date)
            SetPropertyValue("Datum", _Datum, aValue)
        End Set
    End Property

    Private _Popis As String
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Popis", "Popis")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(aValue As String)
            SetPropertyValue("Popis", _Popis, aValue)
        End Set
    End Property

    Private _prikazZaciatokMiesto As tMesto
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Pro_tCestovnePravo_PrikazZaciatokMiesto_NastupNaSC_Caption", "Nástup na SC")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property PrikazZaciatokMiesto As tMesto
        Get
            Return _prikazZaciatokMiesto
        End Get
        Set(aValue As tMesto)
            SetPropertyValue("PrikazZaciatokMiesto", _prikazZaciatokMiesto, aValue)
        End Set
    End Property

    Private _prikazKoniecMiesto As tMesto
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Pro_tCestovnePravo_PrikazKoniecMiesto_UkoncenieSC_Caption", "Ukončenie SC")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property PrikazKoniecMiesto As tMesto
        Get
            Return _prikazKoniecMiesto
        End Get
        Set(aValue As tMesto)
            SetPropertyValue("PrikazKoniecMiesto", _prikazKoniecMiesto, aValue)
        End Set
    End Property

    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Pro_tCestovnePravo_PopisCesty_PopisCesty_Caption", "Popis cesty")>
    Public ReadOnly Property PopisCesty As String
        Get
            ' The text is rebuilt on every read, and each part is added with a separator even when
            ' the text is still empty. For example, start A, end B and aSpet True give " A - B a
            ' späť", with a leading space, while an end place alone gives " - B".
            Dim aPopisCesty As String = String.Empty
            If Not PrikazZaciatokMiesto Is Nothing Then
                aPopisCesty = String.Format("{0} {1}", aPopisCesty, PrikazZaciatokMiesto.MestoNazov)
            End If
            If Not PrikazKoniecMiesto Is Nothing Then
                aPopisCesty = String.Format("{0} - {1}", aPopisCesty, PrikazKoniecMiesto.MestoNazov)
            End If
            ' The round-trip suffix needs both places and aSpet. The non-short-circuit And is
            ' harmless here because none of its operands dereferences anything.
            If Not PrikazZaciatokMiesto Is Nothing And Not PrikazKoniecMiesto Is Nothing And aSpet Then
                aPopisCesty = String.Format("{0} {1}", aPopisCesty, "a späť")
            End If
            Return aPopisCesty
        End Get
    End Property

    Private _Stupen As tStupenPravo
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Stupen", "Stupeň")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property Stupen As tStupenPravo
        Get
            Return _Stupen
        End Get
        Set(aValue As tStupenPravo)
            SetPropertyValue("Stupen", _Stupen, aValue)
        End Set
    End Property

    ''' <summary>
    ''' This holds the whole distance billed: VyratajPocetKm doubles the one-way distance when aSpet
    ''' is set.
    ''' </summary>
    Private _PocetKm As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "PocetKm", "Počet km")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property PocetKm As Decimal
        Get
            Return _PocetKm
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("PocetKm", _PocetKm, aValue)
        End Set
    End Property

    Private _vozidloSpotrebaPriemer As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "VozidloSpotrebaPriemer", "Priemerná spotreba")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property VozidloSpotrebaPriemer As Decimal
        Get
            Return _vozidloSpotrebaPriemer
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("VozidloSpotrebaPriemer", _vozidloSpotrebaPriemer, aValue)
        End Set
    End Property

    Private _vzdialenost As tVzdialenosti
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Vzdialenost", "Vzdialenosť")>
    Public Property Vzdialenost As tVzdialenosti
        Get
            Return _vzdialenost
        End Get
        Set(aValue As tVzdialenosti)
            SetPropertyValue("Vzdialenost", _vzdialenost, aValue)
        End Set
    End Property

    ''' <summary>
    ''' Toggling this flag makes OnChanged recompute PocetKm, either doubling or halving it, and
    ''' then the travel amount.
    ''' </summary>
    Private _aSpet As Boolean
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Pro_tCestovnePravo_aSpet_CestaSpat_Caption", "Cesta späť")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property aSpet As Boolean
        Get
            Return _aSpet
        End Get
        Set(aValue As Boolean)
            SetPropertyValue("aSpet", _aSpet, aValue)
        End Set
    End Property

    Private _Vozidlo As tMotoroveVozidlo
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Vozidlo", "Vozidlo")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property Vozidlo As tMotoroveVozidlo
        Get
            Return _Vozidlo
        End Get
        Set(aValue As tMotoroveVozidlo)
            SetPropertyValue("Vozidlo", _Vozidlo, aValue)
        End Set
    End Property

    Private _DphSadzbaPaliva As tDphSadzba
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "DphSadzbaPaliva", "Dph sadzba palivo")>
    Public Property DphSadzbaPaliva As tDphSadzba
        Get
            Return _DphSadzbaPaliva
        End Get
        Set(aValue As tDphSadzba)
            SetPropertyValue("DphSadzbaPaliva", _DphSadzbaPaliva, aValue)
        End Set
    End Property

    Private _palivoCenaVyska As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "PalivoCenaVyska", "Cena paliva")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property PalivoCenaVyska As Decimal
        Get
            Return _palivoCenaVyska
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("PalivoCenaVyska", _palivoCenaVyska, aValue)
        End Set
    End Property

    Private _palivoCenaVyskaSDph As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "PalivoCenaVyskaSDph", "Cena paliva s DPH")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property PalivoCenaVyskaSDph As Decimal
        Get
            Return _palivoCenaVyskaSDph
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("PalivoCenaVyskaSDph", _palivoCenaVyskaSDph, aValue)
        End Set
    End Property

    ''' <summary>
    ''' VyratajNahrStratCasAdv multiplies this count by RezijnyPausalDec to get NahrStratCasAdv.
    ''' </summary>
    Private _PzPolhodin As Integer
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "PzPolhodin", "Počet začatých polhodín")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property PzPolhodin As Integer
        Get
            Return _PzPolhodin
        End Get
        Set(aValue As Integer)
            SetPropertyValue("PzPolhodin", _PzPolhodin, aValue)
        End Set
    End Property

    ''' <summary>
    ''' VyratajNahrStratCasAdv sets this reference from the record whose date range covers Datum.
    ''' VyratajNahrCestAdv gives zero travel compensation while it is Nothing.
    ''' </summary>
    Private _zakNahr1Km As tZNahrada1KmPravo
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Pro_tCestovnePravo_ZakNahr1Km_NahrZa1km_Caption", "Náhr. za 1km")>
    Public Property ZakNahr1Km As tZNahrada1KmPravo
        Get
            Return _zakNahr1Km
        End Get
        Set(aValue As tZNahrada1KmPravo)
            SetPropertyValue("ZakNahr1Km", _zakNahr1Km, aValue)
        End Set
    End Property

    ''' <summary>
    ''' This is a copy of ZakNahr1Km.Nahrada and serves as the per-km rate in the travel formula.
    ''' </summary>
    Private _ZakNahr1kmDec As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "ZakNahr1kmDec", "Základná  náhrada za 1 km")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property ZakNahr1kmDec As Decimal
        Get
            Return _ZakNahr1kmDec
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("ZakNahr1kmDec", _ZakNahr1kmDec, aValue)
        End Set
    End Property

    Private _RezijnyPausal As tRezijnyPausalPravo
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "RezijnyPausal", "Réžijný paušál")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property RezijnyPausal As tRezijnyPausalPravo
        Get
            ' VyratajNahrStratCasAdv selects this record by a Kod equal to the year of Datum.
            Return _RezijnyPausal
        End Get
        Set(value As tRezijnyPausalPravo)
            SetPropertyValue("RezijnyPausal", _RezijnyPausal, value)
        End Set
    End Property

    Private _RezijnyPausalDec As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Pro_tCestovnePravo_RezijnyPausalDec_NahradaZaKazduZacatuPolhodinu_Caption", "Náhrada za každú začatú polhodinu")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property RezijnyPausalDec As Decimal
        Get
            Return _RezijnyPausalDec
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("RezijnyPausalDec", _RezijnyPausalDec, aValue)
        End Set
    End Property

    ''' <summary>
    ''' No formula in this class reads this flag; changing it only makes the parent rerun
    ''' PoratajKolekcie.
    ''' </summary>
    Private _nepocitat As Boolean
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Nepocitat", "Nepočítať")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property Nepocitat As Boolean
        Get
            Return _nepocitat
        End Get
        Set(aValue As Boolean)
            SetPropertyValue("Nepocitat", _nepocitat, aValue)
        End Set
    End Property

    Private _NahrCestAdv As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "NahrCestAdv", "Náhrada cestovného advokáta")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property NahrCestAdv As Decimal
        Get
            Return _NahrCestAdv
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("NahrCestAdv", _NahrCestAdv, aValue)
        End Set
    End Property

    Private _NahrCestAdvSDph As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "Pro_tCestovnePravo_NahrCestAdvSDph_NahradaCestovnehoAdvokataSDph_Caption", "Náhrada cestovného advokáta s Dph")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property NahrCestAdvSDph As Decimal
        Get
            Return _NahrCestAdvSDph
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("NahrCestAdvSDph", _NahrCestAdvSDph, aValue)
        End Set
    End Property

    Private _NahrStratCasAdv As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "NahrStratCasAdv", "Náhrada straty času advokáta")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property NahrStratCasAdv As Decimal
        Get
            Return _NahrStratCasAdv
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("NahrStratCasAdv", _NahrStratCasAdv, aValue)
        End Set
    End Property

    Private _NahrStratCasAdvSDph As Decimal
    <DXDisplayName(GetType(tCestovnePravo), "EcoSunDataRes", "NahrStratCasAdvSDph", "Náhrada straty času advokáta s DPH")>
    <ShowInGrid(InGrid.TabulkaCiselnika)>
    Public Property NahrStratCasAdvSDph As Decimal
        Get
            Return _NahrStratCasAdvSDph
        End Get
        Set(aValue As Decimal)
            SetPropertyValue("NahrStratCasAdvSDph", _NahrStratCasAdvSDph, aValue)
        End Set
    End Property

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' When application logic is switched off, the base handler runs alone and no value is
        ' recomputed.
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If

        ' Date and half-hour count are value types, so the boxed newValue is never Nothing and
        ' Equals is safe. EndEdit follows each recalculation, as in every branch below.
        If propertyName = "Datum" Or propertyName = "PzPolhodin" Then
            If newValue.Equals(oldValue) = False Then
                VyratajNahrStratCasAdv(Me)
                Me.EndEdit()
            End If
        End If
        ' Only a non-empty new place triggers the distance lookup, so clearing a place leaves
        ' Vzdialenost, PocetKm and the amounts as they were.
        If propertyName = "PrikazZaciatokMiesto" Or propertyName = "PrikazKoniecMiesto" Then
            If Not newValue Is Nothing Then
                If newValue.Equals(oldValue) = False Then
                    VyratajKm(Me)
                    Me.EndEdit()
                End If
            End If
        End If

        ' Setting VozidloSpotrebaPriemer re-enters OnChanged, and when the consumption differs,
        ' the branch below already recomputes the amount. The explicit VyratajNahrCestAdv call
        ' covers a new vehicle whose consumption equals the old value. The inner null check
        ' repeats the outer one.
        If propertyName = "Vozidlo" Then
            If Not newValue Is Nothing Then
                If newValue.Equals(oldValue) = False Then
                    If Not Vozidlo Is Nothing Then
                        If Not Vozidlo Is Nothing Then
                            VozidloSpotrebaPriemer = Vozidlo.VozidloSpotrebaPriemer
                            VyratajNahrCestAdv(Me)
                        End If
                        Me.EndEdit()
                    End If
                End If
            End If
        End If

        ' Any input of the travel formula changing recomputes NahrCestAdv. The assignment inside
        ' VyratajNahrCestAdv then re-enters OnChanged through the NahrCestAdv branch, which
        ' refreshes the DPH amount and recounts the parent.
        If propertyName = "PocetKm" Or propertyName = "PalivoCenaVyska" Or propertyName = "VozidloSpotrebaPriemer" Then
            If newValue.Equals(oldValue) = False Then
                VyratajNahrCestAdv(Me)
                Me.EndEdit()
            End If
        End If

        If propertyName = "aSpet" Then
            ' PocetKm must be updated before the amount so the formula uses the new distance.
            ' Assigning PocetKm also fires the branch above, so the amount can be computed more
            ' than once.
            If newValue.Equals(oldValue) = False Then
                VyratajPocetKm(Me)
                VyratajNahrCestAdv(Me)
                Me.EndEdit()
            End If
        End If

        If propertyName = "Nepocitat" Then
            ' None of this object's own amounts change here; only the parent, if there is one,
            ' recounts its collections for this object's type.
            If newValue.Equals(oldValue) = False Then
                If Not Me.Vycislenie Is Nothing Then
                    Me.Vycislenie.PoratajKolekcie(MyBase.GetType, False)
                End If
                Me.EndEdit()
            End If
        End If
        ' The fuel fields go through VyratajDPH with a final argument of 1, while every other call
        ' passes 0. The travel DPH amount is refreshed afterwards, so it follows whatever the fuel
        ' step changed.
        If propertyName = "PalivoCenaVyskaSDph" Or propertyName = "DphSadzbaPaliva" Then
            If newValue.Equals(oldValue) = False Then
                Call tVycisleniePravo.VyratajDPH(Me, "PalivoCenaVyska", "PalivoCenaVyskaSDph", "DphSadzbaPaliva", 1)
                Call tVycisleniePravo.VyratajDPH(Me, "NahrCestAdv", "NahrCestAdvSDph", "DphSadzba", 0)
                If Not Me.Vycislenie Is Nothing Then
                    Me.Vycislenie.PoratajKolekcie(MyBase.GetType, False)
                End If
                Me.EndEdit()
            End If
        End If
        ' EndEdit sits outside the inner checks, so it runs for these two names even when the
        ' value did not change or is Nothing.
        If propertyName = "NahrCestAdv" Or propertyName = "DphSadzba" Then
            If Not newValue Is Nothing Then
                If newValue.Equals(oldValue) = False Then
                    Call tVycisleniePravo.VyratajDPH(Me, "NahrCestAdv", "NahrCestAdvSDph", "DphSadzba", 0)
                    If Not Me.Vycislenie Is Nothing Then
                        Me.Vycislenie.PoratajKolekcie(MyBase.GetType, False)
                    End If
                End If
            End If
            Me.EndEdit()
        End If
        ' This mirrors the travel branch but uses DphSadzba2. The branch also runs when
        ' VyratajNahrStratCasAdv assigns NahrStratCasAdv, which gives a second DPH pass.
        If propertyName = "NahrStratCasAdv" Or propertyName = "DphSadzba2" Then
            If Not newValue Is Nothing Then
                If newValue.Equals(oldValue) = False Then
                    Call tVycisleniePravo.VyratajDPH(Me, "NahrStratCasAdv", "NahrStratCasAdvSDph", "DphSadzba2", 0)
                    If Not Me.Vycislenie Is Nothing Then
                        Me.Vycislenie.PoratajKolekcie(MyBase.GetType, False)
                    End If
                End If
            End If
            Me.EndEdit()
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' The method is called only with Me, so the parameter and Me are the same object, even though
    ''' the DPH step at the end uses Me. FindObject returns one matching rate record, or Nothing
    ''' when no DatumOd–DatumDo range covers Datum. In this class the per-km reference is assigned
    ''' only here, so a trip gets travel compensation only after Datum or PzPolhodin has been set.
    ''' </summary>
    Private Sub VyratajNahrStratCasAdv(ByVal editTarifnePravo As tCestovnePravo)

        'vyráta ZakNahr1kmDec
        editTarifnePravo.ZakNahr1Km = CType(editTarifnePravo.Session.FindObject(GetType(tZNahrada1KmPravo),
                                                        CriteriaOperator.Parse("[DatumOd] <= ? And [DatumDo] >= ? ",
                                                                               editTarifnePravo.Datum, editTarifnePravo.Datum)), tZNahrada1KmPravo)
        ' With no rate for the date, the travel amount is zeroed but ZakNahr1kmDec keeps its
        ' previous value.
        If Not editTarifnePravo.ZakNahr1Km Is Nothing Then
            editTarifnePravo.ZakNahr1kmDec = editTarifnePravo.ZakNahr1Km.Nahrada
        Else
            editTarifnePravo.NahrCestAdv = 0
        End If

        'vyráta RezijnyPausalDec
        Dim vKod As String = editTarifnePravo.Datum.Year.ToString
        editTarifnePravo.RezijnyPausal = CType(editTarifnePravo.Session.FindObject(GetType(tRezijnyPausalPravo),
                                     CriteriaOperator.Parse("[Kod] = ?", vKod.Trim)), tRezijnyPausalPravo)
        ' For example, 5 started half-hours at a NahradaZaCas of 10 give NahrStratCasAdv 50. With
        ' no record for the year, both the rate and the amount become 0.
        If Not editTarifnePravo.RezijnyPausal Is Nothing Then
            editTarifnePravo.RezijnyPausalDec = editTarifnePravo.RezijnyPausal.NahradaZaCas
            editTarifnePravo.NahrStratCasAdv = editTarifnePravo.PzPolhodin * editTarifnePravo.RezijnyPausalDec
        Else
            editTarifnePravo.RezijnyPausalDec = 0
            editTarifnePravo.NahrStratCasAdv = 0
        End If

        ' The DPH amount and the parent recount are done only when the trip belongs to a
        ' Vycislenie, and the inner check repeats the outer one.
        If Not Vycislenie Is Nothing Then
            Call tVycisleniePravo.VyratajDPH(Me, "NahrStratCasAdv", "NahrStratCasAdvSDph", "DphSadzba2", 0)
            If Not Me.Vycislenie Is Nothing Then
                Me.Vycislenie.PoratajKolekcie(MyBase.GetType, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The parent is recounted only after the base save has completed, so its totals include the
    ''' stored state of this trip.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Return
        End If
        MyBase.OnSaved()

        If Not Me.Vycislenie Is Nothing Then
            Me.Vycislenie.PoratajKolekcie(MyBase.GetType, False)
        End If
    End Sub

    ''' <summary>
    ''' A distance is looked up first from start to end and, failing that, from end to start, so one
    ''' stored pair serves both directions. CType to XPObjectBase needs tMesto to derive from it and
    ''' throws InvalidCastException otherwise. With either place missing, Vzdialenost is cleared and
    ''' PocetKm is then derived without a distance.
    ''' </summary>
    Private Sub VyratajKm(ByVal editTarifnePravo As tCestovnePravo, Optional ByVal zAspet As Boolean = False)
        If editTarifnePravo.PrikazZaciatokMiesto Is Nothing Or editTarifnePravo.PrikazKoniecMiesto Is Nothing Then
            editTarifnePravo.Vzdialenost = Nothing
        End If
        Dim aVzdialenost As tVzdialenosti = Nothing
        If zAspet And Not editTarifnePravo.Vzdialenost Is Nothing Then
            aVzdialenost = editTarifnePravo.Vzdialenost
        Else
            If Not editTarifnePravo.PrikazZaciatokMiesto Is Nothing And Not editTarifnePravo.PrikazKoniecMiesto Is Nothing Then
                aVzdialenost = CType(editTarifnePravo.Session.FindObject(GetType(tVzdialenosti),
                                                            CriteriaOperator.Parse("[VzdialenostMestoOd.Oid] = ? and [VzdialenostMestoDo.Oid] = ?",
                                                            CType(editTarifnePravo.PrikazZaciatokMiesto, XPObjectBase).Oid,
                                                            CType(editTarifnePravo.PrikazKoniecMiesto, XPObjectBase).Oid)), tVzdialenosti)
                If aVzdialenost Is Nothing Then
                    aVzdialenost = CType(editTarifnePravo.Session.FindObject(GetType(tVzdialenosti),
                                                            CriteriaOperator.Parse("[VzdialenostMestoOd.Oid] = ? and  [VzdialenostMestoDo.Oid] = ?",
                                                            CType(editTarifnePravo.PrikazKoniecMiesto, XPObjectBase).Oid,
                                                            CType(editTarifnePravo.PrikazZaciatokMiesto, XPObjectBase).Oid)), tVzdialenosti)
                End If
                ' A failed lookup in both directions clears any earlier distance.
                If Not aVzdialenost Is Nothing Then
                    editTarifnePravo.Vzdialenost = aVzdialenost
                Else
                    editTarifnePravo.Vzdialenost = Nothing
                End If
            End If
        End If
        ' Km must be set before the amount, because VyratajNahrCestAdv reads PocetKm.
        VyratajPocetKm(editTarifnePravo)
        VyratajNahrCestAdv(editTarifnePravo)
    End Sub

    ''' <summary>
    ''' With a stored distance, the result comes from its length: VzdialenostKm 120 gives 240 with
    ''' aSpet and 120 without. With no distance, the current PocetKm is rescaled instead of
    ''' recomputed: 50 becomes 100 when aSpet is True and 25 when it is False. Zero or negative
    ''' values are left as they are when aSpet is False.
    ''' </summary>
    Private Sub VyratajPocetKm(ByVal editTarifnePravo As tCestovnePravo)
        Dim aPocetMiest As Decimal = 1
        If editTarifnePravo.aSpet Then
            aPocetMiest = 2
        Else
            aPocetMiest = 1
        End If

        If Not editTarifnePravo.Vzdialenost Is Nothing Then
            editTarifnePravo.PocetKm = editTarifnePravo.Vzdialenost.VzdialenostKm * aPocetMiest
        Else
            If editTarifnePravo.aSpet Then
                editTarifnePravo.PocetKm = editTarifnePravo.PocetKm * 2
            Else
                If editTarifnePravo.PocetKm > 0 Then
                    editTarifnePravo.PocetKm = editTarifnePravo.PocetKm / 2
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The amount is the km rate part plus the fuel part, where fuel is PocetKm / 100 × fuel price
    ''' × average consumption. For example, 200 km at a rate of 0.2 with fuel 1.5 and consumption 6
    ''' gives 40 + 2 × 1.5 × 6 = 58. Without a per-km rate record the whole amount is 0, fuel part
    ''' included.
    ''' </summary>
    Private Sub VyratajNahrCestAdv(ByVal editTarifnePravo As tCestovnePravo)
        If Not editTarifnePravo.ZakNahr1Km Is Nothing Then
            editTarifnePravo.ZakNahr1kmDec = editTarifnePravo.ZakNahr1Km.Nahrada
            editTarifnePravo.NahrCestAdv = (editTarifnePravo.PocetKm * editTarifnePravo.ZakNahr1kmDec) + (((editTarifnePravo.PocetKm / 100) * editTarifnePravo.PalivoCenaVyska) * editTarifnePravo.VozidloSpotrebaPriemer)
        Else
            editTarifnePravo.NahrCestAdv = 0
        End If
        ' The DPH amount is refreshed on both paths, so a zeroed amount also has its DPH value
        ' recomputed.
        Call tVycisleniePravo.VyratajDPH(Me, "NahrCestAdv", "NahrCestAdvSDph", "DphSadzba", 0)
    End Sub

End Class
