' Imports legacy Vfp document parameter rows into EcoSun objects and settings, and declares helper
' containers and import options for the ImportVfpFENREVEL class. ImportFenrevelParamDokladov reads
' one row as a typed record chosen by ImportHelper.Tpoh. It then finds or creates the single
' tParDokladStlpce for that movement type and overwrites its six column pairs. For VE and PE rows
' it also writes type-specific values into uow.AplikaciaDataEcoSun.Nastavenia. The nested classes
' hold only data, and ImportVfpFenrevelParametre sets its defaults in its constructor.
Imports CsvHelper
Imports CsvHelper.Configuration

Imports WinSCP

Imports DevExpress.Data.Filtering

Imports ObneDor.EcoSun.Dbf
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' Both Select blocks must branch on the same Tpoh. Each DirectCast further down works only
    ''' because the first Select built the matching subtype. If one block changes without the other,
    ''' the DirectCast throws InvalidCastException.
    ''' </summary>
    Private Sub ImportFenrevelParamDokladov(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim vfpParDokladStlpce As Dbf.Import.Par_Doklady
        Select Case ImportHelper.Tpoh
            Case MovementType.VE
                vfpParDokladStlpce = DajVfpDbf(Of Import.Par_Ve)(row)
            Case MovementType.PE
                vfpParDokladStlpce = DajVfpDbf(Of Import.Par_Pe)(row)
            Case Else
                vfpParDokladStlpce = DajVfpDbf(Of Import.Par_Doklady)(row)
        End Select

        ' The lookup is keyed only by TypPohybu, so running the import again updates the existing
        ' record instead of adding a duplicate. NameOf keeps the criteria text in step with any
        ' rename of the property.
        Dim parStlp As tParDokladStlpce = uow.FindObject(Of tParDokladStlpce)(CriteriaOperator.Parse($"{NameOf(tParDokladStlpce.TypPohybu)} = ?", ImportHelper.Tpoh))
        If parStlp Is Nothing Then
            parStlp = New tParDokladStlpce(uow)
            ' PridelVlastnikaZaznamu is called only for newly created objects, so a record found
            ' by the lookup is not passed to it again.
            lOrginalOID.PridelVlastnikaZaznamu(parStlp)
            parStlp.TypPohybu = ImportHelper.Tpoh
        End If

        ' All six name and enabled pairs are copied without any check, so values already on the
        ' record are replaced even when the Vfp row holds empty names.
        parStlp.Stlpec1Nazov = vfpParDokladStlpce.pol1n
        parStlp.Stlpec1Zapnuty = vfpParDokladStlpce.pol1l
        parStlp.stlpec2Nazov = vfpParDokladStlpce.pol2n
        parStlp.stlpec2Zapnuty = vfpParDokladStlpce.pol2l
        parStlp.stlpec3Nazov = vfpParDokladStlpce.pol3n
        parStlp.stlpec3Zapnuty = vfpParDokladStlpce.pol3l
        parStlp.stlpec4Nazov = vfpParDokladStlpce.pol4n
        parStlp.stlpec4Zapnuty = vfpParDokladStlpce.pol4l
        parStlp.stlpec5Nazov = vfpParDokladStlpce.pol5n
        parStlp.stlpec5Zapnuty = vfpParDokladStlpce.pol5l
        parStlp.stlpec6Nazov = vfpParDokladStlpce.pol6n
        parStlp.stlpec6Zapnuty = vfpParDokladStlpce.pol6l

        ' Movement types other than VE and PE stop after the column settings and change no other
        ' settings.
        Select Case ImportHelper.Tpoh
            Case MovementType.VE
                Dim vfpParDokladVydaj = DirectCast(vfpParDokladStlpce, Import.Par_Ve)
                ' The integer is cast straight to eAkaCenaTyp with no range check. A code that
                ' matches no member is stored as that raw number.
                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VydavatZaCenu = CType(Convert.ToInt32(vfpParDokladVydaj.p_cen), eAkaCenaTyp)
                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Splatnost = Convert.ToInt32(vfpParDokladVydaj.pocdni)
                ' Convert.ToBoolean turns a numeric field into True for any non-zero value, so
                ' both 1 and -1 switch the option on.
                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.MnozstevnaZlavaNaPolozku = Convert.ToBoolean(vfpParDokladVydaj.p_umz)
                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaPolozku = Convert.ToBoolean(vfpParDokladVydaj.p_ipz)
                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaPolozkuHodnota = vfpParDokladVydaj.p_perci
                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaPolozkuMax = vfpParDokladVydaj.p_percm

                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaDoklad = Convert.ToBoolean(vfpParDokladVydaj.p_uiz)
                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaDokladHodnota = vfpParDokladVydaj.p_iperc
                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaDokladMax = vfpParDokladVydaj.p_mperc

                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObratovaZlavaNaDoklad = Convert.ToBoolean(vfpParDokladVydaj.p_uoz)

                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZlavuUplatZNeskladPoloziek = Convert.ToBoolean(vfpParDokladVydaj.p_nes)
                ' This flag is set on the importer instance itself, not in the stored settings, so
                ' it stays only for the life of this ImportVfpFENREVEL object.
                NeprenasatPoznamkuOrganizacie = Convert.ToBoolean(vfpParDokladVydaj.p_nepozd)
            Case MovementType.PE
                Dim vfpParDokladPrijem = DirectCast(vfpParDokladStlpce, Import.Par_Pe)
                uow.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.ZmenaPredajneCeny = Convert.ToBoolean(vfpParDokladPrijem.p_roz)
                uow.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.SpodnaHranicaZmenyPredCeny = vfpParDokladPrijem.p_min
                uow.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HornaHranicaZmenyPredCeny = vfpParDokladPrijem.p_max
                ' Only typcen = 2 selects PriemernaCena. Any other value, including 0 or 1, falls
                ' back to PoslednaNakupCena.
                uow.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.ZmenuCenyPredCenyVykonatPodla = If(vfpParDokladPrijem.typcen = 2, eZmenaCenyNakupu.PriemernaCena, eZmenaCenyNakupu.PoslednaNakupCena)

                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OznacitSkladKartuX = Convert.ToBoolean(vfpParDokladPrijem.p_cx)

                uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaPolozkuEditPol = Convert.ToBoolean(vfpParDokladPrijem.p_pz)
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Members are numbered from 1, so a stored 0 matches no eKorekcia member.
    ''' </summary>
    Private Enum eKorekcia
        KorekciaNulovej = 1
        KorekciaZnizenej = 2
        KorekciaZakladne = 3
    End Enum
    Public Class NetDokladyKontrola
        Public Zaz_hpr As String
        Public Celkom As Decimal
        Public Cislo As Long
        Public CisloFa As Long
        Public Organizacia As String
    End Class

    ''' <summary>
    ''' The cisdok and cisdok1 fields are Decimal, while NetDokladyKontrola.Cislo is Long, so
    ''' comparing the two needs a conversion. Skontrolovane starts False on every new instance.
    ''' </summary>
    Public Class VfpSaldoDokladyKontrola
        Public zaz_hpr As String
        Public suma As Decimal
        Public uhrada As Decimal
        Public rozdiel As Decimal
        Public cisdok1 As Decimal
        Public cisdok As Decimal
        Public firma As String
        Public typ As String
        Public Skontrolovane As Boolean
    End Class

    ''' <summary>
    ''' There are thirteen Stav and CenaPriem pairs, with suffixes 00 to 12. Any pair that is never
    ''' assigned reads as 0.
    ''' </summary>
    Public Class NetRekapitulacia
        Public Oid As String
        Public Charakter As eCharakterKarty
        Public z_cmat As String
        Public Cislo As String
        Public Sklad As String
        Public Stav00 As Decimal
        Public Stav01 As Decimal
        Public Stav02 As Decimal
        Public Stav03 As Decimal
        Public Stav04 As Decimal
        Public Stav05 As Decimal
        Public Stav06 As Decimal
        Public Stav07 As Decimal
        Public Stav08 As Decimal
        Public Stav09 As Decimal
        Public Stav10 As Decimal
        Public Stav11 As Decimal
        Public Stav12 As Decimal

        Public CenaPriem00 As Decimal
        Public CenaPriem01 As Decimal
        Public CenaPriem02 As Decimal
        Public CenaPriem03 As Decimal
        Public CenaPriem04 As Decimal
        Public CenaPriem05 As Decimal
        Public CenaPriem06 As Decimal
        Public CenaPriem07 As Decimal
        Public CenaPriem08 As Decimal
        Public CenaPriem09 As Decimal
        Public CenaPriem10 As Decimal
        Public CenaPriem11 As Decimal
        Public CenaPriem12 As Decimal
    End Class


    ''' <summary>
    ''' Unlike the other containers here, this one exposes auto-properties rather than public
    ''' fields.
    ''' </summary>
    Public Class Cis_mjPom
        Public Property PocetJednPreTlacStitkov As Decimal

        Public Property PrepoctovaMJ As String
        Public Property MJpovodna As String

        Public Property MJ01povodna As String
    End Class

    Public Class ImportVfpFenrevelParametre
        Inherits ImportVfpEcosunParametre

        ''' <summary>
        ''' KartyAktualizovat is the only option switched on by default. The False assignments match
        ''' the type defaults. Options not set here keep their type defaults: CisloFaPreImport is 0,
        ''' the Import flags are False and PoslednySklad is Nothing.
        ''' </summary>
        Public Sub New()
            PrepisatPoznamkyOrganizacii = False
            KartyAktualizovat = True
            KartyObrazky = False
            KartyDoplnUdaje = False
            AktPolExistDokl = False
            AktUhradyExistDokl = False
        End Sub
        Property PrepisatPoznamkyOrganizacii As Boolean

        Property KartyAktualizovat As Boolean
        Property KartyObrazky As Boolean
        Property KartyDoplnUdaje As Boolean

        ''' <summary>
        ''' Stays 0 unless the caller assigns a value, because the constructor never sets it.
        ''' </summary>
        Property CisloFaPreImport As Long

        Property AktPolExistDokl As Boolean
        Property AktUhradyExistDokl As Boolean
        Property ImportVyrCis As Boolean
        Property ImportPomPceny As Boolean
        Property ImportA_pol As Boolean
        Property ImportPocStavov As Boolean
        Property ImportBaleni As Boolean

        Property PoslednySklad As String
    End Class

End Class
