' Holds one record of values as the nested Properties48 class inside the partial SocPoist_B2B_API
' class, exposed as a flat set of read/write properties. Each property is a plain pass-through:
' its getter returns the matching underscore-prefixed field, and its setter stores the given value
' in that field with no validation, conversion or change notification. Every property reads and
' writes its own field and no other. Properties with related names, such as a value and its View,
' ViewPdf, Int or formatted counterpart, are therefore set independently, and nothing here keeps
' them in step. No call order is required, and a property read before it is set returns its
' field's default.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
    Partial Public Class Properties48

        ''' <summary>
        ''' Whatever is assigned, including Nothing, is stored without a check, and the getter
        ''' returns exactly what was last stored.
        ''' </summary>
        Public Property datumZanikDp() As Datumzanikdp
            Get
                Return Me._datumZanikDp
            End Get
            Set(ByVal value As Datumzanikdp)
                Me._datumZanikDp = value
            End Set
        End Property
        ''' <summary>
        ''' This is one of three independent properties with this stem, together with
        ''' dovodZmenyDPViewPdf and dovodZmenyDPView. Setting this one leaves the other two
        ''' unchanged.
        ''' </summary>
        Public Property dovodZmenyDP() As Dovodzmenydp
            Get
                Return Me._dovodZmenyDP
            End Get
            Set(ByVal value As Dovodzmenydp)
                Me._dovodZmenyDP = value
            End Set
        End Property
        ''' <summary>
        ''' datumVznikPVView has its own separate field, so a new value here does not show up there
        ''' unless a caller also sets it.
        ''' </summary>
        Public Property datumVznikPV() As Datumvznikpv
            Get
                Return Me._datumVznikPV
            End Get
            Set(ByVal value As Datumvznikpv)
                Me._datumVznikPV = value
            End Set
        End Property
        ''' <summary>
        ''' The property type carries a numeric suffix (Stavspracovania1) that the property name
        ''' lacks. Any code that matches the two by name must allow for that difference.
        ''' </summary>
        Public Property stavSpracovania() As Stavspracovania1
            Get
                Return Me._stavSpracovania
            End Get
            Set(ByVal value As Stavspracovania1)
                Me._stavSpracovania = value
            End Set
        End Property
        ''' <summary>
        ''' This property and casSpracovaniaJvpView are distinct properties of distinct types.
        ''' Assigning one never updates the other.
        ''' </summary>
        Public Property casSpracovaniaJvp() As Casspracovaniajvp
            Get
                Return Me._casSpracovaniaJvp
            End Get
            Set(ByVal value As Casspracovaniajvp)
                Me._casSpracovaniaJvp = value
            End Set
        End Property
        Public Property datumVznikZanikDp() As Datumvznikzanikdp
            Get
                Return Me._datumVznikZanikDp
            End Get
            Set(ByVal value As Datumvznikzanikdp)
                Me._datumVznikZanikDp = value
            End Set
        End Property
        ''' <summary>
        ''' A plain stored value like every other member here: the setter does not range-check or
        ''' normalise the input.
        ''' </summary>
        Public Property zecPomer() As Zecpomer
            Get
                Return Me._zecPomer
            End Get
            Set(ByVal value As Zecpomer)
                Me._zecPomer = value
            End Set
        End Property
        ''' <summary>
        ''' stavAkceptovaniaView is a separate field of a different type, so the two can hold values
        ''' that do not agree.
        ''' </summary>
        Public Property stavAkceptovania() As Stavakceptovania1
            Get
                Return Me._stavAkceptovania
            End Get
            Set(ByVal value As Stavakceptovania1)
                Me._stavAkceptovania = value
            End Set
        End Property
        ''' <summary>
        ''' The contact values for vystavil (this one and vystavilEMail below) are stored exactly as
        ''' given. The setter does not check their format.
        ''' </summary>
        Public Property vystavilTelCislo() As Vystaviltelcislo
            Get
                Return Me._vystavilTelCislo
            End Get
            Set(ByVal value As Vystaviltelcislo)
                Me._vystavilTelCislo = value
            End Set
        End Property
        Public Property vystavilEMail() As Vystavilemail
            Get
                Return Me._vystavilEMail
            End Get
            Set(ByVal value As Vystavilemail)
                Me._vystavilEMail = value
            End Set
        End Property
        ''' <summary>
        ''' This property has an Int counterpart, zam50ucastInt, with its own type and field.
        ''' Nothing copies or converts between the pair.
        ''' </summary>
        Public Property zam50ucast() As Zam50ucast
            Get
                Return Me._zam50ucast
            End Get
            Set(ByVal value As Zam50ucast)
                Me._zam50ucast = value
            End Set
        End Property
        ''' <summary>
        ''' This property is paired with par7ods2Int in the same way as zam50ucast: two independent
        ''' properties, each with its own type.
        ''' </summary>
        Public Property par7ods2() As Par7ods2
            Get
                Return Me._par7ods2
            End Get
            Set(ByVal value As Par7ods2)
                Me._par7ods2 = value
            End Set
        End Property
        ''' <summary>
        ''' obecPolicajtInt is the matching Int property. Each of the two is set and read on its
        ''' own.
        ''' </summary>
        Public Property obecPolicajt() As Obecpolicajt
            Get
                Return Me._obecPolicajt
            End Get
            Set(ByVal value As Obecpolicajt)
                Me._obecPolicajt = value
            End Set
        End Property
        Public Property idStruktReg() As Idstruktreg
            Get
                Return Me._idStruktReg
            End Get
            Set(ByVal value As Idstruktreg)
                Me._idStruktReg = value
            End Set
        End Property
        Public Property cisloRegistracieEzu() As Cisloregistracieezu
            Get
                Return Me._cisloRegistracieEzu
            End Get
            Set(ByVal value As Cisloregistracieezu)
                Me._cisloRegistracieEzu = value
            End Set
        End Property
        Public Property datumPredReg() As Datumpredreg
            Get
                Return Me._datumPredReg
            End Get
            Set(ByVal value As Datumpredreg)
                Me._datumPredReg = value
            End Set
        End Property
        Public Property typZamestnancaExt() As Typzamestnancaext
            Get
                Return Me._typZamestnancaExt
            End Get
            Set(ByVal value As Typzamestnancaext)
                Me._typZamestnancaExt = value
            End Set
        End Property
        ''' <summary>
        ''' wsRFORetVal below is a separate property. Assigning wsRFO does not reset or fill it.
        ''' </summary>
        Public Property wsRFO() As Wsrfo
            Get
                Return Me._wsRFO
            End Get
            Set(ByVal value As Wsrfo)
                Me._wsRFO = value
            End Set
        End Property
        Public Property wsRFORetVal() As Wsrforetval
            Get
                Return Me._wsRFORetVal
            End Get
            Set(ByVal value As Wsrforetval)
                Me._wsRFORetVal = value
            End Set
        End Property
        ''' <summary>
        ''' cudzinecFoInt is the paired Int property, and the two are kept independently.
        ''' </summary>
        Public Property cudzinecFo() As Cudzinecfo
            Get
                Return Me._cudzinecFo
            End Get
            Set(ByVal value As Cudzinecfo)
                Me._cudzinecFo = value
            End Set
        End Property
        ''' <summary>
        ''' The FO contact values (this one and telefonFo) are stored without format checks, the
        ''' same as the vystavil ones above.
        ''' </summary>
        Public Property emailFo() As Emailfo
            Get
                Return Me._emailFo
            End Get
            Set(ByVal value As Emailfo)
                Me._emailFo = value
            End Set
        End Property
        Public Property telefonFo() As Telefonfo
            Get
                Return Me._telefonFo
            End Get
            Set(ByVal value As Telefonfo)
                Me._telefonFo = value
            End Set
        End Property
        Public Property statNarodenia() As Statnarodenia
            Get
                Return Me._statNarodenia
            End Get
            Set(ByVal value As Statnarodenia)
                Me._statNarodenia = value
            End Set
        End Property
        ''' <summary>
        ''' The property name icpv differs from its type name Icpv4. icpvPrehladDetail further down
        ''' is an unrelated field of another type.
        ''' </summary>
        Public Property icpv() As Icpv4
            Get
                Return Me._icpv
            End Get
            Set(ByVal value As Icpv4)
                Me._icpv = value
            End Set
        End Property
        ''' <summary>
        ''' The three dietata values (this one, menoDietata and priezviskoDietata) are separate
        ''' properties. Setting one does not require or touch the others.
        ''' </summary>
        Public Property rcDietata() As Rcdietata
            Get
                Return Me._rcDietata
            End Get
            Set(ByVal value As Rcdietata)
                Me._rcDietata = value
            End Set
        End Property
        Public Property menoDietata() As Menodietata
            Get
                Return Me._menoDietata
            End Get
            Set(ByVal value As Menodietata)
                Me._menoDietata = value
            End Set
        End Property
        Public Property priezviskoDietata() As Priezviskodietata
            Get
                Return Me._priezviskoDietata
            End Get
            Set(ByVal value As Priezviskodietata)
                Me._priezviskoDietata = value
            End Set
        End Property
        ''' <summary>
        ''' Typed as Schema55. Like every setter here, it accepts the value without inspecting it.
        ''' </summary>
        Public Property schema() As Schema55
            Get
                Return Me._schema
            End Get
            Set(ByVal value As Schema55)
                Me._schema = value
            End Set
        End Property
        ''' <summary>
        ''' datumOznUplatnOopView holds a separate value of a separate type, so the two are not tied
        ''' together.
        ''' </summary>
        Public Property datumOznUplatnOop() As Datumoznuplatnoop
            Get
                Return Me._datumOznUplatnOop
            End Get
            Set(ByVal value As Datumoznuplatnoop)
                Me._datumOznUplatnOop = value
            End Set
        End Property
        ''' <summary>
        ''' Its counterpart, datumOznUkoncUplatnOopView, is likewise independent.
        ''' </summary>
        Public Property datumOznUkoncUplatnOop() As Datumoznukoncuplatnoop
            Get
                Return Me._datumOznUkoncUplatnOop
            End Get
            Set(ByVal value As Datumoznukoncuplatnoop)
                Me._datumOznUkoncUplatnOop = value
            End Set
        End Property
        Public Property miestoVykonuPrace() As Miestovykonuprace
            Get
                Return Me._miestoVykonuPrace
            End Get
            Set(ByVal value As Miestovykonuprace)
                Me._miestoVykonuPrace = value
            End Set
        End Property
        Public Property druhVykonavanejPrace() As Druhvykonavanejprace
            Get
                Return Me._druhVykonavanejPrace
            End Get
            Set(ByVal value As Druhvykonavanejprace)
                Me._druhVykonavanejPrace = value
            End Set
        End Property
        Public Property rozsahPracovnehoCasu() As Rozsahpracovnehocasu
            Get
                Return Me._rozsahPracovnehoCasu
            End Get
            Set(ByVal value As Rozsahpracovnehocasu)
                Me._rozsahPracovnehoCasu = value
            End Set
        End Property
        ''' <summary>
        ''' This is the Int partner of zam50ucast, with its own field of type Zam50ucastint.
        ''' Updating either one leaves the other as it was.
        ''' </summary>
        Public Property zam50ucastInt() As Zam50ucastint
            Get
                Return Me._zam50ucastInt
            End Get
            Set(ByVal value As Zam50ucastint)
                Me._zam50ucastInt = value
            End Set
        End Property
        Public Property par7ods2Int() As Par7ods2int
            Get
                Return Me._par7ods2Int
            End Get
            Set(ByVal value As Par7ods2int)
                Me._par7ods2Int = value
            End Set
        End Property
        Public Property obecPolicajtInt() As Obecpolicajtint
            Get
                Return Me._obecPolicajtInt
            End Get
            Set(ByVal value As Obecpolicajtint)
                Me._obecPolicajtInt = value
            End Set
        End Property
        ''' <summary>
        ''' The last of the four Int-suffixed properties. As with the other three, its base property
        ''' is stored apart from it.
        ''' </summary>
        Public Property cudzinecFoInt() As Cudzinecfoint
            Get
                Return Me._cudzinecFoInt
            End Get
            Set(ByVal value As Cudzinecfoint)
                Me._cudzinecFoInt = value
            End Set
        End Property
        ''' <summary>
        ''' The type name Stats1 carries a numeric suffix that the property name stats lacks.
        ''' </summary>
        Public Property stats() As Stats1
            Get
                Return Me._stats
            End Get
            Set(ByVal value As Stats1)
                Me._stats = value
            End Set
        End Property
        ''' <summary>
        ''' fos, foRoles, roleInterrupts and roleExclusions are four independent properties. None of
        ''' their setters inspects or links to the others.
        ''' </summary>
        Public Property fos() As Fos
            Get
                Return Me._fos
            End Get
            Set(ByVal value As Fos)
                Me._fos = value
            End Set
        End Property
        Public Property foRoles() As Foroles
            Get
                Return Me._foRoles
            End Get
            Set(ByVal value As Foroles)
                Me._foRoles = value
            End Set
        End Property
        Public Property roleInterrupts() As Roleinterrupts
            Get
                Return Me._roleInterrupts
            End Get
            Set(ByVal value As Roleinterrupts)
                Me._roleInterrupts = value
            End Set
        End Property
        Public Property roleExclusions() As Roleexclusions
            Get
                Return Me._roleExclusions
            End Get
            Set(ByVal value As Roleexclusions)
                Me._roleExclusions = value
            End Set
        End Property
        ''' <summary>
        ''' This View property is stored separately from stavAkceptovania, so the two may differ.
        ''' </summary>
        Public Property stavAkceptovaniaView() As Stavakceptovaniaview
            Get
                Return Me._stavAkceptovaniaView
            End Get
            Set(ByVal value As Stavakceptovaniaview)
                Me._stavAkceptovaniaView = value
            End Set
        End Property
        Public Property casSpracovaniaJvpView() As Casspracovaniajvpview
            Get
                Return Me._casSpracovaniaJvpView
            End Get
            Set(ByVal value As Casspracovaniajvpview)
                Me._casSpracovaniaJvpView = value
            End Set
        End Property
        ''' <summary>
        ''' This View property is independent of stavSpracovania; it is neither computed from it nor
        ''' synchronised with it.
        ''' </summary>
        Public Property stavSpracovaniaView() As Stavspracovaniaview
            Get
                Return Me._stavSpracovaniaView
            End Get
            Set(ByVal value As Stavspracovaniaview)
                Me._stavSpracovaniaView = value
            End Set
        End Property
        Public Property datumZaciatkuMdRdView() As Datumzaciatkumdrdview
            Get
                Return Me._datumZaciatkuMdRdView
            End Get
            Set(ByVal value As Datumzaciatkumdrdview)
                Me._datumZaciatkuMdRdView = value
            End Set
        End Property
        Public Property datumZanikuPoisteniaView() As Datumzanikupoisteniaview
            Get
                Return Me._datumZanikuPoisteniaView
            End Get
            Set(ByVal value As Datumzanikupoisteniaview)
                Me._datumZanikuPoisteniaView = value
            End Set
        End Property
        Public Property pobockaEnumerations() As Pobockaenumerations
            Get
                Return Me._pobockaEnumerations
            End Get
            Set(ByVal value As Pobockaenumerations)
                Me._pobockaEnumerations = value
            End Set
        End Property
        ''' <summary>
        ''' typIdentifikatoraFoView and zelTypIdentifikatoraView are separate fields. Setting this
        ''' Kod value leaves both unchanged.
        ''' </summary>
        Public Property typIdentifikatoraFoKod() As Typidentifikatorafokod
            Get
                Return Me._typIdentifikatoraFoKod
            End Get
            Set(ByVal value As Typidentifikatorafokod)
                Me._typIdentifikatoraFoKod = value
            End Set
        End Property
        ''' <summary>
        ''' The ViewPdf properties in this file are stored apart from their View partners where both
        ''' exist.
        ''' </summary>
        Public Property rodinnyStavViewPdf() As Rodinnystavviewpdf
            Get
                Return Me._rodinnyStavViewPdf
            End Get
            Set(ByVal value As Rodinnystavviewpdf)
                Me._rodinnyStavViewPdf = value
            End Set
        End Property
        Public Property typDochodkuViewPdf() As Typdochodkuviewpdf
            Get
                Return Me._typDochodkuViewPdf
            End Get
            Set(ByVal value As Typdochodkuviewpdf)
                Me._typDochodkuViewPdf = value
            End Set
        End Property
        ''' <summary>
        ''' pracovnyPomerViewPdf is the separately stored companion of this property.
        ''' </summary>
        Public Property pracovnyPomerView() As Pracovnypomerview
            Get
                Return Me._pracovnyPomerView
            End Get
            Set(ByVal value As Pracovnypomerview)
                Me._pracovnyPomerView = value
            End Set
        End Property
        Public Property pracovnyPomerViewPdf() As Pracovnypomerviewpdf
            Get
                Return Me._pracovnyPomerViewPdf
            End Get
            Set(ByVal value As Pracovnypomerviewpdf)
                Me._pracovnyPomerViewPdf = value
            End Set
        End Property
        Public Property datumNarodeniaDietataView() As Datumnarodeniadietataview
            Get
                Return Me._datumNarodeniaDietataView
            End Get
            Set(ByVal value As Datumnarodeniadietataview)
                Me._datumNarodeniaDietataView = value
            End Set
        End Property
        ''' <summary>
        ''' typZamestnancaKodView and typZamestnancaExt are distinct properties. None of the three
        ''' derives from the others.
        ''' </summary>
        Public Property typZamestnancaKod() As Typzamestnancakod
            Get
                Return Me._typZamestnancaKod
            End Get
            Set(ByVal value As Typzamestnancakod)
                Me._typZamestnancaKod = value
            End Set
        End Property
        Public Property dpDatumVznikuView() As Dpdatumvznikuview
            Get
                Return Me._dpDatumVznikuView
            End Get
            Set(ByVal value As Dpdatumvznikuview)
                Me._dpDatumVznikuView = value
            End Set
        End Property
        Public Property datumVznikuPoisteniaView() As Datumvznikupoisteniaview
            Get
                Return Me._datumVznikuPoisteniaView
            End Get
            Set(ByVal value As Datumvznikupoisteniaview)
                Me._datumVznikuPoisteniaView = value
            End Set
        End Property
        Public Property datumZruseniaPrihlaseniaView() As Datumzruseniaprihlaseniaview
            Get
                Return Me._datumZruseniaPrihlaseniaView
            End Get
            Set(ByVal value As Datumzruseniaprihlaseniaview)
                Me._datumZruseniaPrihlaseniaView = value
            End Set
        End Property
        Public Property datumUkonceniaMdRdView() As Datumukonceniamdrdview
            Get
                Return Me._datumUkonceniaMdRdView
            End Get
            Set(ByVal value As Datumukonceniamdrdview)
                Me._datumUkonceniaMdRdView = value
            End Set
        End Property
        Public Property dovodPreruseniaView() As Dovodpreruseniaview
            Get
                Return Me._dovodPreruseniaView
            End Get
            Set(ByVal value As Dovodpreruseniaview)
                Me._dovodPreruseniaView = value
            End Set
        End Property
        Public Property datumVznikuPreruseniaView() As Datumvznikupreruseniaview
            Get
                Return Me._datumVznikuPreruseniaView
            End Get
            Set(ByVal value As Datumvznikupreruseniaview)
                Me._datumVznikuPreruseniaView = value
            End Set
        End Property
        Public Property pvnDatumVznikuView() As Pvndatumvznikuview
            Get
                Return Me._pvnDatumVznikuView
            End Get
            Set(ByVal value As Pvndatumvznikuview)
                Me._pvnDatumVznikuView = value
            End Set
        End Property
        Public Property zruseniePrihlasenia() As Zrusenieprihlasenia
            Get
                Return Me._zruseniePrihlasenia
            End Get
            Set(ByVal value As Zrusenieprihlasenia)
                Me._zruseniePrihlasenia = value
            End Set
        End Property
        Public Property datumNarodeniaView() As Datumnarodeniaview
            Get
                Return Me._datumNarodeniaView
            End Get
            Set(ByVal value As Datumnarodeniaview)
                Me._datumNarodeniaView = value
            End Set
        End Property
        Public Property datumZanikuPreruseniaView() As Datumzanikupreruseniaview
            Get
                Return Me._datumZanikuPreruseniaView
            End Get
            Set(ByVal value As Datumzanikupreruseniaview)
                Me._datumZanikuPreruseniaView = value
            End Set
        End Property
        Public Property npDatumVznikuView() As Npdatumvznikuview
            Get
                Return Me._npDatumVznikuView
            End Get
            Set(ByVal value As Npdatumvznikuview)
                Me._npDatumVznikuView = value
            End Set
        End Property
        Public Property datumPrijatiaView() As Datumprijatiaview
            Get
                Return Me._datumPrijatiaView
            End Get
            Set(ByVal value As Datumprijatiaview)
                Me._datumPrijatiaView = value
            End Set
        End Property
        Public Property datumZaciatkuPodnikaniaView() As Datumzaciatkupodnikaniaview
            Get
                Return Me._datumZaciatkuPodnikaniaView
            End Get
            Set(ByVal value As Datumzaciatkupodnikaniaview)
                Me._datumZaciatkuPodnikaniaView = value
            End Set
        End Property
        Public Property pvnDatumZanikuView() As Pvndatumzanikuview
            Get
                Return Me._pvnDatumZanikuView
            End Get
            Set(ByVal value As Pvndatumzanikuview)
                Me._pvnDatumZanikuView = value
            End Set
        End Property
        Public Property datumUkonceniaPodnikaniaView() As Datumukonceniapodnikaniaview
            Get
                Return Me._datumUkonceniaPodnikaniaView
            End Get
            Set(ByVal value As Datumukonceniapodnikaniaview)
                Me._datumUkonceniaPodnikaniaView = value
            End Set
        End Property
        Public Property datumUplatneniaZmenyView() As Datumuplatneniazmenyview
            Get
                Return Me._datumUplatneniaZmenyView
            End Get
            Set(ByVal value As Datumuplatneniazmenyview)
                Me._datumUplatneniaZmenyView = value
            End Set
        End Property
        Public Property npDatumZanikuView() As Npdatumzanikuview
            Get
                Return Me._npDatumZanikuView
            End Get
            Set(ByVal value As Npdatumzanikuview)
                Me._npDatumZanikuView = value
            End Set
        End Property
        Public Property datumVystaveniaView() As Datumvystaveniaview
            Get
                Return Me._datumVystaveniaView
            End Get
            Set(ByVal value As Datumvystaveniaview)
                Me._datumVystaveniaView = value
            End Set
        End Property
        Public Property dpDatumZanikuView() As Dpdatumzanikuview
            Get
                Return Me._dpDatumZanikuView
            End Get
            Set(ByVal value As Dpdatumzanikuview)
                Me._dpDatumZanikuView = value
            End Set
        End Property
        Public Property typIdentifikatoraFoView() As Typidentifikatorafoview
            Get
                Return Me._typIdentifikatoraFoView
            End Get
            Set(ByVal value As Typidentifikatorafoview)
                Me._typIdentifikatoraFoView = value
            End Set
        End Property
        ''' <summary>
        ''' This is the ViewPdf member of the dovodZmenyDP trio. It is assigned independently of
        ''' dovodZmenyDP and dovodZmenyDPView.
        ''' </summary>
        Public Property dovodZmenyDPViewPdf() As Dovodzmenydpviewpdf
            Get
                Return Me._dovodZmenyDPViewPdf
            End Get
            Set(ByVal value As Dovodzmenydpviewpdf)
                Me._dovodZmenyDPViewPdf = value
            End Set
        End Property
        ''' <summary>
        ''' typVdIvdDochodokViewPdf is the independently stored companion of this View property.
        ''' </summary>
        Public Property typVdIvdDochodokView() As Typvdivddochodokview
            Get
                Return Me._typVdIvdDochodokView
            End Get
            Set(ByVal value As Typvdivddochodokview)
                Me._typVdIvdDochodokView = value
            End Set
        End Property
        Public Property datumOznUplatnOopView() As Datumoznuplatnoopview
            Get
                Return Me._datumOznUplatnOopView
            End Get
            Set(ByVal value As Datumoznuplatnoopview)
                Me._datumOznUplatnOopView = value
            End Set
        End Property
        ''' <summary>
        ''' Each formatted property (this one, formattedDatPredReg, formattedDatumCasPredReg and
        ''' formattedDatumPredReg) is stored as given. None is built from datumPredReg or any other
        ''' member here.
        ''' </summary>
        Public Property formattedCreatedDate() As Formattedcreateddate
            Get
                Return Me._formattedCreatedDate
            End Get
            Set(ByVal value As Formattedcreateddate)
                Me._formattedCreatedDate = value
            End Set
        End Property
        Public Property datumZaciatkuRdView() As Datumzaciatkurdview
            Get
                Return Me._datumZaciatkuRdView
            End Get
            Set(ByVal value As Datumzaciatkurdview)
                Me._datumZaciatkuRdView = value
            End Set
        End Property
        ''' <summary>
        ''' This is independent of datumPredReg, so changing that date does not refresh this
        ''' formatted value.
        ''' </summary>
        Public Property formattedDatPredReg() As Formatteddatpredreg
            Get
                Return Me._formattedDatPredReg
            End Get
            Set(ByVal value As Formatteddatpredreg)
                Me._formattedDatPredReg = value
            End Set
        End Property
        Public Property icpvPrehladDetail() As Icpvprehladdetail
            Get
                Return Me._icpvPrehladDetail
            End Get
            Set(ByVal value As Icpvprehladdetail)
                Me._icpvPrehladDetail = value
            End Set
        End Property
        Public Property dovodZmenyDPView() As Dovodzmenydpview
            Get
                Return Me._dovodZmenyDPView
            End Get
            Set(ByVal value As Dovodzmenydpview)
                Me._dovodZmenyDPView = value
            End Set
        End Property
        Public Property datumUkonceniaMdView() As Datumukonceniamdview
            Get
                Return Me._datumUkonceniaMdView
            End Get
            Set(ByVal value As Datumukonceniamdview)
                Me._datumUkonceniaMdView = value
            End Set
        End Property
        Public Property typVdIvdDochodokViewPdf() As Typvdivddochodokviewpdf
            Get
                Return Me._typVdIvdDochodokViewPdf
            End Get
            Set(ByVal value As Typvdivddochodokviewpdf)
                Me._typVdIvdDochodokViewPdf = value
            End Set
        End Property
        ''' <summary>
        ''' Kept separately from datumVznikPV, so callers setting the source value must set this one
        ''' as well if they want both filled.
        ''' </summary>
        Public Property datumVznikPVView() As Datumvznikpvview
            Get
                Return Me._datumVznikPVView
            End Get
            Set(ByVal value As Datumvznikpvview)
                Me._datumVznikPVView = value
            End Set
        End Property
        Public Property datumUkonceniaRdView() As Datumukonceniardview
            Get
                Return Me._datumUkonceniaRdView
            End Get
            Set(ByVal value As Datumukonceniardview)
                Me._datumUkonceniaRdView = value
            End Set
        End Property
        ''' <summary>
        ''' This is a separate field from formattedDatPredReg and formattedDatumPredReg, even though
        ''' the three names are close.
        ''' </summary>
        Public Property formattedDatumCasPredReg() As Formatteddatumcaspredreg
            Get
                Return Me._formattedDatumCasPredReg
            End Get
            Set(ByVal value As Formatteddatumcaspredreg)
                Me._formattedDatumCasPredReg = value
            End Set
        End Property
        Public Property datumOznUkoncUplatnOopView() As Datumoznukoncuplatnoopview
            Get
                Return Me._datumOznUkoncUplatnOopView
            End Get
            Set(ByVal value As Datumoznukoncuplatnoopview)
                Me._datumOznUkoncUplatnOopView = value
            End Set
        End Property
        ''' <summary>
        ''' This is the third formatted counterpart of datumPredReg and is stored on its own like
        ''' the others.
        ''' </summary>
        Public Property formattedDatumPredReg() As Formatteddatumpredreg
            Get
                Return Me._formattedDatumPredReg
            End Get
            Set(ByVal value As Formatteddatumpredreg)
                Me._formattedDatumPredReg = value
            End Set
        End Property
        Public Property vdIvdZaciatokView() As Vdivdzaciatokview
            Get
                Return Me._vdIvdZaciatokView
            End Get
            Set(ByVal value As Vdivdzaciatokview)
                Me._vdIvdZaciatokView = value
            End Set
        End Property
        Public Property datumZaciatkuMdView() As Datumzaciatkumdview
            Get
                Return Me._datumZaciatkuMdView
            End Get
            Set(ByVal value As Datumzaciatkumdview)
                Me._datumZaciatkuMdView = value
            End Set
        End Property
        ''' <summary>
        ''' This View property is stored independently of typZamestnancaKod.
        ''' </summary>
        Public Property typZamestnancaKodView() As Typzamestnancakodview
            Get
                Return Me._typZamestnancaKodView
            End Get
            Set(ByVal value As Typzamestnancakodview)
                Me._typZamestnancaKodView = value
            End Set
        End Property
        Public Property zelTypIdentifikatoraView() As Zeltypidentifikatoraview
            Get
                Return Me._zelTypIdentifikatoraView
            End Get
            Set(ByVal value As Zeltypidentifikatoraview)
                Me._zelTypIdentifikatoraView = value
            End Set
        End Property
        ''' <summary>
        ''' Typed as Obdobie2. The numeric suffix on the type has no counterpart in the property
        ''' name.
        ''' </summary>
        Public Property obdobie() As Obdobie2
            Get
                Return Me._obdobie
            End Get
            Set(ByVal value As Obdobie2)
                Me._obdobie = value
            End Set
        End Property
        ''' <summary>
        ''' Typed as Kodpobocky3. As with the other numbered types, a mapping by name must allow for
        ''' the suffix.
        ''' </summary>
        Public Property kodPobocky() As Kodpobocky3
            Get
                Return Me._kodPobocky
            End Get
            Set(ByVal value As Kodpobocky3)
                Me._kodPobocky = value
            End Set
        End Property
        ''' <summary>
        ''' Typed as Cislouctuakod1. The value is stored without any format check.
        ''' </summary>
        Public Property cisloUctuAKod() As Cislouctuakod1
            Get
                Return Me._cisloUctuAKod
            End Get
            Set(ByVal value As Cislouctuakod1)
                Me._cisloUctuAKod = value
            End Set
        End Property
        Public Property npVyskaVzView() As Npvyskavzview
            Get
                Return Me._npVyskaVzView
            End Get
            Set(ByVal value As Npvyskavzview)
                Me._npVyskaVzView = value
            End Set
        End Property
        ''' <summary>
        ''' From here to the end of the class, each property (prerusenie, rlZamestnanca, rlSzco,
        ''' odhlaska, zmena, rlDpo, rlFoStat, prihlaska and dp, plus the View values between them)
        ''' is stored on its own. Setting one never clears or fills another.
        ''' </summary>
        Public Property prerusenie() As Prerusenie
            Get
                Return Me._prerusenie
            End Get
            Set(ByVal value As Prerusenie)
                Me._prerusenie = value
            End Set
        End Property
        Public Property rlZamestnanca() As Rlzamestnanca
            Get
                Return Me._rlZamestnanca
            End Get
            Set(ByVal value As Rlzamestnanca)
                Me._rlZamestnanca = value
            End Set
        End Property
        Public Property rlSzco() As Rlszco
            Get
                Return Me._rlSzco
            End Get
            Set(ByVal value As Rlszco)
                Me._rlSzco = value
            End Set
        End Property
        Public Property odhlaska() As Odhlaska
            Get
                Return Me._odhlaska
            End Get
            Set(ByVal value As Odhlaska)
                Me._odhlaska = value
            End Set
        End Property
        Public Property zmena() As Zmena
            Get
                Return Me._zmena
            End Get
            Set(ByVal value As Zmena)
                Me._zmena = value
            End Set
        End Property
        Public Property rlDpo() As Rldpo
            Get
                Return Me._rlDpo
            End Get
            Set(ByVal value As Rldpo)
                Me._rlDpo = value
            End Set
        End Property
        Public Property rlFoStat() As Rlfostat
            Get
                Return Me._rlFoStat
            End Get
            Set(ByVal value As Rlfostat)
                Me._rlFoStat = value
            End Set
        End Property
        Public Property prihlaska() As Prihlaska
            Get
                Return Me._prihlaska
            End Get
            Set(ByVal value As Prihlaska)
                Me._prihlaska = value
            End Set
        End Property
        ''' <summary>
        ''' npNeplatiOdView, npVyskaVzView, npDatumVznikuView and npDatumZanikuView are four
        ''' separate fields with no link between them.
        ''' </summary>
        Public Property npNeplatiOdView() As Npneplatiodview
            Get
                Return Me._npNeplatiOdView
            End Get
            Set(ByVal value As Npneplatiodview)
                Me._npNeplatiOdView = value
            End Set
        End Property
        ''' <summary>
        ''' dpVyskaVzView is independent of dp and of the other dp-prefixed View properties.
        ''' </summary>
        Public Property dpVyskaVzView() As Dpvyskavzview
            Get
                Return Me._dpVyskaVzView
            End Get
            Set(ByVal value As Dpvyskavzview)
                Me._dpVyskaVzView = value
            End Set
        End Property
        ''' <summary>
        ''' The last pass-through property. Its getter returns the stored field exactly as the
        ''' setter left it.
        ''' </summary>
        Public Property dp() As Dp
            Get
                Return Me._dp
            End Get
            Set(ByVal value As Dp)
                Me._dp = value
            End Set
        End Property
    End Class
End Class
End Namespace
