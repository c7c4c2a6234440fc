' Declares the private storage of the nested class Properties48: one field per value, each typed
' as its own nested type of SocPoist_B2B_API. Every field carries DebuggerBrowsable(Never), so
' debugger variable windows leave it out. No field is initialized here, so each starts at the
' default value of its type until other code assigns it. Both classes are Partial, so these
' declarations merge with every other Partial declaration of the same class, and field names must
' stay unique across all of those parts.
Imports System.Xml.Serialization

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.BaseExceptions

Imports ObneDor.EcoSun.Data

Namespace EcoSun.Data.Pam.spapi


Partial Public Class SocPoist_B2B_API

	Partial Public Class Properties48

		#Region " Declarations "


		''' <summary>
		''' The blank lines between groups do not change the compiled class. Because the fields are
		''' Private, XmlSerializer does not write them directly, since it only handles public fields
		''' and properties.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumZanikDp As SocPoist_B2B_API.Datumzanikdp
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _dovodZmenyDP As SocPoist_B2B_API.Dovodzmenydp
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumVznikPV As SocPoist_B2B_API.Datumvznikpv
		''' <summary>
		''' Most field types are the field name without the underscore, with the first letter upper
		''' case and the rest lower case. Stavspracovania1 is one of the exceptions. The digit is
		''' part of the type's name, so a plain Stavspracovania would be another type or none.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _stavSpracovania As SocPoist_B2B_API.Stavspracovania1
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _casSpracovaniaJvp As SocPoist_B2B_API.Casspracovaniajvp
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumVznikZanikDp As SocPoist_B2B_API.Datumvznikzanikdp
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _zecPomer As SocPoist_B2B_API.Zecpomer
		''' <summary>
		''' Stavakceptovania1 also carries a suffix, while the type of _stavAkceptovaniaView further
		''' down has none. The two fields have different types and keep separate values.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _stavAkceptovania As SocPoist_B2B_API.Stavakceptovania1
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _vystavilTelCislo As SocPoist_B2B_API.Vystaviltelcislo
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _vystavilEMail As SocPoist_B2B_API.Vystavilemail
		''' <summary>
		''' _zam50ucast, _par7ods2 and _obecPolicajt each have an Int counterpart in the next group.
		''' The counterpart has its own type, so assigning one field leaves the other unchanged.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _zam50ucast As SocPoist_B2B_API.Zam50ucast
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _par7ods2 As SocPoist_B2B_API.Par7ods2
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _obecPolicajt As SocPoist_B2B_API.Obecpolicajt
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _idStruktReg As SocPoist_B2B_API.Idstruktreg
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _cisloRegistracieEzu As SocPoist_B2B_API.Cisloregistracieezu
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumPredReg As SocPoist_B2B_API.Datumpredreg
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _typZamestnancaExt As SocPoist_B2B_API.Typzamestnancaext
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _wsRFO As SocPoist_B2B_API.Wsrfo
		''' <summary>
		''' Letter case from the field name does not carry over to the type name. For example,
		''' _wsRFORetVal becomes Wsrforetval: the first letter is upper case and every later letter
		''' is lower case. Use the same rule to find the type of _wsRFO.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _wsRFORetVal As SocPoist_B2B_API.Wsrforetval
		''' <summary>
		''' _cudzinecFo is the fourth field with a separate Int counterpart, _cudzinecFoInt.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _cudzinecFo As SocPoist_B2B_API.Cudzinecfo
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _emailFo As SocPoist_B2B_API.Emailfo
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _telefonFo As SocPoist_B2B_API.Telefonfo
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _statNarodenia As SocPoist_B2B_API.Statnarodenia
		''' <summary>
		''' The type Icpv4 keeps its digit even though the field is named only _icpv.
		''' _icpvPrehladDetail, declared later, is a separate field with a separate type.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _icpv As SocPoist_B2B_API.Icpv4
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _rcDietata As SocPoist_B2B_API.Rcdietata
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _menoDietata As SocPoist_B2B_API.Menodietata
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _priezviskoDietata As SocPoist_B2B_API.Priezviskodietata
		''' <summary>
		''' The field is named _schema, but its type is Schema55. Search for the type by its full
		''' suffixed name.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _schema As SocPoist_B2B_API.Schema55
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumOznUplatnOop As SocPoist_B2B_API.Datumoznuplatnoop
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumOznUkoncUplatnOop As SocPoist_B2B_API.Datumoznukoncuplatnoop
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _miestoVykonuPrace As SocPoist_B2B_API.Miestovykonuprace
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _druhVykonavanejPrace As SocPoist_B2B_API.Druhvykonavanejprace
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _rozsahPracovnehoCasu As SocPoist_B2B_API.Rozsahpracovnehocasu

		''' <summary>
		''' This group holds four fields: _zam50ucastInt, _par7ods2Int, _obecPolicajtInt and
		''' _cudzinecFoInt. Each one matches a field in the first group by name but has a type of
		''' its own. Changing the type of one field in a pair does not change the other.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _zam50ucastInt As SocPoist_B2B_API.Zam50ucastint
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _par7ods2Int As SocPoist_B2B_API.Par7ods2int
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _obecPolicajtInt As SocPoist_B2B_API.Obecpolicajtint
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _cudzinecFoInt As SocPoist_B2B_API.Cudzinecfoint
		''' <summary>
		''' _stats is typed Stats1, another suffixed name. The next four fields follow the plain
		''' naming rule.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _stats As SocPoist_B2B_API.Stats1
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _fos As SocPoist_B2B_API.Fos
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _foRoles As SocPoist_B2B_API.Foroles
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _roleInterrupts As SocPoist_B2B_API.Roleinterrupts
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _roleExclusions As SocPoist_B2B_API.Roleexclusions
		
		''' <summary>
		''' These View fields sit beside fields of the first group with similar names, yet their
		''' types are not the same. The types of _stavAkceptovania and _stavSpracovania end in 1,
		''' while the View types end in view with no digit.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _stavAkceptovaniaView As SocPoist_B2B_API.Stavakceptovaniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _casSpracovaniaJvpView As SocPoist_B2B_API.Casspracovaniajvpview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _stavSpracovaniaView As SocPoist_B2B_API.Stavspracovaniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumZaciatkuMdRdView As SocPoist_B2B_API.Datumzaciatkumdrdview

		''' <summary>
		''' This block mixes View fields, ViewPdf fields, Kod fields and the PobockaEnumerations
		''' holder. The order follows no alphabetical or other rule, so search by name rather than
		''' by position.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumZanikuPoisteniaView As SocPoist_B2B_API.Datumzanikupoisteniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _pobockaEnumerations As SocPoist_B2B_API.Pobockaenumerations
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _typIdentifikatoraFoKod As SocPoist_B2B_API.Typidentifikatorafokod
		''' <summary>
		''' Some values have both a View field and a ViewPdf field: _pracovnyPomer, _dovodZmenyDP
		''' and _typVdIvdDochodok. In each of these pairs the two fields are separate and have
		''' different types.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _rodinnyStavViewPdf As SocPoist_B2B_API.Rodinnystavviewpdf
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _typDochodkuViewPdf As SocPoist_B2B_API.Typdochodkuviewpdf
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _pracovnyPomerView As SocPoist_B2B_API.Pracovnypomerview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _pracovnyPomerViewPdf As SocPoist_B2B_API.Pracovnypomerviewpdf
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumNarodeniaDietataView As SocPoist_B2B_API.Datumnarodeniadietataview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _typZamestnancaKod As SocPoist_B2B_API.Typzamestnancakod
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _dpDatumVznikuView As SocPoist_B2B_API.Dpdatumvznikuview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumVznikuPoisteniaView As SocPoist_B2B_API.Datumvznikupoisteniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumZruseniaPrihlaseniaView As SocPoist_B2B_API.Datumzruseniaprihlaseniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumUkonceniaMdRdView As SocPoist_B2B_API.Datumukonceniamdrdview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _dovodPreruseniaView As SocPoist_B2B_API.Dovodpreruseniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumVznikuPreruseniaView As SocPoist_B2B_API.Datumvznikupreruseniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _pvnDatumVznikuView As SocPoist_B2B_API.Pvndatumvznikuview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _zruseniePrihlasenia As SocPoist_B2B_API.Zrusenieprihlasenia
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumNarodeniaView As SocPoist_B2B_API.Datumnarodeniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumZanikuPreruseniaView As SocPoist_B2B_API.Datumzanikupreruseniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _npDatumVznikuView As SocPoist_B2B_API.Npdatumvznikuview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumPrijatiaView As SocPoist_B2B_API.Datumprijatiaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumZaciatkuPodnikaniaView As SocPoist_B2B_API.Datumzaciatkupodnikaniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _pvnDatumZanikuView As SocPoist_B2B_API.Pvndatumzanikuview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumUkonceniaPodnikaniaView As SocPoist_B2B_API.Datumukonceniapodnikaniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumUplatneniaZmenyView As SocPoist_B2B_API.Datumuplatneniazmenyview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _npDatumZanikuView As SocPoist_B2B_API.Npdatumzanikuview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumVystaveniaView As SocPoist_B2B_API.Datumvystaveniaview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _dpDatumZanikuView As SocPoist_B2B_API.Dpdatumzanikuview
		''' <summary>
		''' _typIdentifikatoraFoView is a separate field from _typIdentifikatoraFoKod declared
		''' above, and from _zelTypIdentifikatoraView declared below.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _typIdentifikatoraFoView As SocPoist_B2B_API.Typidentifikatorafoview
		''' <summary>
		''' _dovodZmenyDP has three fields with three types: the base field in the first group, this
		''' ViewPdf field, and _dovodZmenyDPView a few lines down.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _dovodZmenyDPViewPdf As SocPoist_B2B_API.Dovodzmenydpviewpdf
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _typVdIvdDochodokView As SocPoist_B2B_API.Typvdivddochodokview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumOznUplatnOopView As SocPoist_B2B_API.Datumoznuplatnoopview
		''' <summary>
		''' The PredReg name appears in four separate fields: _datumPredReg in the first group, plus
		''' _formattedDatPredReg, _formattedDatumPredReg and _formattedDatumCasPredReg here. Their
		''' names differ by only a few letters, so check which one you are editing.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _formattedCreatedDate As SocPoist_B2B_API.Formattedcreateddate
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumZaciatkuRdView As SocPoist_B2B_API.Datumzaciatkurdview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _formattedDatPredReg As SocPoist_B2B_API.Formatteddatpredreg
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _icpvPrehladDetail As SocPoist_B2B_API.Icpvprehladdetail
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _dovodZmenyDPView As SocPoist_B2B_API.Dovodzmenydpview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumUkonceniaMdView As SocPoist_B2B_API.Datumukonceniamdview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _typVdIvdDochodokViewPdf As SocPoist_B2B_API.Typvdivddochodokviewpdf
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumVznikPVView As SocPoist_B2B_API.Datumvznikpvview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumUkonceniaRdView As SocPoist_B2B_API.Datumukonceniardview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _formattedDatumCasPredReg As SocPoist_B2B_API.Formatteddatumcaspredreg
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumOznUkoncUplatnOopView As SocPoist_B2B_API.Datumoznukoncuplatnoopview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _formattedDatumPredReg As SocPoist_B2B_API.Formatteddatumpredreg
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _vdIvdZaciatokView As SocPoist_B2B_API.Vdivdzaciatokview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _datumZaciatkuMdView As SocPoist_B2B_API.Datumzaciatkumdview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _typZamestnancaKodView As SocPoist_B2B_API.Typzamestnancakodview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _zelTypIdentifikatoraView As SocPoist_B2B_API.Zeltypidentifikatoraview
		''' <summary>
		''' Obdobie2, Kodpobocky3 and Cislouctuakod1 are suffixed type names like Icpv4 and
		''' Schema55. Each field must use the suffixed name as it is written.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _obdobie As SocPoist_B2B_API.Obdobie2
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _kodPobocky As SocPoist_B2B_API.Kodpobocky3
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _cisloUctuAKod As SocPoist_B2B_API.Cislouctuakod1
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _npVyskaVzView As SocPoist_B2B_API.Npvyskavzview
		''' <summary>
		''' The fields from _prerusenie through _prihlaska use the plain naming rule. Fields whose
		''' names start with rl have no shared type, so each one holds its own value.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _prerusenie As SocPoist_B2B_API.Prerusenie
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _rlZamestnanca As SocPoist_B2B_API.Rlzamestnanca
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _rlSzco As SocPoist_B2B_API.Rlszco
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _odhlaska As SocPoist_B2B_API.Odhlaska
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _zmena As SocPoist_B2B_API.Zmena
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _rlDpo As SocPoist_B2B_API.Rldpo
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _rlFoStat As SocPoist_B2B_API.Rlfostat
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _prihlaska As SocPoist_B2B_API.Prihlaska
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _npNeplatiOdView As SocPoist_B2B_API.Npneplatiodview
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _dpVyskaVzView As SocPoist_B2B_API.Dpvyskavzview
		''' <summary>
		''' _dp is typed Dp. Each field that only begins with dp, such as _dpDatumVznikuView or
		''' _dpVyskaVzView, is a separate field with its own type.
		''' </summary>
		<DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _dp As SocPoist_B2B_API.Dp


		#End Region  ' Declarations 


	End Class


End Class

End Namespace
