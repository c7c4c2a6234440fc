' Adds to the payroll-calculation class a set of read-only Decimal totals, one per wage-item code.
' Each total sums Ciastka over the tPamMzdyVypocetPolozky rows whose MzdovaPolozka.Kod equals a
' fixed code and whose PracovnyPomer, Mesiac and Rok match this record's PracPomer, Mesiac and
' Rok. The criteria sit in a PersistentAlias attribute, and each getter evaluates that alias in
' memory through EvaluateAlias. Nothing is stored, so every read recomputes the sum. The display
' attributes give each total a resource caption, show it in grids and place it in the "Položky
' Iné" group.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

    ''' <summary>
    ''' In the free join, names prefixed with ^ belong to this tPamMzdyVypocet, and bare names
    ''' belong to the joined item row. Example: two M2105 items of 12.50 and 7.50 share this
    ''' record's PracPomer, Mesiac and Rok, and a third M2105 item has another Mesiac. The result is
    ''' 20.00, because the third row fails the Mesiac test. Item amounts are added as stored, so a
    ''' negative Ciastka lowers the total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2105'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2105", "M2105 Prísp. na rekreáciu za min. kal. rok"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2105 As Decimal
        Get
            ' EvaluateAlias finds the alias by the property name passed as a string, so renaming
            ' the property also means changing this argument. When Uow.AplikaciaDataEcoSun is
            ' Nothing, the getter returns 0 without evaluating anything, even if matching items
            ' exist. If the evaluation itself yields Nothing, CType converts it to 0.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M2105"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' A new code needs a full copy of this block. The code literal in the alias and the property
    ''' name must be kept in step, and so must the DXDisplayName key and the EvaluateAlias argument.
    ''' A mismatch between these names makes the getter evaluate a different alias or none.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2200'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2200", "M2200 Prísp. na šport. činnosť dieťaťa"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2200 As Decimal
        Get
            ' When XPO criteria refer to this property, they are expanded from the alias
            ' expression and not run through this getter. So the Uow.AplikaciaDataEcoSun guard
            ' affects only in-memory reads.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M2200"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' The code test is exact string equality, so only items coded exactly 'M973' are counted.
    ''' Similar-looking codes are not picked up.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M973'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M973", "M973 Záväzok zamestnanca"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M973 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M973"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' M188, M2_188, M4_188, M5188 and M6_188 are distinct codes with their own properties. None of
    ''' these totals includes the amounts of another.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M188'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M188", "M188 Nepeňažné plnenie"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M188 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M188"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' M3_388 and M3_488 are summed separately. A combined figure would have to add the two
    ''' properties.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_388'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_388", "M3_388 Nep.príspevok na ubyt.(24mes)"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M3_388 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M3_388"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This differs from the M3_388 alias only in the code literal.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_488'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_488", "M3_488 Nep.príspevok na ubyt.(Do 24mes)"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M3_488 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M3_488"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' The result is the plain sum of stored item amounts. No limit or rate is applied here.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M5188'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M5188", "M5188 PHM nad rámec zákona"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M5188 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M5188"), Decimal))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_188'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_188", "M2_188 Nepeňažné plnenie VZ"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_188 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M2_188"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' The sum is taken from stored item amounts. No percentage is calculated in this class.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M6_188'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M6_188", "M6_188 Nep. plnenie 1% z OC auta"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M6_188 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M6_188"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This differs from M6_188 only in the code literal, and the two totals do not overlap.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M6_198'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M6_198", "M6_198 Nep. plnenie 0,5% z OC auta"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M6_198 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M6_198"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' Any cap on this amount would have to be enforced where the items are created. This sum adds
    ''' whatever Ciastka values exist.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4_188'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4_188", "M4_188 Nepeňažné plnenie (max.300€)"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M4_188 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M4_188"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' M2_2188 and M2_C2188 are independent sums. Neither is derived from the other in this class.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_2188'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_2188", "M2_2188 Navýšené nepeňažné plnenie"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_2188 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M2_2188"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This total counts only items coded exactly 'M2_C2188', not those coded 'M2_2188'.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_C2188'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_C2188", "M2_C2188 Čisté navýšené nep. plnenie"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_C2188 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M2_C2188"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This is the same per-record, per-month, per-year sum, keyed on 'M191'.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M191'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M191", "M191 Naturálna mzda"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M191 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M191"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This totals every M980 item of the record, whatever NaUcet holds. It is therefore the
    ''' reference figure for the two split totals that follow.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M980'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M980", "M980 Cestovný príkaz"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M980 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M980"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' The NaUcet test is made on this record's PracPomer.Parametre, not on each item. A record's
    ''' M980 amount therefore falls wholly into one split or the other. Example: the record has M980
    ''' items of 50 and 30, and NaUcet is False. Then M980Hotovost is 80, M980Ucet is 0 and M980 is
    ''' 80.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M980' and ^.PracPomer.Parametre.NaUcet<>True].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M980Hotovost", "M980 Cestovný príkaz hot."), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M980Hotovost As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M980Hotovost"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This is the counterpart of M980Hotovost, using =True instead of &lt;&gt;True. With NaUcet
    ''' True, the same 50 and 30 items give M980Ucet 80 and M980Hotovost 0.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M980' and ^.PracPomer.Parametre.NaUcet=True].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M980Ucet", "M980 Cestovný príkaz účet"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M980Ucet As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M980Ucet"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This sums items coded 'M985' for the same employment, month and year.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M985'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M985", "M985 Náklady pri domáckej práci"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M985 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M985"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' M2_701 and M2_702 are separate codes summed separately.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_701'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_701", "M2_701 Vreckové VZ SP+ZP"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_701 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M2_701"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This differs from M2_701 only in the code literal.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_702'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_702", "M2_702 Vreckové"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_702 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M2_702"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' M2_980 is not part of M980 or its split totals, because the code match is exact.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_980'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_980", "M2_980 Suma na prac. prostriedky"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_980 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M2_980"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This sums items coded 'M2_288'. The M3_288 items are kept out by the exact code match.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_288'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_288", "M2_288 Čiastka oslobodená od dane"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_288 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M2_288"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This is a plain sum with no adjustment, keyed on 'M3_288'.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_288'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_288", "M3_288 Príspevok zo SF na stravné"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M3_288 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M3_288"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' M3_308, M4_308 and M5_308 are three independent sums. Nothing here combines them into one
    ''' figure.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_308'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_308", "M3_308 Nárok na FP zamestnávateľ"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M3_308 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M3_308"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This differs from M3_308 only in the code literal.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4_308'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4_308", "M4_308 E-stravenka nárok zamestnávateľ"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M4_308 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M4_308"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This differs from M3_308 only in the code literal.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M5_308'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M5_308", "M5_308 Nárok stravné zamestnávateľ"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M5_308 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M5_308"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' The x_318 codes mirror the x_308 ones. Each is summed on its own, and no difference between
    ''' them is calculated here.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_318'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_318", "M3_318 Nárok na FP sociálny fond"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M3_318 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M3_318"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This differs from M3_318 only in the code literal.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4_318'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4_318", "M4_318 E-stravenka nárok SF"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M4_318 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M4_318"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This differs from M3_318 only in the code literal.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M5_318'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M5_318", "M5_318 Nárok  stravné SF"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M5_318 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M5_318"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' Item amounts enter the sum with their sign. Negative M3_990 items reduce the result and can
    ''' make it negative.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_990'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_990", "M3_990 Vyrovnanie fin. príspevku"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M3_990 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M3_990"), Decimal))
        End Get
    End Property

    ''' <summary>
    ''' This is the same pattern as M3_990, keyed on 'M4_990'. Its sign also follows the stored item
    ''' amounts.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4_990'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4_990", "M4_990 Vyrovnanie E-stravenka"), ShowInGrid>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M4_990 As Decimal
        Get
            ' This uses the same guard and Nothing-to-0 conversion as the other getters, with the
            ' alias looked up by the name "M4_990".
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, CType(EvaluateAlias("M4_990"), Decimal))
        End Get
    End Property

End Class
