' Groups a flat record of values as auto-implemented properties on a nested class, and every
' property has its own dedicated type rather than a primitive such as String or Date. There is no
' logic here: no constructor, no validation and no conversion. Each getter returns what the last
' setter stored, so the formats named in the XML comments are not checked by this code. Related
' properties, such as a raw value and its View or ViewPdf form, are separate storage slots, and
' callers must keep them consistent themselves.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API
    Partial Public Class Properties44


        ''' <summary>
        ''' SktDatum_zanikuDp
        '''             Konstantný/validný formát YYYY-MM-DD
        ''' </summary>
        Public Property datumZanikDp As Datumzanikdp

        ''' <summary>
        ''' Výberová podmienka. Možné hodnoty: “50” alebo “71”
        ''' </summary>
        Public Property dovodZmenyDP As Dovodzmenydp

        ''' <summary>
        ''' SktDatum_vzniku_pv
        '''             Format YYYY-MM-DD
        ''' </summary>
        Public Property datumVznikPV As Datumvznikpv

        ''' <summary>
        ''' Holds the processing state separately from stavSpracovaniaView further down. Assigning
        ''' one leaves the other unchanged, so code that fills this object must set both when both
        ''' are read.
        ''' </summary>
        Public Property stavSpracovania As Stavspracovania1

        ''' <summary>
        ''' Cas_spracovania_jvp
        '''             Format HH:MM
        ''' </summary>
        Public Property casSpracovaniaJvp As Casspracovaniajvp

        ''' <summary>
        ''' SktDatum_vzniku_zaniku_dp
        '''             Konstantný/validný formát YYYY-MM-DD
        ''' </summary>
        Public Property datumVznikZanikDp As Datumvznikzanikdp

        ''' <summary>
        ''' Like every property here, it accepts any value of its type on assignment, because
        ''' nothing inspects the value when it is set.
        ''' </summary>
        Public Property zecPomer As Zecpomer

        Public Property stavAkceptovania As Stavakceptovania1

        Public Property vystavilTelCislo As Vystaviltelcislo

        Public Property vystavilEMail As Vystavilemail

        ''' <summary>
        ''' Priznak pre uzemnu prislusnost zamestnanca
        ''' </summary>
        Public Property zam50ucast As Zam50ucast

        ''' <summary>
        ''' Príznak pre územnú príslušnosť na vyberanie FO.
        ''' </summary>
        Public Property par7ods2 As Par7ods2

        Public Property obecPolicajt As Obecpolicajt

        ''' <summary>
        ''' ID reportovacej struktúry v ktorej je uzivatel registrovany.
        ''' </summary>
        Public Property idStruktReg As Idstruktreg

        ''' <summary>
        ''' Cislo registracie externého zamestnanca
        ''' </summary>
        Public Property cisloRegistracieEzu As Cisloregistracieezu

        ''' <summary>
        ''' SktDatum dátum predchádzajúcej registrácie
        ''' </summary>
        Public Property datumPredReg As Datumpredreg

        ''' <summary>
        ''' Výberová podmienka. Možné hodnoty (Z0, Z9, D8, A2)
        ''' </summary>
        Public Property typZamestnancaExt As Typzamestnancaext

        ''' <summary>
        ''' wsRFO and wsRFORetVal are two independent slots. Storing a value in one does not
        ''' populate the other, so any relation between them is kept by the code that assigns them.
        ''' </summary>
        Public Property wsRFO As Wsrfo

        Public Property wsRFORetVal As Wsrforetval

        Public Property cudzinecFo As Cudzinecfo

        Public Property emailFo As Emailfo

        Public Property telefonFo As Telefonfo

        Public Property statNarodenia As Statnarodenia

        ''' <summary>
        ''' Identifikátor íčka rodiča.
        ''' </summary>
        Public Property icpv As Icpv4

        Public Property rcDietata As Rcdietata

        Public Property menoDietata As Menodietata

        Public Property priezviskoDietata As Priezviskodietata

        ''' <summary>
        ''' schema is an ordinary settable property like the rest. No code in this class reads it to
        ''' decide how other properties are interpreted.
        ''' </summary>
        Public Property schema As Schema65

        Public Property datumOznUplatnOop As Datumoznuplatnoop

        Public Property datumOznUkoncUplatnOop As Datumoznukoncuplatnoop

        Public Property miestoVykonuPrace As Miestovykonuprace

        Public Property druhVykonavanejPrace As Druhvykonavanejprace

        Public Property rozsahPracovnehoCasu As Rozsahpracovnehocasu

        ''' <summary>
        ''' The Int-suffixed properties from here to cudzinecFoInt sit beside zam50ucast, par7ods2,
        ''' obecPolicajt and cudzinecFo declared above. The two sides share no storage, so a change
        ''' to one side is not reflected in the other.
        ''' </summary>
        Public Property zam50ucastInt As Zam50ucastint

        Public Property par7ods2Int As Par7ods2int

        Public Property obecPolicajtInt As Obecpolicajtint

        Public Property cudzinecFoInt As Cudzinecfoint

        ''' <summary>
        ''' stats, fos, foRoles, roleInterrupts and roleExclusions are typed by their own classes.
        ''' Whatever they contain is reached through those types, not through members of this class.
        ''' </summary>
        Public Property stats As Stats1

        Public Property fos As Fos

        Public Property foRoles As Foroles

        Public Property roleInterrupts As Roleinterrupts

        Public Property roleExclusions As Roleexclusions

        ''' <summary>
        ''' Most properties from here on have a View, ViewPdf or formatted name alongside a raw
        ''' value elsewhere in the class, for example stavAkceptovaniaView next to stavAkceptovania.
        ''' None of them is computed from its raw counterpart, so each holds only what was assigned
        ''' to it.
        ''' </summary>
        Public Property stavAkceptovaniaView As Stavakceptovaniaview

        Public Property casSpracovaniaJvpView As Casspracovaniajvpview

        Public Property stavSpracovaniaView As Stavspracovaniaview

        Public Property datumZaciatkuMdRdView As Datumzaciatkumdrdview

        Public Property datumZanikuPoisteniaView As Datumzanikupoisteniaview

        Public Property pobockaEnumerations As Pobockaenumerations

        Public Property typIdentifikatoraFoKod As Typidentifikatorafokod

        ''' <summary>
        ''' View and ViewPdf properties for the same data, such as pracovnyPomerView and
        ''' pracovnyPomerViewPdf, are separate slots, and both must be filled if both are read.
        ''' </summary>
        Public Property rodinnyStavViewPdf As Rodinnystavviewpdf

        Public Property typDochodkuViewPdf As Typdochodkuviewpdf

        Public Property pracovnyPomerView As Pracovnypomerview

        Public Property pracovnyPomerViewPdf As Pracovnypomerviewpdf

        Public Property datumNarodeniaDietataView As Datumnarodeniadietataview

        Public Property typZamestnancaKod As Typzamestnancakod

        Public Property dpDatumVznikuView As Dpdatumvznikuview

        Public Property datumVznikuPoisteniaView As Datumvznikupoisteniaview

        Public Property datumZruseniaPrihlaseniaView As Datumzruseniaprihlaseniaview

        Public Property datumUkonceniaMdRdView As Datumukonceniamdrdview

        Public Property dovodPreruseniaView As Dovodpreruseniaview

        Public Property datumVznikuPreruseniaView As Datumvznikupreruseniaview

        Public Property pvnDatumVznikuView As Pvndatumvznikuview

        Public Property zruseniePrihlasenia As Zrusenieprihlasenia

        Public Property datumNarodeniaView As Datumnarodeniaview

        Public Property datumZanikuPreruseniaView As Datumzanikupreruseniaview

        Public Property npDatumVznikuView As Npdatumvznikuview

        Public Property datumPrijatiaView As Datumprijatiaview

        Public Property datumZaciatkuPodnikaniaView As Datumzaciatkupodnikaniaview

        Public Property pvnDatumZanikuView As Pvndatumzanikuview

        Public Property datumUkonceniaPodnikaniaView As Datumukonceniapodnikaniaview

        Public Property datumUplatneniaZmenyView As Datumuplatneniazmenyview

        Public Property npDatumZanikuView As Npdatumzanikuview

        Public Property datumVystaveniaView As Datumvystaveniaview

        Public Property dpDatumZanikuView As Dpdatumzanikuview

        Public Property typIdentifikatoraFoView As Typidentifikatorafoview

        Public Property dovodZmenyDPViewPdf As Dovodzmenydpviewpdf

        Public Property typVdIvdDochodokView As Typvdivddochodokview

        Public Property datumOznUplatnOopView As Datumoznuplatnoopview

        ''' <summary>
        ''' Like the other formatted properties, this one is not derived from any raw property.
        ''' formattedDatPredReg, formattedDatumCasPredReg and formattedDatumPredReg below are
        ''' likewise not computed from datumPredReg; each is stored and returned as assigned.
        ''' </summary>
        Public Property formattedCreatedDate As Formattedcreateddate

        Public Property datumZaciatkuRdView As Datumzaciatkurdview

        Public Property formattedDatPredReg As Formatteddatpredreg

        Public Property icpvPrehladDetail As Icpvprehladdetail

        Public Property dovodZmenyDPView As Dovodzmenydpview

        Public Property datumUkonceniaMdView As Datumukonceniamdview

        Public Property typVdIvdDochodokViewPdf As Typvdivddochodokviewpdf

        Public Property datumVznikPVView As Datumvznikpvview

        Public Property datumUkonceniaRdView As Datumukonceniardview

        Public Property formattedDatumCasPredReg As Formatteddatumcaspredreg

        Public Property datumOznUkoncUplatnOopView As Datumoznukoncuplatnoopview

        Public Property formattedDatumPredReg As Formatteddatumpredreg

        ''' <summary>
        ''' VdIvdZaciatok
        '''             31-12-9999 Vdovy/vdovci
        ''' </summary>
        Public Property vdIvdZaciatokView As Vdivdzaciatokview

        Public Property datumZaciatkuMdView As Datumzaciatkumdview

        Public Property typZamestnancaKodView As Typzamestnancakodview

        Public Property zelTypIdentifikatoraView As Zeltypidentifikatoraview

        ''' <summary>
        ''' obdobie, kodPobocky and cisloUctuAKod are declared with numbered type names. Changing
        ''' one of these types changes what every caller may assign, since the property exposes its
        ''' type directly.
        ''' </summary>
        Public Property obdobie As Obdobie2

        Public Property kodPobocky As Kodpobocky3

        Public Property cisloUctuAKod As Cislouctuakod1

        Public Property npVyskaVzView As Npvyskavzview

        ''' <summary>
        ''' prerusenie, rlZamestnanca, rlSzco, odhlaska, zmena, rlDpo, rlFoStat and prihlaska each
        ''' hold a value of its own type. This class does not restrict how many of them are set at
        ''' once.
        ''' </summary>
        Public Property prerusenie As Prerusenie

        Public Property rlZamestnanca As Rlzamestnanca

        Public Property rlSzco As Rlszco

        Public Property odhlaska As Odhlaska

        Public Property zmena As Zmena

        Public Property rlDpo As Rldpo

        Public Property rlFoStat As Rlfostat

        Public Property prihlaska As Prihlaska

        Public Property npNeplatiOdView As Npneplatiodview

        Public Property dpVyskaVzView As Dpvyskavzview

        ''' <summary>
        ''' dp is independent of the dp-prefixed View properties such as dpDatumVznikuView and
        ''' dpVyskaVzView. Those are not filled from it, and assigning it does not change them.
        ''' </summary>
        Public Property dp As Dp

    End Class

End Class

End Namespace
