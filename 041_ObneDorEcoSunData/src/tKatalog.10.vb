' Extends the catalogue item with three non-stored selling-price properties, a twelve-month
' average-price recalculation, helpers that build category path strings, and thirteen stored
' decimal properties. The price properties pass the item to a CenyNaKarte object fetched from the
' unit of work's PomocnyObjekt, and return 0 when none is attached. PrepocetPriemCeny first fills
' the month-00 derived values, then walks months 1 to 12 in order. Each month reads the previous
' month's members by name and writes its own, so every later month depends on the earlier ones.
' For variant items it also copies prices to, or triggers a recalculation of, the parent summary
' item.
Imports System.ComponentModel
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tKatalog
    Inherits XpoEcoSunStav

#Region "Platne ceny"

    ''' <summary>
    ''' The value is not stored and is recomputed on every read from whatever CenyNaKarte object is
    ''' current. With no such object it shows 0 rather than failing.
    ''' </summary>
    <NonPersistent>
    <ShowInGrid(InGrid.Ano)>
    <FormatField(eFormatField.Cena)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PlatnaCena", "Predajná cena")>
    Public ReadOnly Property PlatnaCena As Decimal
        Get
            Return DajPlatnuCenu()
        End Get
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.Ano)>
    <FormatField(eFormatField.Cena)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PlatnaCenaSDPH", "Predajná cena s DPH")>
    Public ReadOnly Property PlatnaCenaSDPH As Decimal
        Get
            Return DajPlatnuCenuS()
        End Get
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.Ano)>
    <FormatField(eFormatField.Cena)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PlatnaCenaBezDPH", "Predajná cena bez DPH")>
    Public ReadOnly Property PlatnaCenaBezDPH As Decimal
        Get
            Return DajPlatnuCenuBez()
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing in three cases: the unit of work is disposed, checking its disposed state
    ''' throws, or PomocnyObjekt is missing or of another type. Nothing is cached, so each read
    ''' evaluates these checks again.
    ''' </summary>
    Public ReadOnly Property ParametrePreCeny As CenyNaKarte
        Get
            Dim tCeny As CenyNaKarte = Nothing
            Try
                If Uow.IsDisposed Then
                    Return Nothing
                End If
            Catch ex As Exception
                Return Nothing
            End Try
            If Uow.PomocnyObjekt IsNot Nothing AndAlso TypeOf Uow.PomocnyObjekt Is CenyNaKarte Then
                tCeny = CType(Uow.PomocnyObjekt, CenyNaKarte)
            End If
            Return tCeny
        End Get
    End Property

    Private Function DajPlatnuCenu() As Decimal
        Dim tCena As Decimal = 0
        ' The property is read twice here, once for the test and once for the call, and each read
        ' repeats the unit-of-work checks.
        If ParametrePreCeny IsNot Nothing Then tCena = ParametrePreCeny.DajPlatnuCenu(Me)
        Return tCena
    End Function

    Private Function DajPlatnuCenuBez() As Decimal
        Dim tCena As Decimal = 0
        If ParametrePreCeny IsNot Nothing Then tCena = ParametrePreCeny.DajPlatnuCenuBez(Me)
        Return tCena
    End Function

    Private Function DajPlatnuCenuS() As Decimal
        Dim tCena As Decimal = 0
        If ParametrePreCeny IsNot Nothing Then tCena = ParametrePreCeny.DajPlatnuCenuS(Me)
        Return tCena
    End Function

#End Region

#Region "Preplocitava na priem cenu"

    ''' <summary>
    ''' Computes, for each month 1 to 12, a stock figure and a weighted average price, with and
    ''' without ON. It also derives values into A_Hodnota, B_Hodnota and Marza. Results are written
    ''' into the Stav, CenaPriem, CenaPriemBezON, A_Hodnota, B_Hodnota and Marza members for that
    ''' month. The result is OK on every path through the method.
    ''' </summary>
    Function PrepocetPriemCeny() As eVysledokPrepoctu

        Dim pl As Boolean = False     'Prepocitava aj polozky na priem cene ktore boli v predoslom mesiaci zaporne
        ' Both switches depend only on whether these files exist, resolved relative to the
        ' process's current directory. They change how negative or zero stock carries into the
        ' next month.
        Dim bOSL As Boolean = IO.File.Exists("set352.dat")
        Dim bBezPoistnehoPlnenia As Boolean = IO.File.Exists("set354.dat")     'Prepocet na priem. cenu bez poistneho plnenia
        Dim tS0 As Decimal = 0          'Stav
        Dim tZ As Decimal = 0           'Hodnota s ON
        Dim tMnozstvo As Decimal = 0    'Mnozstvo pre vypocet ceny
        Dim tCena As Decimal = 0        'Priemerna cena
        Dim tHodnota As Decimal = 0     'Hodnota bez ON
        Dim tCenaBezON As Decimal = 0   'Priemerna cena bez ON
        Dim tA As Decimal = 0
        Dim tTrzba As Decimal = 0
        Dim tMarza As Decimal = 0

        Dim vPrS0 As String      'Predchadzajuci
        Dim vS0 As String
        Dim vPE As String
        Dim vVE As String
        Dim vVI As String
        Dim vPI As String
        Dim vPIOPU As String
        Dim vSumaPE As String
        Dim vSumaPIOP As String
        Dim vON As String
        Dim vPrZ As String       'Predchadzajuci
        Dim vZ As String         'aktualna priem cena
        Dim vBackupBezPoist As String    'Predchadzajuci k vBezPoistella
        Dim vBezPoistella As String      'aktualna cena bez ON
        Dim vCenaHodnota As String
        Dim vCenaHodnotaB As String
        Dim vPrCenaHodnota As String      'Predchadzajuci
        Dim vMarza As String
        Dim vTrzba As String

        ' Indexes 0 to 12 hold the running stock carried from month to month. This array is
        ' consulted only when one of the two file switches is set.
        Dim arrPociatkoveStavy(12) As Decimal

        ' Must run before the loop, because month 1 reads CenaPriemBezON00 and A_Hodnota00 as its
        ' "previous" values.
        NapocitajPociatocneStavy()

        ' Vyplnime pomocne pole pociatocnymi stavmi
        If bOSL Or bBezPoistnehoPlnenia Then
            ' A negative opening stock is treated as zero for the carried running stock.
            arrPociatkoveStavy(0) = Stav00
            If Stav00 <= 0 Then
                arrPociatkoveStavy(0) = 0
            End If
        End If

        Dim tPrS0 As Decimal
        For iMes As Integer = 1 To 12
            ' Member names are built by zero-padding the month. For iMes = 1 the previous name is
            ' "Stav00" and the current one is "Stav01". For iMes = 10, Right("0010", 2) gives
            ' "10".
            vPrS0 = String.Format("Stav{0}", Right("00" & (iMes - 1).ToString(), 2))
            vS0 = String.Format("Stav{0}", Right("00" & iMes.ToString(), 2))
            vPE = String.Format("PE{0}", Right("00" & iMes.ToString(), 2))
            vPIOPU = String.Format("PIOP{0}", Right("00" & iMes.ToString(), 2))
            vVE = String.Format("VE{0}", Right("00" & iMes.ToString(), 2))
            vVI = String.Format("VI{0}", Right("00" & iMes.ToString(), 2))
            vPI = String.Format("PI{0}", Right("00" & iMes.ToString(), 2))

            vON = String.Format("ON{0}", Right("00" & iMes.ToString(), 2))

            vSumaPE = String.Format("SumaPE{0}", Right("00" & iMes.ToString(), 2))
            vSumaPIOP = String.Format("SumaPIOP{0}", Right("00" & iMes.ToString(), 2))

            vZ = String.Format("CenaPriem{0}", Right("00" & iMes.ToString(), 2))
            vPrZ = String.Format("CenaPriem{0}", Right("00" & (iMes - 1).ToString(), 2))
            vBezPoistella = String.Format("CenaPriemBezON{0}", Right("00" & iMes.ToString(), 2))
            vBackupBezPoist = String.Format("CenaPriemBezON{0}", Right("00" & (iMes - 1).ToString(), 2))

            vCenaHodnota = String.Format("A_Hodnota{0}", Right("00" & iMes.ToString(), 2))
            vCenaHodnotaB = String.Format("B_Hodnota{0}", Right("00" & iMes.ToString(), 2))

            vPrCenaHodnota = String.Format("A_Hodnota{0}", Right("00" & (iMes - 1).ToString(), 2))

            vMarza = String.Format("Marza{0}", Right("00" & iMes.ToString(), 2))
            vTrzba = String.Format("Trzba{0}", Right("00" & iMes.ToString(), 2))

            tPrS0 = CDec(Me.GetMemberValue(vPrS0))

            'teraz zapocita aj pociatocne stavy.
            If bOSL Or bBezPoistnehoPlnenia Then
                ' With a switch set, the carried value from the array replaces the stored one.
                ' That value may have been clamped or zeroed in an earlier month.
                tPrS0 = arrPociatkoveStavy(iMes - 1)
            End If

            ' Example: previous stock 10, PE 5, PI 0, PIOP 2, VE 3, VI 1 gives 10 + 5 + 0 + 2 - 3
            ' - 1 = 13.
            tS0 = tPrS0 + CDec(Me.GetMemberValue(vPE)) + CDec(Me.GetMemberValue(vPI)) + CDec(Me.GetMemberValue(vPIOPU)) - CDec(Me.GetMemberValue(vVE)) - CDec(Me.GetMemberValue(vVI))

            ' Written straight away, so the next iteration's read of its previous Stav sees this
            ' new value.
            Me.SetMemberValue(vS0, tS0)

            ' This test reads the stored previous Stav, not tPrS0. When that stock is zero or
            ' negative, the old average is ignored and the price is built only from this month's
            ' receipts.
            If CDec(Me.GetMemberValue(vPrS0)) <= 0 Then
                If (CDec(Me.GetMemberValue(vPE)) + CDec(Me.GetMemberValue(vSumaPIOP))) > 0 Then
                    tZ = CDec(Me.GetMemberValue(vSumaPE)) + CDec(Me.GetMemberValue(vON)) + CDec(Me.GetMemberValue(vSumaPIOP))
                    tHodnota = CDec(Me.GetMemberValue(vSumaPE)) + CDec(Me.GetMemberValue(vSumaPIOP))
                    tMnozstvo = CDec(Me.GetMemberValue(vPE)) + CDec(Me.GetMemberValue(vPIOPU))
                Else
                    tZ = 0
                    tMnozstvo = 0
                    If bBezPoistnehoPlnenia Then
                        'Prepocet bez poistneho plnenia
                        tMnozstvo = CDec(Me.GetMemberValue(vPE)) + CDec(Me.GetMemberValue(vPIOPU))
                    End If
                End If
            Else
                ' Weighted average over old stock and new receipts. Example: previous price 2,
                ' previous stock 10, SumaPE 30, ON 0, SumaPIOP 0, PE 10, PIOP 0. That gives tZ =
                ' 50 and tMnozstvo = 20, so tCena = 2.5.
                tZ = (CDec(Me.GetMemberValue(vPrZ)) * CDec(Me.GetMemberValue(vPrS0))) + CDec(Me.GetMemberValue(vSumaPE)) + CDec(Me.GetMemberValue(vON)) + CDec(Me.GetMemberValue(vSumaPIOP))
                tHodnota = (CDec(Me.GetMemberValue(vBackupBezPoist)) * CDec(Me.GetMemberValue(vPrS0))) + CDec(Me.GetMemberValue(vSumaPE)) + CDec(Me.GetMemberValue(vSumaPIOP))
                tMnozstvo = CDec(Me.GetMemberValue(vPrS0)) + CDec(Me.GetMemberValue(vPE)) + CDec(Me.GetMemberValue(vPIOPU))
            End If

            ' A zero quantity carries the previous month's prices forward and avoids dividing by
            ' zero.
            If tMnozstvo = 0 Then
                tCena = CDec(Me.GetMemberValue(vPrZ))
                tCenaBezON = CDec(Me.GetMemberValue(vBackupBezPoist))
            Else
                tCena = tZ / tMnozstvo
                tCenaBezON = tHodnota / tMnozstvo
            End If

            arrPociatkoveStavy(iMes) = tS0

            ' Under the bOSL switch, a zero or negative quantity zeroes both prices. It also
            ' resets the carried stock, so the next month starts from 0.
            If tMnozstvo <= 0 Then
                If bOSL Then
                    tCena = 0
                    tCenaBezON = 0
                    arrPociatkoveStavy(iMes) = 0
                End If
            End If

            If pl And bBezPoistnehoPlnenia Then
                If tS0 = 0 Then
                    tCena = CDec(Me.GetMemberValue(vPrZ))
                    tCenaBezON = CDec(Me.GetMemberValue(vBackupBezPoist))
                ElseIf tZ = 0 Then
                    tCena = 0
                    tCenaBezON = 0
                End If
                If arrPociatkoveStavy(iMes - 1) < 0 Then
                    If CDec(Me.GetMemberValue(vPE)) > 0 Then
                        tZ = CDec(Me.GetMemberValue(vSumaPE)) + CDec(Me.GetMemberValue(vON)) + CDec(Me.GetMemberValue(vSumaPIOP))
                        tHodnota = CDec(Me.GetMemberValue(vSumaPE)) + CDec(Me.GetMemberValue(vSumaPIOP))
                        tMnozstvo = CDec(Me.GetMemberValue(vPE)) + CDec(Me.GetMemberValue(vPIOPU))
                        tCena = tZ / tMnozstvo
                        tCenaBezON = tHodnota / tMnozstvo
                        arrPociatkoveStavy(iMes) = tS0
                    Else
                        arrPociatkoveStavy(iMes) = 0
                    End If
                End If
            End If

            Me.SetMemberValue(vZ, tCena)
            Me.SetMemberValue(vBezPoistella, tCenaBezON)

            ' Only the stored prices are zeroed for non-stock items whose group does not allow
            ' averaging. The local tCena keeps its computed value and is still used for A_Hodnota,
            ' B_Hodnota and Marza below.
            If Me.Charakter = eCharakterKarty.Neskladová Then
                If Me.KartaSkupina Is Nothing OrElse (Not Me.KartaSkupina.PocitatPriemCenuNesklad) Then
                    Me.SetMemberValue(vZ, 0D)
                    Me.SetMemberValue(vBezPoistella, 0D)
                End If
            End If

            ' A_Hodnota is this month's stock times the price. Example: 13 × 2.5 = 32.5.
            tA = tS0 * tCena
            Me.SetMemberValue(vCenaHodnota, tA)

            ' Adds to the previous month's A_Hodnota the receipt values SumaPE + ON + SumaPIOP,
            ' plus tCena times (PI - VE - VI).
            tTrzba = CDec(Me.GetMemberValue(vSumaPE)) + CDec(Me.GetMemberValue(vON)) + CDec(Me.GetMemberValue(vSumaPIOP)) + (tCena * (CDec(Me.GetMemberValue(vPI)) - CDec(Me.GetMemberValue(vVE)) - CDec(Me.GetMemberValue(vVI))))
            Me.SetMemberValue(vCenaHodnotaB, CDec(Me.GetMemberValue(vPrCenaHodnota)) + tTrzba)

            ' Marza is the stored Trzba for the month minus the VE quantity valued at this month's
            ' average price.
            tMarza = CDec(Me.GetMemberValue(vTrzba)) - (CDec(Me.GetMemberValue(vVE)) * tCena)
            Me.SetMemberValue(vMarza, tMarza)

        Next

        ' For a summary item, its monthly prices are overwritten with those of the variant whose
        ' CenaPriem00 to CenaPriem12 add up to the most. For a variant, the parent is
        ' recalculated, which in turn copies from its highest-summing variant.
        If Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVarianty Then
            If VariantTyp = eVariantTyp.Sumarny Then
                ' On equal sums, OrderByDescending keeps the original order, so the first such
                ' variant wins. With no variants, FirstOrDefault yields Nothing and no copying
                ' happens.
                Dim tVariantMax = Varianty.Cast(Of tKatalog)().OrderByDescending(Function(x) x.CenaPriem00 + x.CenaPriem01 + x.CenaPriem02 + x.CenaPriem03 + x.CenaPriem04 + x.CenaPriem05 + x.CenaPriem06 + x.CenaPriem07 + x.CenaPriem08 + x.CenaPriem09 + x.CenaPriem10 + x.CenaPriem11 + x.CenaPriem12).FirstOrDefault()
                If tVariantMax IsNot Nothing Then
                    Me.ZapisPriemCenuNaVariantRodica(tVariantMax)
                End If
            ElseIf (VariantTyp = eVariantTyp.[Variant]) Then
                If VariantRodic IsNot Nothing Then
                    VariantRodic.PrepocetPriemCeny()
                End If
            End If
        End If

        Return eVysledokPrepoctu.OK

    End Function

    ''' <summary>
    ''' Finds the node by oid and climbs Rodic to the root, inserting each Nazov at the front. A
    ''' root A with child B and grandchild C yields "A-B-C". An unknown oid gives an empty string.
    ''' </summary>
    Function DajCeluCestu(oid As Guid, allNodes As List(Of tKategorieStrom)) As String

        Dim sNode = allNodes.FirstOrDefault(Function(x) x.Oid = oid)
        Dim cestaList As New List(Of String)

        While sNode IsNot Nothing
            cestaList.Insert(0, sNode.Nazov)  'musim to dat od rootu
            sNode = sNode.Rodic
        End While
        Return String.Join("-", cestaList)

    End Function

    ''' <summary>
    ''' Builds a root-first path for every known oid and skips unknown ones. It then drops any path
    ''' that occurs as a substring of another path. Example: "A-B" and "A-B-C" give "A-B-C". The
    ''' surviving paths are joined with "; ".
    ''' </summary>
    Private Function DajCestyZMarknutichListovKuParentovi(oidList As List(Of Guid), vsetkyNodes As List(Of tKategorieStrom)) As String

        ' Oids must be unique here, because ToDictionary throws ArgumentException on a duplicate
        ' key.
        Dim nodeDict = vsetkyNodes.ToDictionary(Function(n) n.Oid)
        Dim vyslednecesty As New List(Of String)

        For Each oid As Guid In oidList
            If Not nodeDict.ContainsKey(oid) Then Continue For

            Dim cestaList As New List(Of String)
            Dim aktualnyNode = nodeDict(oid)

            ' Zlozit z daneho oid cestu a parentov
            While aktualnyNode IsNot Nothing
                cestaList.Add(aktualnyNode.Nazov)
                aktualnyNode = aktualnyNode.Rodic
            End While

            ' Cesta ma byt od rootu ku detailu
            cestaList.Reverse()

            Dim vyslednaCesta = String.Join("-", cestaList)
            vyslednecesty.Add(vyslednaCesta)

        Next

        ' Walking backwards lets RemoveAt drop entry i without shifting entries still to be
        ' visited. Two identical paths collapse to one, because the later copy is removed while
        ' the earlier survives once it stands alone.
        For i As Integer = vyslednecesty.Count - 1 To 0 Step -1
            Dim vyhladanecesty = vyslednecesty(i)
            For j As Integer = 0 To vyslednecesty.Count - 1
                If i = j Then Continue For

                'ak je cesta i podretazcom cesty v j potom i zmaz
                If vyslednecesty(j).Contains(vyhladanecesty) Then
                    vyslednecesty.RemoveAt(i)
                    Exit For
                End If
            Next
        Next

        Return String.Join("; ", vyslednecesty)

    End Function

    ''' <summary>
    ''' Turns the semicolon-separated CheckedOid text into category paths. It returns an empty
    ''' string when the text is blank or the unit of work is saving objects.
    ''' </summary>
    Private Function SpojCestyKategorii() As String

        Dim vsetkyCesty As String = ""

        If Not String.IsNullOrWhiteSpace(Me.CheckedOid) Then

            ' Tokens are trimmed and any that do not parse as a Guid are dropped. " g1; x;g2"
            ' yields g1 and g2.
            Dim vstupneOid = Me.CheckedOid.Split(";"c).Where(Function(s) Guid.TryParse(s.Trim(), Nothing)).Select(Function(s) Guid.Parse(s.Trim())).ToList()

            If Not Uow.IsObjectsSaving Then
                ' Loads every tKategorieStrom node, so the parent chains can be walked in memory.
                Dim vsetkyNodes = (From k In Uow.Query(Of tKategorieStrom)() Select k).ToList()
                vsetkyCesty = DajCestyZMarknutichListovKuParentovi(vstupneOid, vsetkyNodes)
            End If
        End If

        Return vsetkyCesty

    End Function

    ''' <summary>
    ''' Copies only the thirteen CenaPriem values; the CenaPriemBezON values and stocks stay as this
    ''' item computed them.
    ''' </summary>
    Private Sub ZapisPriemCenuNaVariantRodica(variantMax As tKatalog)

        CenaPriem00 = variantMax.CenaPriem00

        CenaPriem01 = variantMax.CenaPriem01
        CenaPriem02 = variantMax.CenaPriem02
        CenaPriem03 = variantMax.CenaPriem03
        CenaPriem04 = variantMax.CenaPriem04
        CenaPriem05 = variantMax.CenaPriem05
        CenaPriem06 = variantMax.CenaPriem06
        CenaPriem07 = variantMax.CenaPriem07
        CenaPriem08 = variantMax.CenaPriem08
        CenaPriem09 = variantMax.CenaPriem09
        CenaPriem10 = variantMax.CenaPriem10
        CenaPriem11 = variantMax.CenaPriem11
        CenaPriem12 = variantMax.CenaPriem12

    End Sub

    ''' <summary>
    ''' Month 00 has no previous month, so its derived values come straight from CenaPriem00 and
    ''' Stav00. B_Hodnota00 starts equal to A_Hodnota00.
    ''' </summary>
    Private Sub NapocitajPociatocneStavy()
        ' Nulty mesiac - explicitne
        Me.CenaPriemBezON00 = Me.CenaPriem00
        Me.A_Hodnota00 = Me.CenaPriem00 * Me.Stav00
        Me.B_Hodnota00 = Me.A_Hodnota00
    End Sub

    ''' <summary>
    ''' Each of the thirteen VfpCp properties, 00 to 12, follows the same pattern: a backing field
    ''' read directly, and writes routed through XPO.
    ''' </summary>
    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_00", "Vfp Cp_00")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_00 As Decimal
        Get
            Return _VfpCp_00
        End Get
        Set(value As Decimal)
            ' SetPropertyValue stores the value in the backing field and raises XPO's change
            ' notification, so the object is tracked as modified.
            SetPropertyValue(Of Decimal)("VfpCp_00", _VfpCp_00, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_01", "Vfp Cp_01")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_01 As Decimal
        Get
            Return _VfpCp_01
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_01", _VfpCp_01, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_02", "Vfp Cp_02")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_02 As Decimal
        Get
            Return _VfpCp_02
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_02", _VfpCp_02, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_03", "Vfp Cp_03")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_03 As Decimal
        Get
            Return _VfpCp_03
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_03", _VfpCp_03, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_04", "Vfp Cp_04")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_04 As Decimal
        Get
            Return _VfpCp_04
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_04", _VfpCp_04, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_05", "Vfp Cp_05")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_05 As Decimal
        Get
            Return _VfpCp_05
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_05", _VfpCp_05, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_06", "Vfp Cp_06")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_06 As Decimal
        Get
            Return _VfpCp_06
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_06", _VfpCp_06, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_07", "Vfp Cp_07")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_07 As Decimal
        Get
            Return _VfpCp_07
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_07", _VfpCp_07, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_08", "Vfp Cp_08")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_08 As Decimal
        Get
            Return _VfpCp_08
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_08", _VfpCp_08, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_09", "Vfp Cp_09")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_09 As Decimal
        Get
            Return _VfpCp_09
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_09", _VfpCp_09, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_10", "Vfp Cp_10")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_10 As Decimal
        Get
            Return _VfpCp_10
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_10", _VfpCp_10, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_11", "Vfp Cp_11")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_11 As Decimal
        Get
            Return _VfpCp_11
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpCp_11", _VfpCp_11, value)
        End Set
    End Property

    <GroupField("VFP")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VfpCp_12", "Vfp Cp_12")>
    <ShowInGrid(InGrid.Ano)>
    Public Property VfpCp_12 As Decimal
        Get
            Return _VfpCp_12
        End Get
        Set(value As Decimal)
            ' Last of the series; the getter and setter pattern matches VfpCp_00 exactly, so
            ' changing one property means changing all thirteen alike.
            SetPropertyValue(Of Decimal)("VfpCp_12", _VfpCp_12, value)
        End Set
    End Property


#End Region

End Class
