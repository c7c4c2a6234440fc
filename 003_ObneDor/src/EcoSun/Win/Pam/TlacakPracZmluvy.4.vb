' Fills the base wage item fields of a print record for an employment contract printout and
' decides when the inherited validation runs. NaplnZakladneMzdovePolozky reads each wage item
' through VratHodnotuZakladnuMzdovuPolozku. Each lookup is keyed by the Oid of the record's
' PracovnyPomer and a code string, and all of them use the one unit of work passed in. After the
' lookups it derives Pole21 from M002, or from M003 when M002 is zero, so those two fields must be
' filled before that step. Validator hands off to the base class only when OdkialTlacim is
' tlacVObjekte.
Imports DataDynamicsReports = DevExpress.XtraReports.UI
Imports NastavenieTlace = ObneDor.EcoSun.Data.GlobalniKonstatyPAM.eGroupNastavenieTlace
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win.FwSystem
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.RiadenieAplikacie
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Naplnenia
Imports ObneDor.EcoSun.Win.Bindings
Imports ObneDor.EcoSun.Data.DatoveFunkciePAM
Imports ObneDor.EcoSun.Data.GlobalneFunkcie
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.GlobalnyRiadic
Namespace EcoSun.Win.Pam
Partial Public Class TlacakPracZmluvy
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Naplnenie základných mzdových položiek
    ''' </summary>
    Private Sub NaplnZakladneMzdovePolozky(ByRef uow As Data.UnitOfWorkEcoSun, ByRef lNewRec As Data.tTlacakPam)

        ' Each property receives the value looked up under a code string spelled exactly like the
        ' property name. Adding an item therefore means adding both the field on tTlacakPam and a
        ' matching line here. Every line makes its own call with the same uow and Oid.
        ' lNewRec.PracovnyPomer is dereferenced on every line, so the record must already have its
        ' employment relationship set. The record's properties are changed in place, and the
        ' caller sees them through the same object.
        lNewRec.M002 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M002")
        lNewRec.M002Den = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M002Den")
        lNewRec.M003 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M003")
        lNewRec.M005 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M005")
        lNewRec.M006 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M006")
        lNewRec.M0061 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M0061")
        lNewRec.M007 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M007")
        lNewRec.M0072 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M0072")
        lNewRec.M008 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M008")
        lNewRec.M011 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M011")
        lNewRec.M012 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M012")
        lNewRec.M0_3296 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M0_3296")
        lNewRec.M0160 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M0160")
        lNewRec.M0177 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M0177")
        lNewRec.M0187 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M0187")
        lNewRec.M0187S = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M0187S")
        lNewRec.M02177 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M02177")
        lNewRec.M027 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M027")
        lNewRec.M02_0116 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M02_0116")
        lNewRec.M02_20115 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M02_20115")
        lNewRec.M045 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M045")
        lNewRec.M062 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M062")
        lNewRec.M063 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M063")
        lNewRec.M064 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M064")
        lNewRec.M0787 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M0787")
        lNewRec.M0787H = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M0787H")
        lNewRec.M090 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M090")
        lNewRec.M092 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M092")
        lNewRec.M1_002 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M1_002")
        lNewRec.M1_009 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M1_009")
        lNewRec.M1_010 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M1_010")
        lNewRec.M1_011 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M1_011")
        lNewRec.M1_012 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M1_012")
        lNewRec.M1_013 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M1_013")
        lNewRec.M1_029 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M1_029")
        lNewRec.M1_0501 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M1_0501")
        lNewRec.M1_091 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M1_091")
        lNewRec.M2_091 = VratHodnotuZakladnuMzdovuPolozku(uow, lNewRec.PracovnyPomer.Oid, "M2_091")

        ' Pole21 is produced by Retazce.DecimalSlovom from M002, falling back to M003 only when
        ' the M002 lookup gave zero. For example, M002 = 0 and M003 = 1500 gives
        ' DecimalSlovom(1500), while M002 = 1200 gives DecimalSlovom(1200) whatever M003 holds.
        If lNewRec.M002 = 0 Then
            lNewRec.Pole21 = ObneDor.Fw.Base.Retazce.DecimalSlovom(lNewRec.M003)
        Else
            lNewRec.Pole21 = ObneDor.Fw.Base.Retazce.DecimalSlovom(lNewRec.M002)
        End If

    End Sub

    ''' <summary>
    ''' Runs the inherited validation only when printing with the tlacVObjekte setting. For any
    ''' other OdkialTlacim value it returns True without checking anything, so other print paths are
    ''' never stopped by this validator.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        If OdkialTlacim = eGroupNastavenieTlace.tlacVObjekte Then
            Return MyBase.Validator()
        Else
            Return True
        End If

    End Function
    Private Sub _tlacakPracZmluvy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If oTlacakParametreEcoSun.Panel Is Nothing Then
        End If
    End Sub

End Class
End Namespace
