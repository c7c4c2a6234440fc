' Persistent XPO record for one output standard: it links a catalog product to a production
' operation and a labor class, holds piece and time inputs, and derives norm minutes and a norm
' rate from them. OnChanged acts as a trigger. Each edited input recalculates its dependents
' through the Nastav… helpers, and the resulting property writes fire OnChanged again, so
' recalculation cascades. MenimHodnotu stops the KusyZaHod/NormoMinuty pair from bouncing back and
' forth. OnSaving recomputes NormoSadzba once more, and the nested validator, registered in the
' constructor, checks operation, pieces per hour and unit time against the global settings.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>Dátová trieda vzťahu číselníkov</summary>
''' <remarks>VykonovaNorma/Vyrobok</remarks>
<Aplikacia(eAplikaciaTyp.Sklad)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Polozkovy)>
<NazovTabulky("Výkonová norma", "Výkonové normy")>
Public Class tVykonovaNorma
    Inherits XpoEcoSunRocna
    Implements iPoradie

#Region "Formy"

    ''' <summary>
    ''' Shared and non-persistent, so one form type is held for the whole class rather than stored
    ''' per record; nothing in this class assigns it.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    <NonPersistent()>
    Public Shared GridForm As Type

#End Region

#Region "Atributy"

    Private _poradoveCislo As Decimal

    Private _nazov As String

    Private _popis As String

    Private _vyrobok As tKatalog

    Private _operacia As tVyrobnaOperacia

    Private _trieda As tPracaTrieda

    Private _uroven As tNormaUroven

    Private _koeficientObsluhy As tKoeficientObsluhy

    Private _ksZaHod As Decimal

    Private _pripravnyCas As Decimal

    Private _jednotkovyCas As Decimal

    ''' <summary>
    ''' Norm minutes per piece. Outside extended production they stay the reciprocal of _ksZaHod
    ''' through 60 / value; with extended production they come from DajNormoMinuty(1).
    ''' </summary>
    Private _normoMinuty As Decimal

    Private _pocetRezov As Decimal

    ''' <summary>
    ''' Stored cost per piece, equal to NormoMinuty / 60 * Sadzba, refreshed by OnChanged and again
    ''' in OnSaving.
    ''' </summary>
    Private _normoSadzba As Decimal

    Private _vfpMnozstvo As Decimal

    Private _finalna As Boolean

    ''' <summary>
    ''' Held as Double, unlike the other numeric fields, which are Decimal; no calculation in this
    ''' class reads or writes it.
    ''' </summary>
    Private _ulozenaNormoSadzba As Double

    ''' <summary>
    ''' Re-entrancy guard, true only while NastavNormoMinuty or NastavKusyZaHod writes the paired
    ''' property, so the OnChanged that the write raises does not write the first property back.
    ''' </summary>
    <NonPersistent()>
    Private MenimHodnotu As Boolean = False

#End Region

#Region "Properties"

    ''' <summary>PoradoveCislo - interná premenná pre iPoradie, prepojené na iPoradieRiadku</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "PoradoveCislo", "P.č.")>
    <Indexed>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _poradoveCislo
        End Get
        Set(value As Decimal)
            ' Change notification is raised under the name PoradoveCislo, not iPoradieRiadku, so
            ' OnChanged and any listener see that name for this property.
            SetPropertyValue("PoradoveCislo", _poradoveCislo, value)
        End Set
    End Property

    ''' <summary>Názov</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "Nazov", "Názov")>
    <ShowInGrid(InGrid.Vsade)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    ''' <summary>Popis</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "Popis", "Popis")>
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Vsade)>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property

    ''' <summary>Vyrobok</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "Vyrobok", "Výrobok")>
    <Association("Katalog-VykonovaNorma")>
    Public Property Vyrobok As tKatalog
        Get
            Return _vyrobok
        End Get
        Set(value As tKatalog)
            SetPropertyValue("Vyrobok", _vyrobok, value)
        End Set
    End Property

    ''' <summary>Operácia</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "Operacia", "Operácia")>
    <ShowInGrid(InGrid.LokUpe)>
    Public Property Operacia As tVyrobnaOperacia
        Get
            Return _operacia
        End Get
        Set(value As tVyrobnaOperacia)
            SetPropertyValue("Operacia", _operacia, value)
        End Set
    End Property

    ''' <summary>Trieda práce</summary>
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "Trieda", "Trieda/Sadzba")>
    Public Property Trieda As tPracaTrieda
        Get
            Return _trieda
        End Get
        Set(value As tPracaTrieda)
            SetPropertyValue("Trieda", _trieda, value)
        End Set
    End Property

    ''' <summary>Sadzba podľa triedy, alebo podľa hodnoty na operácií</summary>
    <DXDisplayName(GetType(tPracaTrieda), "EcoSunDataRes", "Sadzba", "Sadzba")>
    <PersistentAlias("iif(isnull(Trieda),Operacia.Trieda.Sadzba,Trieda.Sadzba)")>
    Public ReadOnly Property Sadzba As Decimal
        Get
            ' The alias takes the rate of this record's own Trieda when set and otherwise the
            ' Trieda rate of the operation; e.g. Trieda empty and Operacia.Trieda.Sadzba 12 gives
            ' 12.
            Return EvaluateAlias("Sadzba")
        End Get
    End Property

    ''' <summary>Normo eurá</summary>
    <DXDisplayName(GetType(tPracaTrieda), "EcoSunDataRes", "VfpNk", "Normno eurá")>
    <PersistentAlias("iif(not isnull(Operacia),Operacia.VfpNk,0)")>
    Public ReadOnly Property VfpNk As Decimal
        Get
            ' Yields 0 when no operation is selected, so VfpNkS is also 0 then.
            Return EvaluateAlias("VfpNk")
        End Get
    End Property

    ''' <summary>Normo minúty jednotkové</summary>
    <DXDisplayName(GetType(tPracaTrieda), "EcoSunDataRes", "VfpNm", "Normno minúty jednotkové")>
    <PersistentAlias("iif(not isnull(Operacia),Operacia.VfpNm,0)")>
    Public ReadOnly Property VfpNm As Decimal
        Get
            Return EvaluateAlias("VfpNm")
        End Get
    End Property

    ''' <summary>Normo eurá spolu</summary>
    <DXDisplayName(GetType(tPracaTrieda), "EcoSunDataRes", "VfpNkS", "Normo eurá spolu")>
    <PersistentAlias("VfpNk*VfpMnozstvo")>
    Public ReadOnly Property VfpNkS As Decimal
        Get
            ' Product of the operation's value and VfpMnozstvo, e.g. VfpNk 2.5 and VfpMnozstvo 4
            ' give 10; VfpNmS below works the same way.
            Return EvaluateAlias("VfpNkS")
        End Get
    End Property

    ''' <summary>Normno minúty spolu</summary>
    <DXDisplayName(GetType(tPracaTrieda), "EcoSunDataRes", "VfpNmS", "Normno minúty spolu")>
    <PersistentAlias("VfpNm*VfpMnozstvo")>
    Public ReadOnly Property VfpNmS As Decimal
        Get
            Return EvaluateAlias("VfpNmS")
        End Get
    End Property

    ''' <summary>Úroveň normy</summary>
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "Uroven", "Úroveň normy")>
    Public Property Uroven As tNormaUroven
        Get
            Return _uroven
        End Get
        Set(value As tNormaUroven)
            SetPropertyValue("Uroven", _uroven, value)
        End Set
    End Property

    ''' <summary>Koeficient obsluhy</summary>
    <DXDisplayName(GetType(tVyrobnaOperacia), "EcoSunDataRes", "KoeficientObsluhy", "Koeficient obsluhy")>
    Public Property KoeficientObsluhy As tKoeficientObsluhy
        Get
            Return _koeficientObsluhy
        End Get
        Set(value As tKoeficientObsluhy)
            SetPropertyValue("KoeficientObsluhy", _koeficientObsluhy, value)
        End Set
    End Property

    ''' <summary>Počet kusov za hodinu</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "KusyZaHod", "Kusy za hodinu")>
    <ShowInGrid(InGrid.LokUpe)>
    Public Property KusyZaHod As Decimal
        Get
            Return _ksZaHod
        End Get
        Set(value As Decimal)
            SetPropertyValue("KusyZaHod", _ksZaHod, value)
        End Set
    End Property

    ''' <summary>Prípravný čas</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "PripravnyCas", "Prípravný čas")>
    Public Property PripravnyCas As Decimal
        Get
            Return _pripravnyCas
        End Get
        Set(value As Decimal)
            SetPropertyValue("PripravnyCas", _pripravnyCas, value)
        End Set
    End Property

    ''' <summary>Jednotkový čas</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "JednotkovyCas", "Jednotkový čas")>
    Public Property JednotkovyCas As Decimal
        Get
            Return _jednotkovyCas
        End Get
        Set(value As Decimal)
            SetPropertyValue("JednotkovyCas", _jednotkovyCas, value)
        End Set
    End Property

    ''' <summary>Počet normo minút za jeden kus</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "NormoMinuty", "Normo minúty")>
    Public Property NormoMinuty As Decimal
        Get
            Return _normoMinuty
        End Get
        Set(value As Decimal)
            SetPropertyValue("NormoMinuty", _normoMinuty, value)
        End Set
    End Property

    ''' <summary>Počet rezov</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "PocetRezov", "Počet rezov")>
    Public Property PocetRezov As Decimal
        Get
            Return _pocetRezov
        End Get
        Set(value As Decimal)
            SetPropertyValue("PocetRezov", _pocetRezov, value)
        End Set
    End Property

    ''' <summary>Normo sadzba za jeden Vyrobok norma sa prenasa do kalkulacie ako suma normo sadzieb vsetkych operácií</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "NormoSadzba", "Normo sadzba")>
    Public Property NormoSadzba As Decimal
        Get
            Return _normoSadzba
        End Get
        Set(value As Decimal)
            SetPropertyValue("NormoSadzba", _normoSadzba, value)
        End Set
    End Property

    ''' <summary>Interne Pole</summary>
    Public Property VfpMnozstvo As Decimal
        Get
            Return _vfpMnozstvo
        End Get
        Set(value As Decimal)
            SetPropertyValue("VfpMnozstvo", _vfpMnozstvo, value)
        End Set
    End Property

    ''' <summary>Zamknutá si zamkne stiné, obsahuje cenu z EMA</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "Finalna", "Finálna")>
    Public Property Finalna As Boolean
        Get
            Return _finalna
        End Get
        Set(value As Boolean)
            SetPropertyValue("Finalna", _finalna, value)
        End Set
    End Property

    ''' <summary>Uložená sadzba z výrobnej kalkulácie</summary>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "UlozenaNormoSadzba", "Uložená sadzba výrobnej kalkulácie")>
    Public Property UlozenaNormoSadzba As Double
        Get
            Return _ulozenaNormoSadzba
        End Get
        Set(value As Double)
            SetPropertyValue("UlozenaNormoSadzba", _ulozenaNormoSadzba, value)
        End Set
    End Property

#End Region

#Region "Konstruktor"

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Each new instance creates its own validator, adds it to the global list and binds it to
        ' this record through InitValidator, so the rules in tVykonovaNormaValidator apply from
        ' construction onward.
        Dim pValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tVykonovaNormaValidator)
        InitValidator(pValidator)
    End Sub

#End Region

#Region "Trigger"

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' With application logic switched off, only the base notification runs and no dependent
        ' value is recalculated.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        ' Setting KusyZaHod writes NormoMinuty, which re-enters OnChanged and refreshes
        ' NormoSadzba; e.g. 20 pieces/hour gives 3 minutes and, at Sadzba 12, a rate of 0.6. The
        ' reverse write is blocked by MenimHodnotu.
        If propertyName = "KusyZaHod" Then
            NastavNormoMinuty()
            EndEdit()
        ElseIf propertyName = "NormoMinuty" Then
            ' The rate is recalculated before KusyZaHod so it uses the new minutes.
            ' NastavKusyZaHod runs even with extended production, where the reverse
            ' KusyZaHod→NormoMinuty path usually exits early.
            NormoSadzba = DajNormoSadzbu()
            NastavKusyZaHod()
            EndEdit()
        ElseIf propertyName = "Operacia" Then
            ' Copying the operation's Trieda raises the Trieda branch below, so NormoSadzba is
            ' recalculated there and once more inside NastavPodlaOperacie.
            NastavPodlaOperacie()
            EndEdit()
        ElseIf propertyName = "VfpMnozstvo" Then
            NormoSadzba = DajNormoSadzbu()
            EndEdit()
        ElseIf propertyName = "Trieda" Then
            ' Sadzba depends on Trieda through its alias, so the stored rate has to follow a class
            ' change.
            NormoSadzba = DajNormoSadzbu()
            EndEdit()
        ElseIf propertyName = "KoeficientObsluhy" Then
            ' The four extended-production inputs all rebuild NormoMinuty from times and cuts.
            ' That write cascades into the NormoMinuty branch, so KusyZaHod and NormoSadzba
            ' follow. These branches run whatever the extended-production setting is.
            NastavNormoMinutyRV()
            EndEdit()
        ElseIf propertyName = "PocetRezov" Then
            NastavNormoMinutyRV()
            EndEdit()
        ElseIf propertyName = "PripravnyCas" Then
            NastavNormoMinutyRV()
            EndEdit()
        ElseIf propertyName = "JednotkovyCas" Then
            NastavNormoMinutyRV()
            EndEdit()
        End If

        ' The base notification comes last, after all dependent properties have been updated.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

#End Region

#Region "Metódy"
    ''' <summary>Ak ja nastavená operácia aktualizujú sa ceny a triedy</summary>
    Private Sub NastavPodlaOperacie()
        ' Does nothing without an operation. When the operation has no Trieda, a manually chosen
        ' Trieda is kept and only the rate is recalculated.
        If Operacia Is Nothing = False Then
            If Not Operacia.Trieda Is Nothing Then
                Trieda = Operacia.Trieda
            End If
            NormoSadzba = DajNormoSadzbu()
        End If
    End Sub

    ''' <summary>Dopočtí normo minúty ak sa menia niektorá z hodnot pre rozšírenú výrobu</summary>
    Private Sub NastavNormoMinutyRV()
        ' Uses a batch of 1, so NormoMinuty holds the full setup time plus one piece's unit work.
        NormoMinuty = DajNormoMinuty(1)
        NormoSadzba = DajNormoSadzbu()
    End Sub

    ''' <param name="Pocet">Kolko sa vyrába dopočítava normo minúty</param>
    ''' <summary>Vrati vypocitane normo minuty pre daný počet</summary>
    ''' <remarks>Priratané v pr 16.7.2019</remarks>
    Public Function DajNormoMinuty(ByVal Pocet As Decimal) As Decimal
        'Koeficient pre výpočet na koľko pracovíkov musím počítať normo minúty, ak sa zadal pre počet pracovníkov tak sa kalkulacia nasobí ním
        Dim lKoeficient As Decimal = 1
        ' With no KoeficientObsluhy the null-conditional comparison yields Nothing, which If
        ' treats as False. A zero or negative coefficient is also ignored, so the multiplier stays
        ' 1.
        If KoeficientObsluhy?.Koeficient > Decimal.Zero Then lKoeficient = KoeficientObsluhy.Koeficient

        ' A count of 0 is treated as 1 to avoid division by zero; other values, negative ones
        ' included, pass through unchanged.
        Dim lPocet As Decimal = If(Pocet = 0, Decimal.One, Pocet)

        ' With cuts, unit time is charged per cut rather than per piece. Setup 30, unit 2,
        ' coefficient 1.5, 4 cuts and 10 pieces give (30 + 2*1.5*4) / 10 = 4.2 minutes per piece.
        If PocetRezov > Decimal.Zero Then
            Return (PripravnyCas + (JednotkovyCas * lKoeficient * PocetRezov)) / lPocet
        Else
            ' Without cuts, unit time is charged per piece and setup is spread over the batch. The
            ' same numbers with 10 pieces give (30 + 2*1.5*10) / 10 = 6; with 1 piece the result
            ' is 33.
            Return (PripravnyCas + (JednotkovyCas * lKoeficient * lPocet)) / lPocet
        End If
    End Function

    <ShowInGrid(InGrid.LokUpe)>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "NormoMinutyDavka", "Normo minúty/dávka")>
    Public ReadOnly Property NormoMinutyDavka As Decimal
        Get
            ' Returns 0 without a product. Without a calculation card it uses a batch of 1;
            ' otherwise it uses the card's VyrobokPocet, so setup time is shared across that batch
            ' size.
            If Vyrobok Is Nothing Then
                Return New Decimal
            Else
                If (Vyrobok.KartaPreVypocetVN Is Nothing) Then
                    Return DajNormoMinuty(1)
                Else
                    Return DajNormoMinuty(Vyrobok.KartaPreVypocetVN.VyrobokPocet)
                End If
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.LokUpe)>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "NormoMinutyDavkaOptimalna", "Normo minúty/opt.dávka")>
    Public ReadOnly Property NormoMinutyDavkaOptimalna As Decimal
        Get
            ' Same as NormoMinutyDavka but spreads setup over the card's VyrobokPocetOptimalny.
            If Vyrobok Is Nothing Then
                Return New Decimal
            Else
                If (Vyrobok.KartaPreVypocetVN Is Nothing) Then
                    Return DajNormoMinuty(1)
                Else
                    Return DajNormoMinuty(Vyrobok.KartaPreVypocetVN.VyrobokPocetOptimalny)
                End If
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.LokUpe)>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "NormoSadzbaDavka", "Normo sadzba/dávka")>
    Public ReadOnly Property NormoSadzbaDavka As Decimal
        Get
            ' Without a card this uses the stored NormoMinuty rather than DajNormoMinuty(1), so
            ' the two can differ when NormoMinuty was set from KusyZaHod.
            If Vyrobok Is Nothing Then
                Return New Decimal
            Else
                If (Vyrobok.KartaPreVypocetVN Is Nothing) Then
                    Return DajNormoSadzbu()
                Else
                    Return DajNormoSadzbu(Vyrobok.KartaPreVypocetVN.VyrobokPocet)
                End If
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.LokUpe)>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "NormoSadzbaDavkaOptimalna", "Normo sadzba/opt.dávka")>
    Public ReadOnly Property NormoSadzbaDavkaOptimalna As Decimal
        Get
            ' Same as NormoSadzbaDavka but for the card's optimal batch size.
            If Vyrobok Is Nothing Then
                Return New Decimal
            Else
                If (Vyrobok.KartaPreVypocetVN Is Nothing) Then
                    Return DajNormoSadzbu()
                Else
                    Return DajNormoSadzbu(Vyrobok.KartaPreVypocetVN.VyrobokPocetOptimalny)
                End If
            End If
        End Get
    End Property

    ''' <remarks>Neprejrobaný zo starej norm vypočíta aj za pracovníka lebo boli ručne zadané časy pre 1 pracovníka a trebalo to dopočítat teraz sú časy už ručne za pocet.</remarks>
    Public Function DajNormoSadzbu() As Decimal
        ' Converts the stored minutes to hours and prices them; e.g. 6 minutes at Sadzba 12 gives
        ' 1.2.
        Return (NormoMinuty / 60) * Sadzba
    End Function

    ''' <remarks>Použitie pre pevné dávky napríklad 2000ks kedy treba dopočítat aj čas na prechod na ondulinu</remarks>
    Public Function DajNormoSadzbu(ByVal Pocet As Decimal) As Decimal
        ' Recomputes minutes from the times for the given count instead of using the stored
        ' NormoMinuty; e.g. 4.2 minutes at Sadzba 10 gives 0.7.
        Return (DajNormoMinuty(Pocet) / 60) * Sadzba
    End Function

    ''' <summary>nasatavi normo minuty vzhladom na pocet kusov za hodinu</summary>
    Private Sub NastavNormoMinuty()
        ' With extended production, norm minutes come from setup, unit time and cuts, so KusyZaHod
        ' does not overwrite them. The Nortevik setting is the only exception.
        If RozsirenaVyroba() And Not AplikaciaDataEcoSun.SpolocneAppData.Nortevik Then
            Exit Sub
        End If

        ' Skipped while NastavKusyZaHod is writing KusyZaHod, which breaks the mutual update loop.
        If MenimHodnotu = False Then
            MenimHodnotu = True
            ' Zero pieces per hour maps to zero minutes instead of dividing by zero.
            If KusyZaHod = 0 Then
                NormoMinuty = 0
            Else
                ' E.g. 40 pieces per hour give 1.5 minutes per piece. The write re-enters
                ' OnChanged, where NastavKusyZaHod is skipped because the flag is still set.
                NormoMinuty = 60 / KusyZaHod
            End If
            MenimHodnotu = False
        End If
    End Sub

    ''' <summary>Nastavi kusy za hodinu vzhladom na pocet normo minut</summary>
    Private Sub NastavKusyZaHod()
        ' Mirror of NastavNormoMinuty, skipped while that method is writing NormoMinuty.
        If MenimHodnotu = False Then
            MenimHodnotu = True
            If NormoMinuty = 0 Then
                KusyZaHod = 0
            Else
                ' E.g. 2.5 minutes per piece give 24 pieces per hour.
                KusyZaHod = 60 / NormoMinuty
            End If
            MenimHodnotu = False
        End If
    End Sub

    ''' <summary>Overi či je vybraná možnosť Rozšírená Výroba</summary>
    Private Function RozsirenaVyroba() As Boolean
        ' Reads the global extended-production switch; oAplikaciaData must be an
        ' AplikaciaDataEcoSun, otherwise CType throws.
        Return CType(oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.Global.FenrevelModulyRozsirenaVyroba
    End Function

    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()

        ' Recalculation happens after the base save logic and only when application logic is on.
        ' It uses the current Sadzba, so a changed class rate is taken into the stored NormoSadzba
        ' on the next save.
        If AplikacnaLogikaVypnuta Then Exit Sub

        NormoSadzba = DajNormoSadzbu()
    End Sub

#End Region

#Region "Logovanie"

    ''' <summary>
    ''' Meno, ktoré sa použije pre logovanie
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Empty text, so records of this class contribute no name to the log.
            Return String.Empty
        End Get
    End Property

#End Region

End Class

Public Class tVykonovaNormaValidator
    Inherits ValidatorBase

#Region "Metódy"

    ''' <summary>
    ''' The three rules are added in this order to the validator's rule list.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaOperacia, Me)
        Me.PridajPravidlo(New ValidaciaKusyZaHod, Me)
        Me.PridajPravidlo(New ValidaciaJednotkovyCas, Me)
    End Sub

#End Region

#Region "Validacne pravidla"

    Private Class ValidaciaOperacia
        Inherits ValidacnePravidlo

#Region "Konstruktor"

        Public Sub New()
            PropertyName = "Operacia!"
        End Sub

#End Region

#Region "Metódy"

        ''' <summary>
        ''' Called at the start of each Validacia to restore the critical message, so a Warning left
        ''' by an earlier duplicate check does not carry over.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Operácia musí byť vybraná"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oZaznam As tVykonovaNorma = DirectCast(BussinessObjekt, tVykonovaNorma)

            ' The rule is checked only in edit mode and is never checked when Zalsania is set.
            If Not oZaznam.EditMod OrElse oZaznam.Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalsania Then Return True

            ' A record with a non-empty Nazov is accepted without an operation; only nameless
            ' records must have one.
            If Not oZaznam.Nazov.IsEmpty AndAlso oZaznam.Operacia Is Nothing Then
                Return True
            End If

            If oZaznam.Operacia Is Nothing Then
                Return False
            Else
                ' A duplicate is reported with Warning severity, unlike the missing-operation
                ' case, which stays Critical.
                If ValidaciaDuplicity_Operacia(oZaznam.Uow, oZaznam) = False Then
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Sprava = "Duplicitná operácia"
                    Return False
                End If
            End If

            Return True
        End Function

        ''' <summary>Ak je nastavená rovnaká operácia pre rovnaký produkt existuje chyba</summary>
        ''' <remarks>Nejde nastavit vô vzťahu lebo to nie je jeden vzťah</remarks>
        Private Function ValidaciaDuplicity_Operacia(ByVal aUow As UnitOfWorkEcoSun, ByVal zaznam As tVykonovaNorma) As Boolean
            ' A missing product makes the null-conditional chain Nothing, so the check is skipped
            ' and the record passes.
            If zaznam.Vyrobok?.VykonovaNorma Is Nothing = False AndAlso zaznam.Vyrobok?.VykonovaNorma.Count > 0 Then
                Dim prevResult As Boolean?

                For Each itm As tVykonovaNorma In zaznam.Vyrobok.VykonovaNorma
                    ' Operations are compared by their Oid as text. The result is Nothing when a
                    ' sibling has no operation, and such siblings match neither branch below.
                    prevResult = itm.Operacia?.Oid.ToString.Equals(zaznam.Operacia?.Oid.ToString)

                    'Nahradzuje(Ignoruje) zaznam, ktory prijal z vyhladavania
                    If prevResult IsNot Nothing AndAlso (prevResult = False OrElse zaznam.Oid.ToString.Equals(itm.Oid.ToString)) Then
                        Continue For
                    End If

                    ' Any other norm of the same product with the same operation is a duplicate;
                    ' e.g. norms A (op X) and B (op Y) make a new norm with op X fail.
                    If Not prevResult Is Nothing AndAlso prevResult = True Then
                        Return False
                    End If
                Next
            End If

            Return True
        End Function

#End Region

    End Class

    Private Class ValidaciaKusyZaHod
        Inherits ValidacnePravidlo

#Region "Konstruktor"

        Public Sub New()
            PropertyName = "KusyZaHod"
        End Sub

#End Region

#Region "Metódy"

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kusy za hodinu musia byť zadané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oZaznam As tVykonovaNorma = DirectCast(BussinessObjekt, tVykonovaNorma)

            ' With extended production, pieces per hour are not required, because times and cuts
            ' drive the minutes there.
            If oZaznam.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then Return True

            ' Zero or negative pieces per hour fail outside extended production.
            If oZaznam.KusyZaHod <= 0 Then Return False

            Return True
        End Function

#End Region

    End Class

    Private Class ValidaciaJednotkovyCas
        Inherits ValidacnePravidlo

#Region "Konstruktor"

        Public Sub New()
            PropertyName = "JednotkovyCas"
        End Sub

#End Region

#Region "Metódy"

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Jednotkový čas musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oZaznam As tVykonovaNorma = DirectCast(BussinessObjekt, tVykonovaNorma)

            ' Records under Rallevik or Zalsania never require a unit time.
            If oZaznam.Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik OrElse oZaznam.Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalsania Then Return True

            ' Unit time is required, and must be positive, only with extended production, the
            ' reverse of the KusyZaHod rule.
            If oZaznam.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                If oZaznam.JednotkovyCas <= 0 Then
                    Return False
                End If
            End If

            Return True
        End Function

#End Region

    End Class

#End Region

End Class
