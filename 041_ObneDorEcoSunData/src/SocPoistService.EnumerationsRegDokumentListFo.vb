Partial Public Class SocPoistService

    Partial Public Class regDokumentListFo

        Partial Public Class Responsedata

            ''' <summary>
            '''     Gets or sets a value indicating the datum predreg of the
            '''    responsedata.
            ''' </summary>
            ''' <value>
            '''     The datum predreg.
            ''' </value>
            Public Property datumPredReg As Date

            ''' <summary>
            '''     Gets or sets the typ zamestnanca ext.
            ''' </summary>
            ''' <value>
            '''     The typ zamestnanca ext.
            ''' </value>
            Public Property typZamestnancaExt As String

            ''' <summary>
            '''     Gets or sets the ws rfo.
            ''' </summary>
            ''' <value>
            '''     The ws rfo.
            ''' </value>
            Public Property wsRFO As Integer

            ''' <summary>
            '''     Gets or sets the ws rfo ret.
            ''' </summary>
            ''' <value>
            '''     The ws rfo ret.
            ''' </value>
            Public Property wsRFORetVal As Integer

            ''' <summary>
            '''     Gets or sets a value indicating whether this instance cudzinec.
            '''     fo.
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [cudzinec fo]; otherwise, <c>false</c>.
            ''' </value>
            Public Property cudzinecFo As Boolean

            ''' <summary>
            '''     Gets or sets the email.
            ''' </summary>
            ''' <value>
            '''     The email.
            ''' </value>
            Public Property emailFo As String

            ''' <summary>
            '''     Gets or sets the telefon.
            ''' </summary>
            ''' <value>
            '''     The telefon.
            ''' </value>
            Public Property telefonFo As String

            ''' <summary>
            '''     Gets or sets the stat narodenia.
            ''' </summary>
            ''' <value>
            '''     The stat narodenia.
            ''' </value>
            Public Property statNarodenia As String

            ''' <summary>
            '''     Gets or sets the icpv.
            ''' </summary>
            ''' <value>
            '''     The icpv.
            ''' </value>
            Public Property icpv As String

            ''' <summary>
            '''     Gets or sets the RC dietata.
            ''' </summary>
            ''' <value>
            '''     The RC dietata.
            ''' </value>
            Public Property rcDietata As String

            ''' <summary>
            '''     Gets or sets the meno dietata.
            ''' </summary>
            ''' <value>
            '''     The meno dietata.
            ''' </value>
            Public Property menoDietata As String

            ''' <summary>
            '''     Gets or sets the priezvisko dietata.
            ''' </summary>
            ''' <value>
            '''     The priezvisko dietata.
            ''' </value>
            Public Property priezviskoDietata As String

            ''' <summary>
            '''     Gets or sets the schema.
            ''' </summary>
            ''' <value>
            '''     The schema.
            ''' </value>
            Public Property schema As String

            ''' <summary>
            '''     Gets or sets the datum ozn uplatn oop.
            ''' </summary>
            ''' <value>
            '''     The datum ozn uplatn oop.
            ''' </value>
            Public Property datumOznUplatnOop As Date

            ''' <summary>
            '''     Gets or sets the datum ozn ukonc uplatn oop.
            ''' </summary>
            ''' <value>
            '''     The datum ozn ukonc uplatn oop.
            ''' </value>
            Public Property datumOznUkoncUplatnOop As Date

            ''' <summary>
            '''     Gets or sets the miesto vykonu prace.
            ''' </summary>
            ''' <value>
            '''     The miesto vykonu prace.
            ''' </value>
            Public Property miestoVykonuPrace As String

            ''' <summary>
            '''     Gets or sets the druh vykonavanej prace.
            ''' </summary>
            ''' <value>
            '''     The druh vykonavanej prace.
            ''' </value>
            Public Property druhVykonavanejPrace As String

            ''' <summary>
            '''     Gets or sets the rozsah pracovneho casu.
            ''' </summary>
            ''' <value>
            '''     The rozsah pracovneho casu.
            ''' </value>
            Public Property rozsahPracovnehoCasu As Integer

            ''' <summary>
            '''     Gets or sets the zam50ucast int.
            ''' </summary>
            ''' <value>
            '''     The zam50ucast int.
            ''' </value>
            Public Property zam50ucastInt As Integer

            ''' <summary>
            '''     Gets or sets the par7ods2 int.
            ''' </summary>
            ''' <value>
            '''     The par7ods2 int.
            ''' </value>
            Public Property par7ods2Int As Integer

            ''' <summary>
            '''     Gets or sets the obec policajt int.
            ''' </summary>
            ''' <value>
            '''     The obec policajt int.
            ''' </value>
            Public Property obecPolicajtInt As Integer

            ''' <summary>
            '''     Gets or sets the cudzinec fo int.
            ''' </summary>
            ''' <value>
            '''     The cudzinec fo int.
            ''' </value>
            Public Property cudzinecFoInt As Integer

            ''' <summary>
            '''     Gets or sets the statistics.
            ''' </summary>
            ''' <value>
            '''     The statistics.
            ''' </value>
            Public Property stats As Stat

            ''' <summary>
            '''     Gets or sets the fos.
            ''' </summary>
            ''' <value>
            '''     The fos.
            ''' </value>
            Public Property fos As Fos

            ''' <summary>
            '''     Gets or sets the fo roles.
            ''' </summary>
            ''' <value>
            '''     The fo roles.
            ''' </value>
            Public Property foRoles As Foroles

            ''' <summary>
            '''     Gets or sets the role interrupts.
            ''' </summary>
            ''' <value>
            '''     The role interrupts.
            ''' </value>
            Public Property roleInterrupts As Roleinterrupts

            ''' <summary>
            '''     Gets or sets the role exclusions.
            ''' </summary>
            ''' <value>
            '''     The role exclusions.
            ''' </value>
            Public Property roleExclusions As Roleexclusions

            ''' <summary>
            '''     Gets or sets a value indicating the stav akceptovania view of
            '''    the responsedata.
            ''' </summary>
            ''' <value>
            '''     The stav akceptovania view.
            ''' </value>
            Public Property stavAkceptovaniaView As String

            ''' <summary>
            '''     Gets or sets a value indicating the cas spracovania jvp view
            '''     of the responsedata.
            ''' </summary>
            ''' <value>
            '''     The cas spracovania jvp view.
            ''' </value>
            Public Property casSpracovaniaJvpView As String

            ''' <summary>
            '''     Gets or sets a value indicating the stav spracovania view of
            '''    the responsedata.
            ''' </summary>
            ''' <value>
            '''     The stav spracovania view.
            ''' </value>
            Public Property stavSpracovaniaView As String

            ''' <summary>
            '''     Gets or sets the datum zaciatku md RD view.
            ''' </summary>
            ''' <value>
            '''     The datum zaciatku md RD view.
            ''' </value>
            Public Property datumZaciatkuMdRdView As String

            ''' <summary>
            '''     Gets or sets the datum zaniku poisteniaview.
            ''' </summary>
            ''' <value>
            '''     The datum zaniku poisteniaview.
            ''' </value>
            Public Property datumZanikuPoisteniaView As String

            ''' <summary>
            '''     Gets or sets the pobocka enumerations.
            ''' </summary>
            ''' <value>
            '''     The pobocka enumerations.
            ''' </value>
            Public Property pobockaEnumerations As Pobockaenumeration

            ''' <summary>
            '''     Gets or sets a value indicating the typ identifikatora fo kod
            '''    of the responsedata.
            ''' </summary>
            ''' <value>
            '''     The typ identifikatora fo kod.
            ''' </value>
            Public Property typIdentifikatoraFoKod As String

            ''' <summary>
            '''     Gets or sets the rodinny stav view PDF.
            ''' </summary>
            ''' <value>
            '''     The rodinny stav view PDF.
            ''' </value>
            Public Property rodinnyStavViewPdf As String

            ''' <summary>
            '''     Gets or sets the typ dochodku view PDF.
            ''' </summary>
            ''' <value>
            '''     The typ dochodku view PDF.
            ''' </value>
            Public Property typDochodkuViewPdf As String

            ''' <summary>
            '''     Gets or sets a value indicating the pracovny pomer view of the
            '''    responsedata.
            ''' </summary>
            ''' <value>
            '''     The pracovny pomer view.
            ''' </value>
            Public Property pracovnyPomerView As String

            ''' <summary>
            '''     Gets or sets the pracovny pomer view PDF.
            ''' </summary>
            ''' <value>
            '''     The pracovny pomer view PDF.
            ''' </value>
            Public Property pracovnyPomerViewPdf As String

            ''' <summary>
            '''     Gets or sets the datum narodenia dietata view.
            ''' </summary>
            ''' <value>
            '''     The datum narodenia dietata view.
            ''' </value>
            Public Property datumNarodeniaDietataView As String

            ''' <summary>
            '''     Gets or sets the typ zamestnanca kod.
            ''' </summary>
            ''' <value>
            '''     The typ zamestnanca kod.
            ''' </value>
            Public Property typZamestnancaKod As String

            ''' <summary>
            '''     Gets or sets the datum vzniku dp view.
            ''' </summary>
            ''' <value>
            '''     The datum vzniku dp view.
            ''' </value>
            Public Property dpDatumVznikuView As String

            ''' <summary>
            '''     Gets or sets the datum vzniku poistenia view.
            ''' </summary>
            ''' <value>
            '''     The datum vzniku poistenia view.
            ''' </value>
            Public Property datumVznikuPoisteniaView As String

            ''' <summary>
            '''     Gets or sets the datum zruseniaprihlasenia view.
            ''' </summary>
            ''' <value>
            '''     The datum zruseniaprihlasenia view.
            ''' </value>
            Public Property datumZruseniaPrihlaseniaView As String

            ''' <summary>
            '''     Gets or sets the datum ukoncenia view.
            ''' </summary>
            ''' <value>
            '''     The datum ukoncenia view.
            ''' </value>
            Public Property datumUkonceniaMdRdView As String

            ''' <summary>
            '''     Gets or sets the dovod preruseniaview.
            ''' </summary>
            ''' <value>
            '''     The dovod preruseniaview.
            ''' </value>
            Public Property dovodPreruseniaView As String

            ''' <summary>
            '''     Gets or sets the datum vzniku preruseniaview.
            ''' </summary>
            ''' <value>
            '''     The datum vzniku preruseniaview.
            ''' </value>
            Public Property datumVznikuPreruseniaView As String

            ''' <summary>
            '''     Gets or sets the pvn datum vznikuview.
            ''' </summary>
            ''' <value>
            '''     The pvn datum vznikuview.
            ''' </value>
            Public Property pvnDatumVznikuView As String

            ''' <summary>
            '''     Gets or sets a value indicating whether [zruseniePrihlasenia].
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [zruseniePrihlasenia]; otherwise, <c>false</c>.
            ''' </value>
            Public Property zruseniePrihlasenia As Boolean

            ''' <summary>
            '''     Gets or sets the datum narodenia view.
            ''' </summary>
            ''' <value>
            '''     The datum narodenia view.
            ''' </value>
            Public Property datumNarodeniaView As String

            ''' <summary>
            '''     Gets or sets the datum zaniku preruseniaview.
            ''' </summary>
            ''' <value>
            '''     The datum zaniku preruseniaview.
            ''' </value>
            Public Property datumZanikuPreruseniaView As String

            ''' <summary>
            '''     Gets or sets the np datum vzniku view.
            ''' </summary>
            ''' <value>
            '''     The np datum vzniku view.
            ''' </value>
            Public Property npDatumVznikuView As String

            ''' <summary>
            '''     Gets or sets the datum prijatia view.
            ''' </summary>
            ''' <value>
            '''     The datum prijatia view.
            ''' </value>
            Public Property datumPrijatiaView As String

            ''' <summary>
            '''     Gets or sets the datum zaciatku podnikania view.
            ''' </summary>
            ''' <value>
            '''     The datum zaciatku podnikania view.
            ''' </value>
            Public Property datumZaciatkuPodnikaniaView As String

            ''' <summary>
            '''     Gets or sets the pvn datum zaniku view.
            ''' </summary>
            ''' <value>
            '''     The pvn datum zaniku view.
            ''' </value>
            Public Property pvnDatumZanikuView As String

            ''' <summary>
            '''     Gets or sets the datum ukoncenia podnikania view.
            ''' </summary>
            ''' <value>
            '''     The datum ukoncenia podnikania view.
            ''' </value>
            Public Property datumUkonceniaPodnikaniaView As String

            ''' <summary>
            '''     Gets or sets the datum uplatnenia zmeny view.
            ''' </summary>
            ''' <value>
            '''     The datum uplatnenia zmeny view.
            ''' </value>
            Public Property datumUplatneniaZmenyView As String

            ''' <summary>
            '''     Gets or sets the np datum zaniku view.
            ''' </summary>
            ''' <value>
            '''     The np datum zaniku view.
            ''' </value>
            Public Property npDatumZanikuView As String

            ''' <summary>
            '''     Gets or sets the datum vystavenia view.
            ''' </summary>
            ''' <value>
            '''     The datum vystavenia view.
            ''' </value>
            Public Property datumVystaveniaView As String

            ''' <summary>
            '''     Gets or sets the dp datum zaniku view.
            ''' </summary>
            ''' <value>
            '''     The dp datum zaniku view.
            ''' </value>
            Public Property dpDatumZanikuView As String

            ''' <summary>
            '''     Gets or sets the typ identifikatora fo view.
            ''' </summary>
            ''' <value>
            '''     The typ identifikatora fo view.
            ''' </value>
            Public Property typIdentifikatoraFoView As String

            ''' <summary>
            '''     Gets or sets the dovod zmeny DP view PDF.
            ''' </summary>
            ''' <value>
            '''     The dovod zmeny DP view PDF.
            ''' </value>
            Public Property dovodZmenyDPViewPdf As String

            ''' <summary>
            '''     Gets or sets the typ vd ivd dochodok view.
            ''' </summary>
            ''' <value>
            '''     The typ vd ivd dochodok view.
            ''' </value>
            Public Property typVdIvdDochodokView As String

            ''' <summary>
            '''     Gets or sets a value indicating the datum ozn uplatn oop view
            '''     of the responsedata.
            ''' </summary>
            ''' <value>
            '''     The datum ozn uplatn oop view.
            ''' </value>
            Public Property datumOznUplatnOopView As String

            ''' <summary>
            '''     Gets or sets the formatted created date.
            ''' </summary>
            ''' <value>
            '''     The formatted created date.
            ''' </value>
            Public Property formattedCreatedDate As String

            ''' <summary>
            '''     Gets or sets the datum zaciatku rd view.
            ''' </summary>
            ''' <value>
            '''     The datum zaciatku rd view.
            ''' </value>
            Public Property datumZaciatkuRdView As String

            ''' <summary>
            '''     Gets or sets the formatted dat predreg.
            ''' </summary>
            ''' <value>
            '''     The formatted dat predreg.
            ''' </value>
            Public Property formattedDatPredReg As String

            ''' <summary>
            '''     Gets or sets the icpv prehlad detail.
            ''' </summary>
            ''' <value>
            '''     The icpv prehlad detail.
            ''' </value>
            Public Property icpvPrehladDetail As String

            ''' <summary>
            '''     Gets or sets the dovod zmeny DP view.
            ''' </summary>
            ''' <value>
            '''     The dovod zmeny DP view.
            ''' </value>
            Public Property dovodZmenyDPView As String

            ''' <summary>
            '''     Gets or sets the datum ukoncenia md view.
            ''' </summary>
            ''' <value>
            '''     The datum ukoncenia md view.
            ''' </value>
            Public Property datumUkonceniaMdView As String

            ''' <summary>
            '''     Gets or sets the typ vd ivd dochodok view PDF.
            ''' </summary>
            ''' <value>
            '''     The typ vd ivd dochodok view PDF.
            ''' </value>
            Public Property typVdIvdDochodokViewPdf As String

            ''' <summary>
            '''     Gets or sets the datum vznik pv view.
            ''' </summary>
            ''' <value>
            '''     The datum vznik pv view.
            ''' </value>
            Public Property datumVznikPVView As String

            ''' <summary>
            '''     Gets or sets the datum ukoncenia rd view.
            ''' </summary>
            ''' <value>
            '''     The datum ukoncenia rd view.
            ''' </value>
            Public Property datumUkonceniaRdView As String

            ''' <summary>
            '''     Gets or sets the formatted datum cas predreg.
            ''' </summary>
            ''' <value>
            '''     The formatted datum cas predreg.
            ''' </value>
            Public Property formattedDatumCasPredReg As String

            ''' <summary>
            '''     Gets or sets the datum ozn ukonc uplatn oop view.
            ''' </summary>
            ''' <value>
            '''     The datum ozn ukonc uplatn oop view.
            ''' </value>
            Public Property datumOznUkoncUplatnOopView As String

            ''' <summary>
            '''     Gets or sets the formatted datum predreg.
            ''' </summary>
            ''' <value>
            '''     The formatted datum predreg.
            ''' </value>
            Public Property formattedDatumPredReg As String

            ''' <summary>
            '''     Gets or sets the vd ivd zaciatok view.
            ''' </summary>
            ''' <value>
            '''     The vd ivd zaciatok view.
            ''' </value>
            Public Property vdIvdZaciatokView As String

            ''' <summary>
            '''     Gets or sets the datum zaciatku md view.
            ''' </summary>
            ''' <value>
            '''     The datum zaciatku md view.
            ''' </value>
            Public Property datumZaciatkuMdView As String

            ''' <summary>
            '''     Gets or sets the typ zamestnanca kod view.
            ''' </summary>
            ''' <value>
            '''     The typ zamestnanca kod view.
            ''' </value>
            Public Property typZamestnancaKodView As String

            ''' <summary>
            '''     Gets or sets the zel typ identifikatora view.
            ''' </summary>
            ''' <value>
            '''     The zel typ identifikatora view.
            ''' </value>
            Public Property zelTypIdentifikatoraView As String

            ''' <summary>
            '''     Gets or sets the obdobie.
            ''' </summary>
            ''' <value>
            '''     The obdobie.
            ''' </value>
            Public Property obdobie As Date

            ''' <summary>
            '''     Gets or sets the kod pobocky.
            ''' </summary>
            ''' <value>
            '''     The kod pobocky.
            ''' </value>
            Public Property kodPobocky As String

            ''' <summary>
            '''     Gets or sets the cislo uctu a kod.
            ''' </summary>
            ''' <value>
            '''     The cislo uctu a kod.
            ''' </value>
            Public Property cisloUctuAKod As String

            ''' <summary>
            '''     Gets or sets the np vyska vz view.
            ''' </summary>
            ''' <value>
            '''     The np vyska vz view.
            ''' </value>
            Public Property npVyskaVzView As String

            ''' <summary>
            '''     Gets or sets a value indicating whether [prerusenie].
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [prerusenie]; otherwise, <c>false</c>.
            ''' </value>
            Public Property prerusenie As Boolean

            ''' <summary>
            '''     Gets or sets a value indicating whether rl zamestnanca.
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [rl zamestnanca]; otherwise, <c>false</c>.
            ''' </value>
            Public Property rlZamestnanca As Boolean

            ''' <summary>
            '''     Gets or sets a value indicating whether [rlSzco].
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [rlSzco]; otherwise, <c>false</c>.
            ''' </value>
            Public Property rlSzco As Boolean

            ''' <summary>
            '''     Gets or sets a value indicating whether [odhlaska].
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [odhlaska]; otherwise, <c>false</c>.
            ''' </value>
            Public Property odhlaska As Boolean

            ''' <summary>
            '''     Gets or sets a value indicating whether [zmena].
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [zmena]; otherwise, <c>false</c>.
            ''' </value>
            Public Property zmena As Boolean

            ''' <summary>
            '''     Gets or sets a value indicating whether [rl dpo].
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [rl dpo]; otherwise, <c>false</c>.
            ''' </value>
            Public Property rlDpo As Boolean

            ''' <summary>
            '''     Gets or sets a value indicating whether [rl fo stat].
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [rl fo stat]; otherwise, <c>false</c>.
            ''' </value>
            Public Property rlFoStat As Boolean

            ''' <summary>
            '''     Gets or sets a value indicating whether [prihlaska].
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if [prihlaska]; otherwise, <c>false</c>.
            ''' </value>
            Public Property prihlaska As Boolean

            ''' <summary>
            '''     Gets or sets the np neplati od view.
            ''' </summary>
            ''' <value>
            '''     The np neplati od view.
            ''' </value>
            Public Property npNeplatiOdView As String

            ''' <summary>
            '''     Gets or sets the dp vyska vz view.
            ''' </summary>
            ''' <value>
            '''     The dp vyska vz view.
            ''' </value>
            Public Property dpVyskaVzView As String

            ''' <summary>
            '''     Gets or sets a value indicating whether this instance dp.
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if dp; otherwise, <c>false</c>.
            ''' </value>
            Public Property dp As Boolean

            ''' <summary>
            '''     Gets or sets the ip neplati od view.
            ''' </summary>
            ''' <value>
            '''     The ip neplati od view.
            ''' </value>
            Public Property ipNeplatiOdView As String

            ''' <summary>
            '''     Gets or sets a value indicating whether this instance dohoda.
            ''' </summary>
            ''' <value>
            '''     <c>true</c> if dohoda; otherwise, <c>false</c>.
            ''' </value>
            Public Property dohoda As Boolean

            ''' <summary>
            '''     Gets or sets the pvn vyska vz view.
            ''' </summary>
            ''' <value>
            '''     The pvn vyska vz view.
            ''' </value>
            Public Property pvnVyskaVzView As String

            ''' <summary>
            '''     Gets or sets the pohlavie view.
            ''' </summary>
            ''' <value>
            '''     The pohlavie view.
            ''' </value>
            Public Property pohlavieView As String

            ''' <summary>
            '''     Gets or sets the typ dochodku view.
            ''' </summary>
            ''' <value>
            '''     The typ dochodku view.
            ''' </value>
            Public Property typDochodkuView As String

            ''' <summary>
            '''     Gets or sets the rodinny stav view.
            ''' </summary>
            ''' <value>
            '''     The rodinny stav view.
            ''' </value>
            Public Property rodinnyStavView As String

            ''' <summary>
            '''     Gets or sets the icpv doplnene.
            ''' </summary>
            ''' <value>
            '''     The icpv doplnene.
            ''' </value>
            Public Property icpvDoplnene As String

            ''' <summary>
            '''     Gets or sets the key.
            ''' </summary>
            ''' <value>
            '''     The key.
            ''' </value>
            Public Property key As Key1
        End Class


        ''' <summary>
        ''' Data class for one branch of the agency as the reply carries it. The class is not
        ''' Partial, so every member it has is declared here. The address is held in separate
        ''' strings: street, the two house numbers, postcode with town, and town. Nothing in this
        ''' class joins them into one line or checks them against each other, so any formatting is
        ''' up to the caller. The property order follows no rule, and adding or reordering
        ''' properties changes no behaviour within this class. kodPobocky is also declared on
        ''' Responsedata, but nothing in this class ties the two values together.
        ''' </summary>
        Public Class Pobocka

            ''' <summary>
            ''' An empty public parameterless constructor. Serializers and binders that create an
            ''' object first and then set its properties need such a constructor. Keep it even if a
            ''' constructor with parameters is added, because VB stops supplying the implicit one
            ''' once any constructor is declared. Since it sets nothing, every string property and
            ''' the pjcPobocka and enumerations references stay Nothing until something assigns
            ''' them. Code reading a deserialized branch must therefore expect Nothing wherever the
            ''' reply left a field out.
            ''' </summary>
            Public Sub New()
            End Sub

            ''' <summary>
            '''     Gets or sets a value indicating the kod pobocky of the
            '''    pobocka.
            ''' </summary>
            ''' <value>
            '''     The kod pobocky.
            ''' </value>
            Public Property kodPobocky As String

            ''' <summary>
            '''     Gets or sets the PJC pobocka.
            ''' </summary>
            ''' <value>
            '''     The PJC pobocka.
            ''' </value>
            Public Property pjcPobocka As Pjcpobocka

            ''' <summary>
            '''     Gets or sets the enumerations.
            ''' </summary>
            ''' <value>
            '''     The enumerations.
            ''' </value>
            Public Property enumerations As Enumeration

            ''' <summary>
            '''     Gets or sets the pobocka PSC obec.
            ''' </summary>
            ''' <value>
            '''     The pobocka PSC obec.
            ''' </value>
            Public Property pobockaPscObec As String

            ''' <summary>
            '''     Gets or sets the pobocka kod3.
            ''' </summary>
            ''' <value>
            '''     The pobocka kod3.
            ''' </value>
            Public Property pobockaKod3 As String

            ''' <summary>
            '''     Gets or sets a value indicating the pobocka or cislo of the
            '''    pobocka.
            ''' </summary>
            ''' <value>
            '''     The pobocka or cislo.
            ''' </value>
            Public Property pobockaOrCislo As String

            ''' <summary>
            '''     Gets or sets the pobocka ulica.
            ''' </summary>
            ''' <value>
            '''     The pobocka ulica.
            ''' </value>
            Public Property pobockaUlica As String

            ''' <summary>
            '''     Gets or sets the pobocka kod2.
            ''' </summary>
            ''' <value>
            '''     The pobocka kod2.
            ''' </value>
            Public Property pobockaKod2 As String

            ''' <summary>
            '''     Gets or sets the name of the pobocka.
            ''' </summary>
            ''' <value>
            '''     The pobocka nazov.
            ''' </value>
            Public Property pobockaNazov As String

            ''' <summary>
            '''     Gets or sets the pobocka obec.
            ''' </summary>
            ''' <value>
            '''     The pobocka obec.
            ''' </value>
            Public Property pobockaObec As String

            ''' <summary>
            '''     Gets or sets the pobocka sup cislo.
            ''' </summary>
            ''' <value>
            '''     The pobocka sup cislo.
            ''' </value>
            Public Property pobockaSupCislo As String
        End Class
    End Class
End Class
