' Partial part of the XPO-persisted tKarta class, built on XpoEcoSunStav. OcenFifoCenouVydaj
' prices each Vydaj item of one period by FIFO. It draws quantity from the items of the same
' collection in the order they appear there, and uses DajStavNaPolozkeFifo to find how much each
' item still has left. The period cost totals go into the tKartaFifo card, and each draw is logged
' as a tFifoPohyb. The other helpers roll period columns forward from the opening balances. The
' properties store card data, compute checks and balances through XPO persistent-alias
' expressions, convert the balance into other units, or sum the Stav of other cards with the same
' Katalog.
Option Strict On

Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering.Helpers

Partial Public Class tKarta : Inherits XpoEcoSunStav : Implements IOasisCeny

    ''' <summary>
    ''' NonPersistent members live only in memory for this object instance and never reach the
    ''' database.
    ''' </summary>
    <NonPersistent>
    Public NekontrolovatDispMail As Boolean = False

    <NonPersistent>
    Public ExceptionZapornyStav As Boolean = False

    Private _najCenaPovod As String = String.Empty

    Private _cenaSaMenila As Boolean = False

    <NonPersistent>
    Public ZHromadnejFunkcie As Boolean = False

    <NonPersistent>
    Private MenimCenuX As Boolean = False

    Private _konstanta As Integer = 0

    <NonPersistent>
    Public VyrobokPocetTemp As Integer = 0

    ''' <summary>
    ''' The unit of work passed here becomes the session that every query and every new object in
    ''' this class uses through Uow.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' FIFO order comes only from the order of Kolpoloziek, so the caller must sort it. Each
    ''' receipt's Vydaj column for this period is raised as it is used. A later issue in the same
    ''' loop therefore sees the smaller remainder. The method returns OK on every path.
    ''' </summary>
    Private Function OcenFifoCenouVydaj(ByVal Obdobie As Integer, ByRef Kolpoloziek As XPCollectionSun(Of tPolFS), ByRef FifoKarta As tKartaFifo, ByRef kolFifoPohyb As XPCollectionSun(Of tFifoPohyb)) As eVysledokPrepoctu

        ' Period columns are picked by a two-digit suffix, so Obdobie 3 gives VydajSumaExt03,
        ' VydajSumaInt03, Vydaj03 and Zapor03.
        Dim PoleSuma = $"VydajSumaExt{Right("00" & Obdobie.ToString, 2)}"
        Dim Suma As Decimal = 0
        
        Dim PoleSumaINT = $"VydajSumaInt{Right("00" & Obdobie.ToString, 2)}"
        Dim SumaINT As Decimal = 0
        
        Dim pole As String = String.Empty
        pole = $"Vydaj{Right("00" & Obdobie.ToString, 2)}"
        Dim PoleZapor = $"Zapor{Right("00" & Obdobie.ToString, 2)}"
                                                
        Dim VydajeLN As Decimal
        Dim FifoCena As Decimal
        Dim vystup As Decimal
        
        ' Suma and SumaINT add up over every matching issue of the period, so the card fields end
        ' up holding the period total, not the value of one item.
        For Each pol As tPolFS In Kolpoloziek
        
            If pol.Fifo.Vydaj > 0 And pol.DokladFS.ObdobieMesiac = Obdobie Then
            
                ' VydajeLN is the quantity still to be covered for this issue. It shrinks as
                ' receipts are used up.
                VydajeLN = pol.Fifo.Vydaj
                FifoCena = 0
                Dim polFifoVydaj As tPolFifo = pol.Fifo
                If polFifoVydaj Is Nothing Then polFifoVydaj = New tPolFifo(Uow)
                
                ' Every item is scanned, issues included. Only items whose remainder through this
                ' period is positive can give quantity.
                For Each polPrijem In Kolpoloziek
                
                    Dim polfifoPrijem As tPolFifo = polPrijem.Fifo
                    If polfifoPrijem Is Nothing Then polfifoPrijem = New tPolFifo(Uow)
                    vystup = DajStavNaPolozkeFifo(Obdobie, polfifoPrijem)
                    If vystup > 0 Then
                        Dim PrijmaZostatok As Decimal = 0
                        PrijmaZostatok = vystup - VydajeLN
                        ' If the receipt covers the rest of the demand, only VydajeLN is taken
                        ' from it and the scan stops. Otherwise its whole remainder is taken and
                        ' the scan moves on to the next item.
                        If PrijmaZostatok >= 0 Then
                            polfifoPrijem.SetMemberValue(pole, CDec(polfifoPrijem.GetMemberValue(pole)) + VydajeLN)
                            ' The unit cost is Cena_mj plus the item's ON1+ON2 spread over its
                            ' Prijem_mj. Example: 10 units are needed. Receipt A has 4 left at
                            ' Cena_mj 2 with ON 8 on 4 units, costing 4*2+8/4*4=16, so 6 remain.
                            ' Receipt B at Cena_mj 3 with no ON adds 6*3=18. The total is 34, and
                            ' with Vydaj_mj 10 that gives FifoCena 3.4.
                            FifoCena += VydajeLN * polPrijem.Cena_mj + (polPrijem.ON1 + polPrijem.ON2) / polPrijem.Prijem_mj * VydajeLN
                            
                            ' A tFifoPohyb still marked Nenapocitana is looked up for reuse. Only
                            ' when none is found is a new one created. It is then marked Z_vydaja
                            ' and linked to both items.
                            Dim polPohyb As tFifoPohyb = CType(kolFifoPohyb.NajdiObjekt(CriteriaOperator.Parse("Napocet=?", eNapocet.Nenapocitana)), tFifoPohyb)
                            If polPohyb Is Nothing Then polPohyb = New tFifoPohyb(Uow)
                            polPohyb.Napocet = eNapocet.Z_vydaja
                            polPohyb.PrisloZVydaja = polFifoVydaj
                            polPohyb.ZapisNaPrijem = polfifoPrijem
                            polPohyb.PocetMJ = VydajeLN
                            polPohyb.ObdobieMesiac = Obdobie
                            VydajeLN = 0
                            Exit For
                        ElseIf PrijmaZostatok < 0 Then
                            polfifoPrijem.SetMemberValue(pole, CDec(polfifoPrijem.GetMemberValue(pole)) + vystup)
                            FifoCena += (vystup * polPrijem.Cena_mj) + CDec((polPrijem.ON1 + polPrijem.ON2) / polPrijem.Prijem_mj * CDec(vystup))
                            VydajeLN = VydajeLN - vystup
                            
                            Dim polPohyb As tFifoPohyb = CType(kolFifoPohyb.NajdiObjekt(CriteriaOperator.Parse("Napocet=?", eNapocet.Nenapocitana)), tFifoPohyb)
                            If polPohyb Is Nothing Then polPohyb = New tFifoPohyb(Uow)
                            polPohyb.Napocet = eNapocet.Z_vydaja
                            polPohyb.PrisloZVydaja = polFifoVydaj
                            polPohyb.ZapisNaPrijem = polfifoPrijem
                            polPohyb.PocetMJ = vystup
                            polPohyb.ObdobieMesiac = Obdobie
                        End If
                    End If
                Next
                ' The stored FifoCena is the unit price: the total FIFO cost divided by the issue
                ' quantity in Vydaj_mj.
                pol.FifoCena = FifoCena / pol.Vydaj_mj
   
                ' Urcujem, do ktoreho stlpca sa ukladat stav na karte
                Select Case pol.DokladFS.Tpoh
                    ' PE and VE issues add to the external total, and PI and VI add to the
                    ' internal total. Any other Tpoh changes neither, although its FifoCena is
                    ' still set.
                    Case eTpoh.PE
                        Suma += FifoCena
                    Case eTpoh.VE
                        Suma += FifoCena
                        
                    Case eTpoh.PI
                        SumaINT += FifoCena
                    Case eTpoh.VI
                        SumaINT += FifoCena
                End Select
                ' The fields are set, not added to, so they are replaced with the running totals
                ' on each pass.
                FifoKarta.SetMemberValue(PoleSuma, Suma)
                FifoKarta.SetMemberValue(PoleSumaINT, SumaINT)
                                
                ' A leftover VydajeLN means the receipts ran out. The uncovered quantity is added
                ' to the issue's Zapor column for this period.
                If VydajeLN > 0 Then
                    polFifoVydaj.SetMemberValue(PoleZapor, CDec(polFifoVydaj.GetMemberValue(PoleZapor)) + VydajeLN)
                End If
                
            End If
        Next
                
        Return eVysledokPrepoctu.OK
        
    End Function

    ''' <summary>
    ''' Returns the item's Prijem minus its Vydaj columns for periods 1 through Obdobie. For
    ''' example, Prijem 10 with Vydaj01=3 and Vydaj02=2 gives 5 at Obdobie 2. Obdobie 0 or less
    ''' returns Prijem unchanged.
    ''' </summary>
    Private Function DajStavNaPolozkeFifo(ByVal Obdobie As Integer, ByVal polfifo As tPolFifo) As Decimal
        Dim vystup As Decimal = polfifo.Prijem
        Dim pole As String
        For j = 1 To Obdobie
            pole = $"Vydaj{Right("00" & j.ToString, 2)}"
            vystup -= CType(polfifo.GetMemberValue(pole), Decimal)
        Next
        Return vystup
    End Function

    ''' <summary>
    ''' Quantity balance of the FIFO card at the end of Obdobie: Stav00 plus the external and
    ''' internal Prijem columns minus the external and internal Vydaj columns of each period from 1
    ''' on.
    ''' </summary>
    Private Function DajStavNaKarteFifo(ByVal Obdobie As Integer, ByRef fifo As tKartaFifo) As Decimal
        Dim vystup As Decimal = fifo.Stav00
        Dim PoleVydajExt As String
        Dim PolePrijemExt As String
        Dim PoleVydajInt As String
        Dim PolePrijemInt As String

        For j = 1 To Obdobie
            PolePrijemExt = $"PrijemExt{Right("00" & j.ToString, 2)}"
            PolePrijemInt = $"PrijemInt{Right("00" & j.ToString, 2)}"
            PoleVydajExt = $"VydajExt{Right("00" & j.ToString, 2)}"
            PoleVydajInt = $"VydajInt{Right("00" & j.ToString, 2)}"
            vystup += CType(fifo.GetMemberValue(PolePrijemExt), Decimal)
            vystup += CType(fifo.GetMemberValue(PolePrijemInt), Decimal)
            vystup -= CType(fifo.GetMemberValue(PoleVydajExt), Decimal)
            vystup -= CType(fifo.GetMemberValue(PoleVydajInt), Decimal)
        Next
        Return vystup
    End Function

    ''' <summary>
    ''' Value balance at the end of Obdobie: StavSuma00 plus the PrijemSuma and ON columns, minus
    ''' the VydajSuma and ZaporSuma columns, for each period 1..Obdobie.
    ''' </summary>
    Private Function DajSumaStavNaKarteFifo(ByVal Obdobie As Integer, ByRef fifo As tKartaFifo) As Decimal
        Dim vystup As Decimal = fifo.StavSuma00
        Dim PoleVydajSumaExt As String
        Dim PoleON As String
        Dim PolePrijemSumaExt As String
        Dim PoleVydajSumaInt As String
        Dim PolePrijemSumaInt As String
        Dim PoleZapor As String

        For j = 1 To Obdobie
            PolePrijemSumaExt = $"PrijemSumaExt{Right("00" & j.ToString, 2)}"
            PoleON = $"ON{Right("00" & j.ToString, 2)}"
            PolePrijemSumaInt = $"PrijemSumaInt{Right("00" & j.ToString, 2)}"
            PoleVydajSumaExt = $"VydajSumaExt{Right("00" & j.ToString, 2)}"
            PoleVydajSumaInt = $"VydajSumaInt{Right("00" & j.ToString, 2)}"
            PoleZapor = $"ZaporSuma{Right("00" & j.ToString, 2)}"
            vystup += CType(fifo.GetMemberValue(PolePrijemSumaExt), Decimal)
            vystup += CType(fifo.GetMemberValue(PoleON), Decimal)
            vystup += CType(fifo.GetMemberValue(PolePrijemSumaInt), Decimal)
            vystup -= CType(fifo.GetMemberValue(PoleVydajSumaExt), Decimal)
            vystup -= CType(fifo.GetMemberValue(PoleVydajSumaInt), Decimal)
            vystup -= CType(fifo.GetMemberValue(PoleZapor), Decimal)
        Next
        Return vystup
    End Function

#Region "Implementovane vlastnosti"
    ''' <summary>
    ''' Satisfies the base class by exposing the card's own Katalog.
    ''' </summary>
    Public Overrides ReadOnly Property GetKatalog As tKatalog
        Get
            Return Katalog
        End Get
    End Property
#End Region

#Region "Vlastnosti vztahov na ine tabulky"
#End Region

#Region "Definicie vztahov medzi tabulkami"
#End Region

#Region "Ulozene vlastnosti"
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Nazov", "Názov *")>
    <Indexed>
    <Size(250)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the value in the backing field and raises XPO change
            ' notification, so the object is marked modified for saving.
            SetPropertyValue(Of String)(NameOf(tKarta.Nazov), _nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KatalogoveCislo", "Katalógové číslo *")>
    <Indexed>
    Public Property KatalogoveCislo As String
        Get
            Return _katalogoveCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(KatalogoveCislo), _katalogoveCislo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Cislo", "Číslo *")>
    <Indexed>
    Public Property Cislo As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "EAN", "EAN *")>
    <Indexed>
    Public Property EAN As String
        Get
            Return _EAN
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(tKarta.EAN), _EAN, value)
        End Set
    End Property

    <ShowInGrid(InGrid.True)>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "ServisnaSprava", "Servisná správa")>
    Public Property ServisnaSprava As String
        Get
            Return _servisnaSprava
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(ServisnaSprava), _servisnaSprava, value)
        End Set
    End Property

#End Region

#Region "Nemenené vlastnosti"
    ''' <summary>
    ''' Evaluated by XPO: Stav00 plus Prijem_mj-Vydaj_mj over this card's tPolFS rows whose document
    ''' has DL true and a date before the value of the custom function stavkdatumu. IsNull turns an
    ''' empty sum into 0.
    ''' </summary>
    <PersistentAlias("Stav00 + IsNull([<" & NameOf(tPolFS) & ">][^.Oid = SkladKarta and DokladFS.DL=true and GetDate(DokladFS.Datum) < Custom('stavkdatumu',GetDate(DokladFS.Datum))].Sum(Prijem_mj-Vydaj_mj),0)")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "StavKDatumu", "Stav k dátumu")>
    Public ReadOnly Property StavKDatumu As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(StavKDatumu)))
        End Get
    End Property

    <PersistentAlias("Stav/PredajZaPosledneDni")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Obratka", "Obrátka")>
    Public ReadOnly Property Obratka As Decimal
        Get
            ' Guards the alias's division. With no sales in the period it returns Nothing, which
            ' as a Decimal is 0.
            If PredajZaPosledneDni = 0 Then Return Nothing
            Return CDec(EvaluateAlias(NameOf(Obratka)))
        End Get
    End Property

    ''' <summary>
    ''' Sums Prijem_mj of this card's tVyrobnyPrikazPol rows whose VyrobnyPrikaz.Stav is null or
    ''' anything other than 'V'.
    ''' </summary>
    <PersistentAlias("[<" & NameOf(tVyrobnyPrikazPol) & ">][^.Oid = SkladKarta and (isnull(VyrobnyPrikaz.Stav) or VyrobnyPrikaz.Stav<>'V')].Sum(Prijem_mj)")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NaNevybavenychVP", "Na nevybavených VP")>
    Public ReadOnly Property NaNevybavenychVP As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(NaNevybavenychVP)))
        End Get
    End Property

    ''' <summary>
    ''' For a Katalog with MaSarze, the result is 'OK' in two cases: the tKartaStavSarza rows'
    ''' Stav12 sum equals the card's Stav12, or there are no such rows and Stav12 is 0. Otherwise it
    ''' is 'Chybný stav'. A Katalog without MaSarze gives 'Bez šarží'.
    ''' </summary>
    <PersistentAlias("iif(Katalog.MaSarze, iif(([<" _
                     & NameOf(tKartaStavSarza) _
                     & ">][^.Oid = Karta].Sum(Stav12) = Stav12) Or ((Not [<" _
                     & NameOf(tKartaStavSarza) _
                     & ">][^.Oid = Karta].Exists) And (Stav12 = 0)), 'OK', 'Chybný stav'), 'Bez šarží')")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "KontrolaSarzi", "Kontrola šarží")>
    Public ReadOnly Property KontrolaSarzi As String
        Get
            
            Return CStr(EvaluateAlias(NameOf(KontrolaSarzi)))
        End Get
    End Property

    ''' <summary>
    ''' Same check as KontrolaSarzi against the tKartaStavPozicia rows, but applied to every card
    ''' whatever its Katalog.
    ''' </summary>
    <PersistentAlias("iif(([<" _
                     & NameOf(tKartaStavPozicia) _
                     & ">][^.Oid = Karta].Sum(Stav12) = Stav12) Or ((Not [<" _
                     & NameOf(tKartaStavPozicia) _
                     & ">][^.Oid = Karta].Exists) And (Stav12 = 0)), 'OK', 'Chybný stav')")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "KontrolaSkladovychPozicii", "Kontrola skl.pozícií")>
    Public ReadOnly Property KontrolaSkladovychPozicii As String
        Get
            Return CStr(EvaluateAlias(NameOf(KontrolaSkladovychPozicii)))
        End Get
    End Property

    ''' <summary>
    ''' The Indexed attribute defines a unique index over Sklad and Katalog together, so the
    ''' database refuses a second card for the same pair.
    ''' </summary>
    <GroupField("Systémové polia")>
    <Indexed("Sklad;Katalog", Unique:=True, Name:="UniqueSkladKatalog")>
    <Size(38)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "UniqueSkladKatalog", "UniqueSkladKatalog")>
    Public Property UniqueSkladKatalog As String
        Get
            Return _UniqueSkladKatalog
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(UniqueSkladKatalog), _UniqueSkladKatalog, value)
        End Set
    End Property

    <ShowInGrid(InGrid.False)>
    <GroupField("Aktuálne hodnoty v období|Hodnoty")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSklad", "Výdaj za obdobie *")>
    Public ReadOnly Property VydajSklad As Decimal
        Get
            ' Both period values come from the base DajStlpecZaObdobie, selected by the property's
            ' name.
            Return DajStlpecZaObdobie(NameOf(VydajSklad))
        End Get
    End Property

    <ShowInGrid(InGrid.False)>
    <GroupField("Aktuálne hodnoty v období|Hodnoty")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSklad", "Príjem za obdobie *")>
    Public ReadOnly Property PrijemSklad As Decimal
        Get
            Return DajStlpecZaObdobie(NameOf(PrijemSklad))
        End Get
    End Property

    <ShowInGrid(InGrid.False)>
    <GroupField("Aktuálne hodnoty v období|MJ")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "StavVPrijmovaMJ", "Stav v príjmovej MJ")>
    Public ReadOnly Property StavVPrijmovaMJ As Decimal
        Get
            ' Without a Katalog or the unit set on it, 0 is returned. Otherwise Stav is converted
            ' through that unit's PrepocitajMJ.
            If Katalog?.PrijmovaMJ Is Nothing Then Return Nothing
            Return Katalog.PrijmovaMJ.PrepocitajMJ(Stav, True)
        End Get
    End Property

    <ShowInGrid(InGrid.False)>
    <GroupField("Aktuálne hodnoty v období|MJ")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "StavVoVydajovaMJ", "Stav vo výdajovej MJ")>
    Public ReadOnly Property StavVoVydajovaMJ As Decimal
        Get
            If Katalog?.VydajovaMJ Is Nothing Then Return Nothing
            Return Katalog.VydajovaMJ.PrepocitajMJ(Stav, True)
        End Get
    End Property

    <ShowInGrid(InGrid.False)>
    <GroupField("Aktuálne hodnoty v období|MJ")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "DispoStavVPrijmovaMJ", "Disponibilný stav v príjmovej MJ")>
    Public ReadOnly Property DispoStavVPrijmovaMJ As Decimal
        Get
            If Katalog?.PrijmovaMJ Is Nothing Then Return Nothing
            ' Same conversion as above, but applied to DisponibilnyStav instead of Stav.
            Return Katalog.PrijmovaMJ.PrepocitajMJ(DisponibilnyStav, True)
        End Get
    End Property

    <ShowInGrid(InGrid.False)>
    <GroupField("Aktuálne hodnoty v období|MJ")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "DispoStavVoVydajovaMJ", "Disponibilný stav vo výdajovej MJ")>
    Public ReadOnly Property DispoStavVoVydajovaMJ As Decimal
        Get
            If Katalog?.VydajovaMJ Is Nothing Then Return Nothing
            Return Katalog.VydajovaMJ.PrepocitajMJ(DisponibilnyStav, True)
        End Get
    End Property

    <ShowInGrid(InGrid.False)>
    <GroupField("Aktuálne hodnoty v období|MJ")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "StavNaVybranychSkladoch", "Stav na vybraných skladoch")>
    Public ReadOnly Property StavNaVybranychSkladoch As Decimal
        Get
            ' The setting holds warehouse numbers separated by semicolons, so "01;03" becomes
            ' ["01","03"]. If the setting is Nothing, the conditional Split yields Nothing and the
            ' property returns 0.
            Dim evk As List(Of String) = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.SkladyPreZobrazenieStavuVGride?.Split(";"c).ToList
            If evk Is Nothing OrElse evk.Count = 0 Then Return Nothing
            ' Sums Stav of every card with the same Katalog in the listed warehouses. This card
            ' counts too if its own Sklad is listed.
            Return CDec((From s As tKarta In New XPQuery(Of tKarta)(Uow)
                        Where s.Katalog Is Me.Katalog AndAlso evk.Contains(s.Sklad.Cislo)
                        Select s.Stav).Sum)
        End Get
    End Property

    <ShowInGrid(InGrid.False)>
    <GroupField("Aktuálne hodnoty v období|MJ")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "StavNaMojomACentralnomSklade", "Stav na mojom a centrálnom sklade")>
    Public ReadOnly Property StavNaMojomACentralnomSklade As Decimal
        Get
            ' Collects the numbers of all warehouses flagged SkladCentraly.
            Dim evc As List(Of String) = (From x As tSklad In New XPQuery(Of tSklad)(Uow)
                                          Where x.SkladCentraly
                                          Select x.Cislo)?.ToList
            Dim ss As String = Uow.AplikaciaDataEcoSun.Nastavenia.PocitacShop.SkladPredvoleny
            Dim evm As New List(Of String)
            If evc IsNot Nothing Then evm.AddRange(evc)
            ' The computer's default warehouse is added only when set. If neither source gives a
            ' number, 0 is returned.
            If ss.IsNotEmpty Then evm.Add(ss)
            If evm Is Nothing OrElse evm.Count = 0 Then Return Nothing
            ' Sums Stav over cards sharing this Katalog whose warehouse is in the combined list.
            Return CDec((From s As tKarta In New XPQuery(Of tKarta)(Uow)
                        Where s.Katalog Is Me.Katalog AndAlso evm.Contains(s.Sklad.Cislo)
                        Select s.Stav).Sum)
        End Get
    End Property

#End Region

#Region "Implementacia IOasisImport"
#End Region

End Class
