Imports System
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import
    Public Class Ju_Paruc
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property swpredkont() As Boolean
            Get
                Return GetRowBoolean("swpredkont")
            End Get
        End Property
        Public Overridable ReadOnly Property ziskucet() As String
            Get
                Return GetRowString("ziskucet")
            End Get
        End Property
        Public Overridable ReadOnly Property suvzucet() As String
            Get
                Return GetRowString("suvzucet")
            End Get
        End Property
        Public Overridable ReadOnly Property suvkucet() As String
            Get
                Return GetRowString("suvkucet")
            End Get
        End Property
        Public Overridable ReadOnly Property vschucet() As String
            Get
                Return GetRowString("vschucet")
            End Get
        End Property
        Public Overridable ReadOnly Property otvpevuc() As String
            Get
                Return GetRowString("otvpevuc")
            End Get
        End Property
        Public Overridable ReadOnly Property wdav() As Decimal
            Get
                Return CType(GetRowInteger("wdav"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property spoldir() As String
            Get
                Return GetRowString("spoldir")
            End Get
        End Property
        Public Overridable ReadOnly Property sledzak() As Boolean
            Get
                Return GetRowBoolean("sledzak")
            End Get
        End Property
        Public Overridable ReadOnly Property sledzak_ap() As Boolean
            Get
                Return GetRowBoolean("sledzak_ap")
            End Get
        End Property
        Public Overridable ReadOnly Property sledzak_ps() As Boolean
            Get
                Return GetRowBoolean("sledzak_ps")
            End Get
        End Property
        Public Overridable ReadOnly Property psaldopol() As Boolean
            Get
                Return GetRowBoolean("psaldopol")
            End Get
        End Property
        Public Overridable ReadOnly Property dokdatum() As String
            Get
                Return GetRowString("dokdatum")
            End Get
        End Property
        Public Overridable ReadOnly Property zahrmena() As Boolean
            Get
                Return GetRowBoolean("zahrmena")
            End Get
        End Property
        Public Overridable ReadOnly Property mena() As String
            Get
                Return GetRowString("mena")
            End Get
        End Property
        Public Overridable ReadOnly Property vlastna() As String
            Get
                Return GetRowString("vlastna")
            End Get
        End Property
        Public Overridable ReadOnly Property konsolcm() As Boolean
            Get
                Return GetRowBoolean("konsolcm")
            End Get
        End Property
        Public Overridable ReadOnly Property kon_mena() As String
            Get
                Return GetRowString("kon_mena")
            End Get
        End Property
        Public Overridable ReadOnly Property uctkat1() As Boolean
            Get
                Return GetRowBoolean("uctkat1")
            End Get
        End Property
        Public Overridable ReadOnly Property uctkat2() As Boolean
            Get
                Return GetRowBoolean("uctkat2")
            End Get
        End Property
        Public Overridable ReadOnly Property uctkat1_n() As String
            Get
                Return GetRowString("uctkat1_n")
            End Get
        End Property
        Public Overridable ReadOnly Property uctkat1_s() As String
            Get
                Return GetRowString("uctkat1_s")
            End Get
        End Property
        Public Overridable ReadOnly Property uctkat2_n() As String
            Get
                Return GetRowString("uctkat2_n")
            End Get
        End Property
        Public Overridable ReadOnly Property uctkat2_s() As String
            Get
                Return GetRowString("uctkat2_s")
            End Get
        End Property
        Public Overridable ReadOnly Property sdirzal() As String
            Get
                Return GetRowString("sdirzal")
            End Get
        End Property
        Public Overridable ReadOnly Property sdkod_zmen() As String
            Get
                Return GetRowString("sdkod_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property fakt() As String
            Get
                Return GetRowString("fakt")
            End Get
        End Property
        Public Overridable ReadOnly Property zapf() As Boolean
            Get
                Return GetRowBoolean("zapf")
            End Get
        End Property
        Public Overridable ReadOnly Property mtz() As String
            Get
                Return GetRowString("mtz")
            End Get
        End Property
        Public Overridable ReadOnly Property zapm() As Boolean
            Get
                Return GetRowBoolean("zapm")
            End Get
        End Property
        Public Overridable ReadOnly Property em() As String
            Get
                Return GetRowString("em")
            End Get
        End Property
        Public Overridable ReadOnly Property zape() As Boolean
            Get
                Return GetRowBoolean("zape")
            End Get
        End Property
        Public Overridable ReadOnly Property cesty() As String
            Get
                Return GetRowString("cesty")
            End Get
        End Property
        Public Overridable ReadOnly Property zapc() As Boolean
            Get
                Return GetRowBoolean("zapc")
            End Get
        End Property
        Public Overridable ReadOnly Property pam() As String
            Get
                Return GetRowString("pam")
            End Get
        End Property
        Public Overridable ReadOnly Property zapp() As Boolean
            Get
                Return GetRowBoolean("zapp")
            End Get
        End Property
        Public Overridable ReadOnly Property zobrtext() As Boolean
            Get
                Return GetRowBoolean("zobrtext")
            End Get
        End Property
        Public Overridable ReadOnly Property iny_jazyk() As Boolean
            Get
                Return GetRowBoolean("iny_jazyk")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_jazyk() As String
            Get
                Return GetRowString("kod_jazyk")
            End Get
        End Property
        Public Overridable ReadOnly Property zau_kondat() As Decimal
            Get
                Return CType(GetRowInteger("zau_kondat"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zau_konobd() As Decimal
            Get
                Return CType(GetRowInteger("zau_konobd"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zau_dokdat() As Decimal
            Get
                Return CType(GetRowInteger("zau_dokdat"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zau_salbez() As Decimal
            Get
                Return CType(GetRowInteger("zau_salbez"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zau_salkbu() As Decimal
            Get
                Return CType(GetRowInteger("zau_salkbu"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zau_gensal() As Decimal
            Get
                Return CType(GetRowInteger("zau_gensal"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zau_zm_cis() As Decimal
            Get
                Return CType(GetRowInteger("zau_zm_cis"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zau_genzhk() As Decimal
            Get
                Return CType(GetRowInteger("zau_genzhk"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zau_genuct() As Decimal
            Get
                Return CType(GetRowInteger("zau_genuct"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zau_kon_00() As Decimal
            Get
                Return CType(GetRowInteger("zau_kon_00"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property pevpau_ano() As Boolean
            Get
                Return GetRowBoolean("pevpau_ano")
            End Get
        End Property
        Public Overridable ReadOnly Property pevpau_poc() As Decimal
            Get
                Return CType(GetRowInteger("pevpau_poc"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property povinne_hs() As Decimal
            Get
                Return CType(GetRowInteger("povinne_hs"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property ignore_del() As Decimal
            Get
                Return CType(GetRowInteger("ignore_del"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property definujobd() As Boolean
            Get
                Return GetRowBoolean("definujobd")
            End Get
        End Property
        Public Overridable ReadOnly Property identopico() As Boolean
            Get
                Return GetRowBoolean("identopico")
            End Get
        End Property
        Public Overridable ReadOnly Property zau_unidok() As Boolean
            Get
                Return GetRowBoolean("zau_unidok")
            End Get
        End Property
        Public Overridable ReadOnly Property dopdav_cis() As Decimal
            Get
                Return CType(GetRowInteger("dopdav_cis"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property exeacrobat() As String
            Get
                Return GetRowString("exeacrobat")
            End Get
        End Property
        Public Overridable ReadOnly Property zaok_vys() As Decimal
            Get
                Return CType(GetRowInteger("zaok_vys"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property perc_dph() As Decimal
            Get
                Return CType(GetRowInteger("perc_dph"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property ulohy() As Boolean
            Get
                Return GetRowBoolean("ulohy")
            End Get
        End Property
        Public Overridable ReadOnly Property ako_dphuhr() As Decimal
            Get
                Return CType(GetRowInteger("ako_dphuhr"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property rozpisdph() As Decimal
            Get
                Return CType(GetRowInteger("rozpisdph"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property autocomp() As Boolean
            Get
                Return GetRowBoolean("autocomp")
            End Get
        End Property
        Public Overridable ReadOnly Property autocnie() As Boolean
            Get
                Return GetRowBoolean("autocnie")
            End Get
        End Property
        Public Overridable ReadOnly Property haluz() As String
            Get
                Return GetRowString("haluz")
            End Get
        End Property
        Public Overridable ReadOnly Property wdav_pb() As Decimal
            Get
                Return CType(GetRowInteger("wdav_pb"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property nie_diakr() As Decimal
            Get
                Return CType(GetRowInteger("nie_diakr"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property sal_tuzzah() As Decimal
            Get
                Return CType(GetRowInteger("sal_tuzzah"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property priebucet() As String
            Get
                Return GetRowString("priebucet")
            End Get
        End Property
        Public Overridable ReadOnly Property dopdav_pol() As Decimal
            Get
                Return CType(GetRowInteger("dopdav_pol"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property preo_x() As Decimal
            Get
                Return CType(GetRowInteger("preo_x"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property xml_paruc() As String
            Get
                Return GetRowString("xml_paruc")
            End Get
        End Property
        Public Overridable ReadOnly Property krat_ako() As Decimal
            Get
                Return CType(GetRowInteger("krat_ako"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property krat_dokl() As Decimal
            Get
                Return CType(GetRowInteger("krat_dokl"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property krat_mddl() As Decimal
            Get
                Return CType(GetRowInteger("krat_mddl"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property krat_druhd() As String
            Get
                Return GetRowString("krat_druhd")
            End Get
        End Property
        Public Overridable ReadOnly Property krat_ucan() As Decimal
            Get
                Return CType(GetRowInteger("krat_ucan"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property krat_anal() As String
            Get
                Return GetRowString("krat_anal")
            End Get
        End Property
        Public Overridable ReadOnly Property krat_ucet() As String
            Get
                Return GetRowString("krat_ucet")
            End Get
        End Property
        Public Overridable ReadOnly Property krat_dph() As Decimal
            Get
                Return CType(GetRowInteger("krat_dph"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property krat_zakl() As Decimal
            Get
                Return CType(GetRowInteger("krat_zakl"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property j_nie_c_hs() As Boolean
            Get
                Return GetRowBoolean("j_nie_c_hs")
            End Get
        End Property

    End Class
End Namespace
