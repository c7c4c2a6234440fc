' Supplies the current user's print parameter records for many document kinds, each loaded at most
' once through one shared unit of work and then held for the life of the instance. Every property
' follows the same path. If its backing field is Nothing, it queries XPCollectionSun for records
' of the parameter type that belong to Uow.AplikaciaDataSelneRix.AktualnyUzivatel, sometimes also
' filtered by a type discriminator value. When nothing matches, it calls
' tParTlacDoklad.PreverExistenciuParametrovUzivatel with the same discriminator, reloads, and
' takes the first record. VratParamFA and VratParamDoklInt hold that path for the two
' discriminated families, whose properties differ only in the enum value they pass.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

''' <summary>
''' Each property caches its result in its own private field below. A Nothing result is not cached,
''' so the next access queries again.
''' </summary>
Public Class NastFenrevelTlacParametre
    Implements IDisposable

    ''' <summary>
    ''' Kept from the constructor only; the lookups read the current user through
    ''' Uow.AplikaciaDataSelneRix, not through this field.
    ''' </summary>
    Private oAplikaciaData As AplikaciaData

    ''' <summary>
    ''' Public and writable. Every lookup queries through whatever unit of work this holds at that
    ''' moment, while records already cached stay tied to the unit of work they were loaded in.
    ''' </summary>
    Public Uow As UnitOfWorkSelneRix

    ''' <summary>
    ''' Creates the unit of work right away, so the application data must be able to back a session
    ''' when this class is constructed.
    ''' </summary>
    Public Sub New(AplikaciaData As AplikaciaData)
        oAplikaciaData = AplikaciaData
        Uow = New UnitOfWorkSelneRix(oAplikaciaData)
    End Sub

    ''' <summary>
    ''' Cache fields, one per property; Nothing means not yet loaded or not found. All the FA and DL
    ''' fields hold tParTlacDokladFADL records that differ only by the FN_TypParametrov value used
    ''' to load them.
    ''' </summary>
    Private _ParamTlacDokladFA As tParTlacDokladFADL
    Private _ParamTlacDokladFA_ZM As tParTlacDokladFADL
    Private _ParamTlacDokladFA_CZ As tParTlacDokladFADL
    Private _ParamTlacDokladFA_EN As tParTlacDokladFADL
    Private _ParamTlacDokladFA_DE As tParTlacDokladFADL
    Private _ParamTlacDokladFA_HU As tParTlacDokladFADL
    Private _ParamTlacDokladFA_RO As tParTlacDokladFADL
    Private _ParamTlacDokladDL As tParTlacDokladFADL
    Private _ParamTlacDokladDL_CZ As tParTlacDokladFADL
    Private _ParamTlacDokladDL_EN As tParTlacDokladFADL
    Private _ParamTlacDokladDL_DE As tParTlacDokladFADL
    Private _ParamTlacDokladDL_HU As tParTlacDokladFADL
    Private _ParamTlacDokladVEVY As tParTlacDokladVEVY
    Private _ParamTlacDokladPEDL As tParTlacDokladPEDL
    Private _ParamTlacPrecProtokol As tParTlacPrecProtokol
    Private _ParamTlacJednostrannyZapocet As tParTlacJednostrannyZapocet
    Private _ParamTlacVzajomnyZapocet As tParTlacVzajomnyZapocet
    Private _ParamTlacDokladCP As tParTlacDokladCenPon
    Private _ParamTlacDokladCD As tParTlacDokladCenDop
    ''' <summary>
    ''' Same type as _ParamTlacDokladCP and filled by an identical query, but cached separately.
    ''' </summary>
    Private _ParamTlacDokladZlavyCP As tParTlacDokladCenPon
    ''' <summary>
    ''' _ParaTlaDokladPFV and _ParaTlaDokladOD share tParTlacDokladODPFV and are told apart by the
    ''' eTypParamOPF value, PF or OBJ.
    ''' </summary>
    Private _ParaTlaDokladOV As tParTlacDokladOVPFD
    Private _ParaTlaDokladPFV As tParTlacDokladODPFV
    Private _ParaTlaDokladOD As tParTlacDokladODPFV
    ''' <summary>
    ''' The four internal document fields share tParTlacDokladInterny and are told apart by the
    ''' eTypParamInternyDoklad value.
    ''' </summary>
    Private _ParamTlacDokladVIVratenka As tParTlacDokladInterny
    Private _ParamTlacDokladVIZaozicky As tParTlacDokladInterny
    Private _ParamTlacDokladVI As tParTlacDokladInterny
    Private _ParamTlacDokladPI As tParTlacDokladInterny
    Private _ParaTlaDokladPDFV As tParTlacDokladPDFV
    Private _ParaTlaKomis As tParTlacKomisPredaj
    Private _ParamTlacInventarizaciaUctov As tParTlacInventarizacia

    ''' <summary>
    ''' Returns the current user's tParTlacDokladFADL record for one pTyp, or Nothing when none
    ''' exists even after the existence check. It does not cache; the calling property stores the
    ''' result.
    ''' </summary>
    Private Function VratParamFA(pTyp As eTypParamFADL) As tParTlacDokladFADL

        Dim tParam As tParTlacDokladFADL = Nothing

        ' The field names are formatted into the criterion text, while pTyp and the user Oid are
        ' bound to the two ? placeholders in that order. Swapping the operands would compare the
        ' type field with the user key.
        Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladFADL), CriteriaOperator.Parse($"({ tParTlacDokladFADL.FN_TypParametrov } = ?) And ({tParTlacDokladFADL.FN_Uzivatel} = ?)", pTyp, Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
        If xpParams.Count = 0 Then
            ' Passes the discriminator field name and value so the check concerns the same pTyp.
            ' For example, FA_CZ with no stored record triggers the check for FA_CZ alone and
            ' leaves the other types as they are.
            tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladFADL)(Uow, tParTlacDoklad.FN_TypParametrov, pTyp)
            ' The collection has already evaluated its Count, so without the reload this read
            ' would keep reporting zero.
            xpParams.Reload()
        End If
        ' Covers the case where the check produced nothing; Nothing is then returned instead of
        ' indexing an empty collection.
        If xpParams.Count > 0 Then
            ' When several records match, only the first is used.
            tParam = xpParams(0)
        End If
        Return tParam
    End Function

    ''' <summary>
    ''' Same path as VratParamFA, for tParTlacDokladInterny keyed by eTypParamInternyDoklad.
    ''' </summary>
    Private Function VratParamDoklInt(pTyp As eTypParamInternyDoklad) As tParTlacDokladInterny

        Dim tParam As tParTlacDokladInterny = Nothing

        Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladInterny), CriteriaOperator.Parse($"({ tParTlacDokladInterny.FN_TypParametrov } = ?) And ({tParTlacDokladInterny.FN_Uzivatel} = ?)", pTyp, Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
        If xpParams.Count = 0 Then
            tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladInterny)(Uow, tParTlacDoklad.FN_TypParametrov, pTyp)
            xpParams.Reload()
        End If
        If xpParams.Count > 0 Then
            tParam = xpParams(0)
        End If
        Return tParam
    End Function

    ''' <summary>
    ''' Loads lazily. The first access runs VratParamFA(FA), and later accesses return the field
    ''' without a query.
    ''' </summary>
    Public ReadOnly Property ParamTlacDokladFA() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladFA Is Nothing Then
                ' Example: with no FA record for the user, the first read runs the check for FA,
                ' the reload finds one record, and it is stored here; the second read skips the
                ' query. If the reload still finds none, the field stays Nothing and the next read
                ' repeats everything.
                _ParamTlacDokladFA = VratParamFA(eTypParamFADL.FA)
            End If
            Return _ParamTlacDokladFA
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladFA_ZM() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladFA_ZM Is Nothing Then
                _ParamTlacDokladFA_ZM = VratParamFA(eTypParamFADL.FA_ZM)
            End If
            Return _ParamTlacDokladFA_ZM
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladFA_CZ() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladFA_CZ Is Nothing Then
                _ParamTlacDokladFA_CZ = VratParamFA(eTypParamFADL.FA_CZ)
            End If
            Return _ParamTlacDokladFA_CZ
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladFA_EN() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladFA_EN Is Nothing Then
                _ParamTlacDokladFA_EN = VratParamFA(eTypParamFADL.FA_EN)
            End If
            Return _ParamTlacDokladFA_EN
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladFA_DE() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladFA_DE Is Nothing Then
                _ParamTlacDokladFA_DE = VratParamFA(eTypParamFADL.FA_DE)
            End If
            Return _ParamTlacDokladFA_DE
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladFA_HU() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladFA_HU Is Nothing Then
                _ParamTlacDokladFA_HU = VratParamFA(eTypParamFADL.FA_HU)
            End If
            Return _ParamTlacDokladFA_HU
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladFA_RO() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladFA_RO Is Nothing Then
                _ParamTlacDokladFA_RO = VratParamFA(eTypParamFADL.FA_RO)
            End If
            Return _ParamTlacDokladFA_RO
        End Get
    End Property


    ''' <summary>
    ''' The DL properties use the same helper and record type as the FA ones; only the eTypParamFADL
    ''' value differs, for example DL_EN versus FA_EN.
    ''' </summary>
    Public ReadOnly Property ParamTlacDokladDL() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladDL Is Nothing Then
                _ParamTlacDokladDL = VratParamFA(eTypParamFADL.DL)
            End If
            Return _ParamTlacDokladDL
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladDL_CZ() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladDL_CZ Is Nothing Then
                _ParamTlacDokladDL_CZ = VratParamFA(eTypParamFADL.DL_CZ)
            End If
            Return _ParamTlacDokladDL_CZ
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladDL_EN() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladDL_EN Is Nothing Then
                _ParamTlacDokladDL_EN = VratParamFA(eTypParamFADL.DL_EN)
            End If
            Return _ParamTlacDokladDL_EN
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladDL_DE() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladDL_DE Is Nothing Then
                _ParamTlacDokladDL_DE = VratParamFA(eTypParamFADL.DL_DE)
            End If
            Return _ParamTlacDokladDL_DE
        End Get
    End Property

    Public ReadOnly Property ParamTlacDokladDL_HU() As tParTlacDokladFADL
        Get
            If _ParamTlacDokladDL_HU Is Nothing Then
                _ParamTlacDokladDL_HU = VratParamFA(eTypParamFADL.DL_HU)
            End If
            Return _ParamTlacDokladDL_HU
        End Get
    End Property

    ''' <summary>
    ''' Defaults to False. None of the lookups in this class read it, so setting it changes no
    ''' record returned here.
    ''' </summary>
    Public ParameterPrePAMTlacSadzbyDane As Boolean = False

    ''' <summary>
    ''' Filters by user alone because this record type has no discriminator. The existence check is
    ''' therefore called with Nothing for both the field name and the value.
    ''' </summary>
    Public ReadOnly Property ParamTlacDokladVEVY() As tParTlacDokladVEVY
        Get
            If _ParamTlacDokladVEVY Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladVEVY), CriteriaOperator.Parse($"{tParTlacDokladVEVY.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladVEVY)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                ' If the check still leaves no record, the field stays Nothing and the next access
                ' repeats both the query and the check.
                If xpParams.Count > 0 Then
                    _ParamTlacDokladVEVY = xpParams(0)
                End If
            End If
            Return _ParamTlacDokladVEVY
        End Get
    End Property

    ''' <summary>
    ''' Same user-only lookup as ParamTlacDokladVEVY, applied to tParTlacDokladPEDL.
    ''' </summary>
    Public ReadOnly Property ParamTlacDokladPEDL() As tParTlacDokladPEDL
        Get
            If _ParamTlacDokladPEDL Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladPEDL), CriteriaOperator.Parse($"{tParTlacDokladPEDL.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladPEDL)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParamTlacDokladPEDL = xpParams(0)
                End If
            End If
            Return _ParamTlacDokladPEDL
        End Get
    End Property

    ''' <summary>
    ''' User-only lookup on tParTlacPrecProtokol, cached after the first non-Nothing result.
    ''' </summary>
    Public ReadOnly Property ParamTlacPrecProtokol() As tParTlacPrecProtokol
        Get
            If _ParamTlacPrecProtokol Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacPrecProtokol), CriteriaOperator.Parse($"{tParTlacPrecProtokol.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacPrecProtokol)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParamTlacPrecProtokol = xpParams(0)
                End If
            End If
            Return _ParamTlacPrecProtokol
        End Get
    End Property

    ''' <summary>
    ''' User-only lookup on tParTlacJednostrannyZapocet; an empty result after the check is returned
    ''' as Nothing.
    ''' </summary>
    Public ReadOnly Property ParamTlacJednostrannyZapocet() As tParTlacJednostrannyZapocet
        Get
            If _ParamTlacJednostrannyZapocet Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacJednostrannyZapocet), CriteriaOperator.Parse($"{tParTlacJednostrannyZapocet.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacJednostrannyZapocet)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParamTlacJednostrannyZapocet = xpParams(0)
                End If
            End If
            Return _ParamTlacJednostrannyZapocet
        End Get
    End Property

    ''' <summary>
    ''' User-only lookup on tParTlacVzajomnyZapocet, following the same query, check, reload and
    ''' first-record order.
    ''' </summary>
    Public ReadOnly Property ParamTlacVzajomnyZapocet() As tParTlacVzajomnyZapocet
        Get
            If _ParamTlacVzajomnyZapocet Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacVzajomnyZapocet), CriteriaOperator.Parse($"{tParTlacVzajomnyZapocet.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacVzajomnyZapocet)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParamTlacVzajomnyZapocet = xpParams(0)
                End If
            End If
            Return _ParamTlacVzajomnyZapocet
        End Get
    End Property

    ''' <summary>
    ''' User-only lookup on tParTlacDokladCenPon; ParamTlacDokladZlavyCP below runs the same query.
    ''' </summary>
    Public ReadOnly Property ParamTlacDokladCP() As tParTlacDokladCenPon
        Get
            If _ParamTlacDokladCP Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladCenPon), CriteriaOperator.Parse($"{tParTlacDokladCenPon.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladCenPon)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParamTlacDokladCP = xpParams(0)
                End If
            End If
            Return _ParamTlacDokladCP
        End Get
    End Property

    ''' <summary>
    ''' User-only lookup on tParTlacDokladCenDop, cached in _ParamTlacDokladCD.
    ''' </summary>
    Public ReadOnly Property ParamTlacDokladCD() As tParTlacDokladCenDop
        Get
            If _ParamTlacDokladCD Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladCenDop), CriteriaOperator.Parse($"{tParTlacDokladCenDop.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladCenDop)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParamTlacDokladCD = xpParams(0)
                End If
            End If
            Return _ParamTlacDokladCD
        End Get
    End Property

    ''' <summary>
    ''' Runs exactly the query of ParamTlacDokladCP, so both properties resolve to the first
    ''' tParTlacDokladCenPon record of the user, each held in its own field.
    ''' </summary>
    Public ReadOnly Property ParamTlacDokladZlavyCP() As tParTlacDokladCenPon
        Get
            If _ParamTlacDokladZlavyCP Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladCenPon), CriteriaOperator.Parse($"{tParTlacDokladCenPon.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladCenPon)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParamTlacDokladZlavyCP = xpParams(0)
                End If
            End If
            Return _ParamTlacDokladZlavyCP
        End Get
    End Property
    ''' <summary>
    ''' Filters by eTypParamOPF.OBJ as well as the user. The existence check receives the same field
    ''' and value, so it concerns the same OBJ record.
    ''' </summary>
    Public ReadOnly Property ParaTlaDokladOV() As tParTlacDokladOVPFD
        Get
            If _ParaTlaDokladOV Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladOVPFD), CriteriaOperator.Parse($"({ tParTlacDokladOVPFD.FN_TypParametrov } = ?) And ({tParTlacDokladOVPFD.FN_Uzivatel} = ?)", eTypParamOPF.OBJ, Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladOVPFD)(Uow, tParTlacDoklad.FN_TypParametrov, eTypParamOPF.OBJ)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParaTlaDokladOV = xpParams(0)
                End If
            End If
            Return _ParaTlaDokladOV
        End Get
    End Property
    ''' <summary>
    ''' Uses the PF discriminator on tParTlacDokladODPFV. ParaTlaDokladOD below reads the same type
    ''' with OBJ, so the two resolve to different records.
    ''' </summary>
    Public ReadOnly Property ParaTlaDokladPFV() As tParTlacDokladODPFV
        Get
            If _ParaTlaDokladPFV Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladODPFV), CriteriaOperator.Parse($"({ tParTlacDokladODPFV.FN_TypParametrov } = ?) And ({tParTlacDokladODPFV.FN_Uzivatel} = ?)", eTypParamOPF.PF, Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladODPFV)(Uow, tParTlacDoklad.FN_TypParametrov, eTypParamOPF.PF)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParaTlaDokladPFV = xpParams(0)
                End If
            End If
            Return _ParaTlaDokladPFV
        End Get
    End Property
    ''' <summary>
    ''' Uses the same OBJ value as ParaTlaDokladOV but on tParTlacDokladODPFV, so the two look in
    ''' different record types.
    ''' </summary>
    Public ReadOnly Property ParaTlaDokladOD() As tParTlacDokladODPFV
        Get
            If _ParaTlaDokladOD Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladODPFV), CriteriaOperator.Parse($"({ tParTlacDokladODPFV.FN_TypParametrov } = ?) And ({tParTlacDokladODPFV.FN_Uzivatel} = ?)", eTypParamOPF.OBJ, Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladODPFV)(Uow, tParTlacDoklad.FN_TypParametrov, eTypParamOPF.OBJ)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParaTlaDokladOD = xpParams(0)
                End If
            End If
            Return _ParaTlaDokladOD
        End Get
    End Property

    ''' <summary>
    ''' The four internal document properties all go through VratParamDoklInt; this one passes
    ''' VIVratenky.
    ''' </summary>
    Public ReadOnly Property ParamTlacDokladVIVratenka() As tParTlacDokladInterny
        Get
            If _ParamTlacDokladVIVratenka Is Nothing Then
                _ParamTlacDokladVIVratenka = VratParamDoklInt(eTypParamInternyDoklad.VIVratenky)
            End If
            Return _ParamTlacDokladVIVratenka
        End Get
    End Property
    ''' <summary>
    ''' Passes the enum member VIZapozocky; the property and field names are spelled differently
    ''' from it.
    ''' </summary>
    Public ReadOnly Property ParamTlacDokladVIZaozicky() As tParTlacDokladInterny
        Get
            If _ParamTlacDokladVIZaozicky Is Nothing Then
                _ParamTlacDokladVIZaozicky = VratParamDoklInt(eTypParamInternyDoklad.VIZapozocky)
            End If
            Return _ParamTlacDokladVIZaozicky
        End Get
    End Property
    Public ReadOnly Property ParamTlacDokladVI() As tParTlacDokladInterny
        Get
            If _ParamTlacDokladVI Is Nothing Then
                _ParamTlacDokladVI = VratParamDoklInt(eTypParamInternyDoklad.VI)
            End If
            Return _ParamTlacDokladVI
        End Get
    End Property
    Public ReadOnly Property ParamTlacDokladPI() As tParTlacDokladInterny
        Get
            If _ParamTlacDokladPI Is Nothing Then
                _ParamTlacDokladPI = VratParamDoklInt(eTypParamInternyDoklad.PI)
            End If
            Return _ParamTlacDokladPI
        End Get
    End Property
    ''' <summary>
    ''' User-only lookup on tParTlacDokladPDFV, with Nothing passed for the discriminator in the
    ''' existence check.
    ''' </summary>
    Public ReadOnly Property ParaTlaDokladPDFV() As tParTlacDokladPDFV
        Get
            If _ParaTlaDokladPDFV Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacDokladPDFV), CriteriaOperator.Parse($"{tParTlacDokladPDFV.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacDokladPDFV)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParaTlaDokladPDFV = xpParams(0)
                End If
            End If
            Return _ParaTlaDokladPDFV
        End Get
    End Property

    ''' <summary>
    ''' Backed by _ParaTlaKomis and uses the same user-only lookup as the other types without a
    ''' discriminator.
    ''' </summary>
    Public ReadOnly Property ParaTlaKomisPredaj() As tParTlacKomisPredaj
        Get
            If _ParaTlaKomis Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacKomisPredaj), CriteriaOperator.Parse($"{tParTlacKomisPredaj.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacKomisPredaj)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParaTlaKomis = xpParams(0)
                End If
            End If
            Return _ParaTlaKomis
        End Get
    End Property

    ''' <summary>
    ''' User-only lookup on tParTlacInventarizacia; the returned record belongs to the unit of work
    ''' in Uow at load time.
    ''' </summary>
    Public ReadOnly Property ParamTlacInventarizaciaUctov() As tParTlacInventarizacia
        Get
            If _ParamTlacInventarizaciaUctov Is Nothing Then
                Dim xpParams As New XPCollectionSun(Uow, GetType(tParTlacInventarizacia), CriteriaOperator.Parse($"{tParTlacInventarizacia.FN_Uzivatel} = ?", Uow.AplikaciaDataSelneRix.AktualnyUzivatel.Oid))
                If xpParams.Count = 0 Then
                    tParTlacDoklad.PreverExistenciuParametrovUzivatel(Of tParTlacInventarizacia)(Uow, Nothing, Nothing)
                    xpParams.Reload()
                End If
                If xpParams.Count > 0 Then
                    _ParamTlacInventarizaciaUctov = xpParams(0)
                End If
            End If
            Return _ParamTlacInventarizaciaUctov
        End Get
    End Property

    ' Pre zistovanie viacnasobnych volani Dispose.
    Private disposedValue As Boolean

    ' Toto kod pridava Visual Basic pre spravne implementovanie vzoru Dispose.
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' disposedValue makes repeated calls harmless, because after the first call the body is
        ' skipped.
        If Not Me.disposedValue Then
            ' This branch releases nothing, so a call leaves Uow and the cached records as they
            ' are.
            If disposing Then
            End If
        End If
        ' Set outside the outer If, so it is True after any call, whether disposing is True or
        ' False.
        Me.disposedValue = True
    End Sub

    ' Toto kod pridava Visual Basic pre spravne implementovanie vzoru Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemente tento kod. Vlozte kod upratovania do metody Dispose(disposing As Boolean) vyssie.
        Dispose(True)
        ' Tells the runtime not to finalize this instance, since Dispose(True) has already run.
        GC.SuppressFinalize(Me)
    End Sub
End Class

End Namespace
