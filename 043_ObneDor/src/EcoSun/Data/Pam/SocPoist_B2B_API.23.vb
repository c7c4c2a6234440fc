' Declares data holder classes nested inside SocPoist_B2B_API, and holds no logic of its own.
' Properties34 groups dozens of typed values, each kept in a private field behind a plain Get/Set
' property. The small classes after it each store a type string, and four of them also store a
' format string. Nothing here computes, validates or links one member to another, so whatever a
' caller assigns is exactly what is read back. Any order of assignment works.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties34


        ''' <summary>
        ''' Each private field here backs exactly one public property, which has the same name
        ''' without the leading underscore. No other member of this class reads or writes the field,
        ''' so renaming one means changing both accessors of its property.
        ''' </summary>
        Private _pocetZamIp As Pocetzamip

        Private _ipZamestnanec As Ipzamestnanec

        Private _ipZamestnavatel As Ipzamestnavatel

        ''' <summary>
        ''' Most groups here follow the pattern of a pocetZam count, then Zamestnanec and/or
        ''' Zamestnavatel fields with the same suffix (Ip, Pvn, Up, Gp, Rfs, Psp). The Zamestnanec
        ''' fields for Up, Gp and Rfs are declared much further down, after stats, so the
        ''' declaration order does not keep each suffix together.
        ''' </summary>
        Private _pocetZamPvn As Pocetzampvn

        Private _pvnZamestnanec As Pvnzamestnanec

        Private _pvnZamestnavatel As Pvnzamestnavatel

        Private _pocetZamUp As Pocetzamup

        Private _upZamestnavatel As Upzamestnavatel

        Private _pocetZamGp As Pocetzamgp

        Private _gpZamestnavatel As Gpzamestnavatel

        Private _pocetZamRfs As Pocetzamrfs

        Private _rfsZamestnavatel As Rfszamestnavatel

        ''' <summary>
        ''' ospZamestnanec comes before its pocetZamOsp count, the reverse of the other groups. It
        ''' also has a separate ospZamestnanecView field further down, and nothing in this class
        ''' keeps the two in step.
        ''' </summary>
        Private _ospZamestnanec As Ospzamestnanec

        Private _pocetZamOsp As Pocetzamosp

        Private _pocetZamPsp As Pocetzampsp

        Private _pspZamestnavatel As Pspzamestnavatel

        ''' <summary>
        ''' poistneSpolu is only stored. No code here adds up the group fields above into it, so it
        ''' stays whatever the caller last assigned, even if that disagrees with the parts.
        ''' </summary>
        Private _poistneSpolu As Poistnespolu

        ''' <summary>
        ''' From here the fields come in four blocks of four (pocetZam, pocetDni, pocetPripadov,
        ''' davky) with the suffixes Nemocenske, Osetrovne, Materske and VyrovnavaciaDavka in that
        ''' order. Adding a block means adding four fields and four properties by hand.
        ''' </summary>
        Private _pocetZamNemocenske As Pocetzamnemocenske

        Private _pocetDniNemocenske As Pocetdninemocenske

        Private _pocetPripadovNemocenske As Pocetpripadovnemocenske

        Private _davkyNemocenske As Davkynemocenske

        Private _pocetZamOsetrovne As Pocetzamosetrovne

        Private _pocetDniOsetrovne As Pocetdniosetrovne

        Private _pocetPripadovOsetrovne As Pocetpripadovosetrovne

        Private _davkyOsetrovne As Davkyosetrovne

        Private _pocetZamMaterske As Pocetzammaterske

        Private _pocetDniMaterske As Pocetdnimaterske

        Private _pocetPripadovMaterske As Pocetpripadovmaterske

        Private _davkyMaterske As Davkymaterske

        Private _pocetZamVyrovnavaciaDavka As Pocetzamvyrovnavaciadavka

        Private _pocetDniVyrovnavaciaDavka As Pocetdnivyrovnavaciadavka

        Private _pocetPripadovVyrovnavaciaDavka As Pocetpripadovvyrovnavaciadavka

        Private _davkyVyrovnavaciaDavka As Davkyvyrovnavaciadavka

        ''' <summary>
        ''' Like poistneSpolu, davkyNpSpolu is not derived from the four davky fields above it. A
        ''' caller that changes one of those must also update this total if the two are meant to
        ''' agree.
        ''' </summary>
        Private _davkyNpSpolu As Davkynpspolu

        ''' <summary>
        ''' rozdiel is a stored value with no initializer. Until it is assigned, it reads as the
        ''' default of its type, and no code here computes it from the totals.
        ''' </summary>
        Private _rozdiel As Rozdiel

        ''' <summary>
        ''' The audit-style fields use numbered type names (Uuid1, Createddate1, Createdby1,
        ''' Lastupdated1, Lastupdatedby1). Each is a distinct type, so a value of a similarly named
        ''' type with another suffix cannot be assigned to it without conversion.
        ''' </summary>
        Private _uuid As Uuid1

        Private _createdDate As Createddate1

        Private _createdBy As Createdby1

        Private _lastUpdated As Lastupdated1

        Private _lastUpdatedBy As Lastupdatedby1

        ''' <summary>
        ''' pobocka (Pobocka2) and kodPobocky (Kodpobocky1, declared below) are two independent
        ''' fields. Setting one leaves the other unchanged.
        ''' </summary>
        Private _pobocka As Pobocka2

        Private _zipKod As Zipkod

        Private _cisloVykazu As Cislovykazu

        Private _riadokPrilohyVppList As Riadokprilohyvpplist

        Private _datumPrijatiaSp As Datumprijatiasp

        Private _denVyplaty As Denvyplaty

        ''' <summary>
        ''' The four fo fields are set separately. Nothing requires them to be filled together, so
        ''' any subset may be Nothing.
        ''' </summary>
        Private _foMeno As Fomeno

        Private _foPriezvisko As Fopriezvisko

        Private _foTel As Fotel

        Private _foMail As Fomail

        ''' <summary>
        ''' schema and stats are plain stored references like the rest. This class never reads them,
        ''' so their content has no effect on any other member here.
        ''' </summary>
        Private _schema As Schema64

        Private _stats As Stats

        Private _upZamestnanec As Upzamestnanec

        Private _gpZamestnanec As Gpzamestnanec

        Private _rfsZamestnanec As Rfszamestnanec

        ''' <summary>
        ''' The three View fields sit beside fields with similar names (ospZamestnanec,
        ''' pspZamestnavatel) but have types of their own. Assigning one never changes its
        ''' counterpart.
        ''' </summary>
        Private _typIdentifikatoraView As Typidentifikatoraview

        Private _ospZamestnanecView As Ospzamestnanecview

        Private _pspZamestnavatelView As Pspzamestnavatelview

        Private _kodPobocky As Kodpobocky1

        ''' <summary>
        ''' calculator only keeps whatever object is assigned. No method is called on it here, so
        ''' storing it triggers no calculation on the other fields.
        ''' </summary>
        Private _calculator As Calculator

        Private _obdobieView As Obdobieview

        Private _cisloUctuAKod As Cislouctuakod

        ''' <summary>
        ''' key is the last member. It is kept like every other field, with no check that it is
        ''' unique or set.
        ''' </summary>
        Private _key As Key2

        ''' <summary>
        ''' Each property in this class works the same way: Get returns the backing field as is, and
        ''' Set stores value with no validation, range check, Nothing check or change notification.
        ''' A Nothing that is assigned is read back as Nothing.
        ''' </summary>
        Public Property pocetZamIp() As Pocetzamip
            Get
                Return Me._pocetZamIp
            End Get
            Set(ByVal value As Pocetzamip)
                Me._pocetZamIp = value
            End Set
        End Property

        Public Property ipZamestnanec() As Ipzamestnanec
            Get
                Return Me._ipZamestnanec
            End Get
            Set(ByVal value As Ipzamestnanec)
                Me._ipZamestnanec = value
            End Set
        End Property

        Public Property ipZamestnavatel() As Ipzamestnavatel
            Get
                Return Me._ipZamestnavatel
            End Get
            Set(ByVal value As Ipzamestnavatel)
                Me._ipZamestnavatel = value
            End Set
        End Property

        Public Property pocetZamPvn() As Pocetzampvn
            Get
                Return Me._pocetZamPvn
            End Get
            Set(ByVal value As Pocetzampvn)
                Me._pocetZamPvn = value
            End Set
        End Property

        Public Property pvnZamestnanec() As Pvnzamestnanec
            Get
                Return Me._pvnZamestnanec
            End Get
            Set(ByVal value As Pvnzamestnanec)
                Me._pvnZamestnanec = value
            End Set
        End Property

        Public Property pvnZamestnavatel() As Pvnzamestnavatel
            Get
                Return Me._pvnZamestnavatel
            End Get
            Set(ByVal value As Pvnzamestnavatel)
                Me._pvnZamestnavatel = value
            End Set
        End Property

        Public Property pocetZamUp() As Pocetzamup
            Get
                Return Me._pocetZamUp
            End Get
            Set(ByVal value As Pocetzamup)
                Me._pocetZamUp = value
            End Set
        End Property

        Public Property upZamestnavatel() As Upzamestnavatel
            Get
                Return Me._upZamestnavatel
            End Get
            Set(ByVal value As Upzamestnavatel)
                Me._upZamestnavatel = value
            End Set
        End Property

        Public Property pocetZamGp() As Pocetzamgp
            Get
                Return Me._pocetZamGp
            End Get
            Set(ByVal value As Pocetzamgp)
                Me._pocetZamGp = value
            End Set
        End Property

        Public Property gpZamestnavatel() As Gpzamestnavatel
            Get
                Return Me._gpZamestnavatel
            End Get
            Set(ByVal value As Gpzamestnavatel)
                Me._gpZamestnavatel = value
            End Set
        End Property

        Public Property pocetZamRfs() As Pocetzamrfs
            Get
                Return Me._pocetZamRfs
            End Get
            Set(ByVal value As Pocetzamrfs)
                Me._pocetZamRfs = value
            End Set
        End Property

        Public Property rfsZamestnavatel() As Rfszamestnavatel
            Get
                Return Me._rfsZamestnavatel
            End Get
            Set(ByVal value As Rfszamestnavatel)
                Me._rfsZamestnavatel = value
            End Set
        End Property

        Public Property ospZamestnanec() As Ospzamestnanec
            Get
                Return Me._ospZamestnanec
            End Get
            Set(ByVal value As Ospzamestnanec)
                Me._ospZamestnanec = value
            End Set
        End Property

        Public Property pocetZamOsp() As Pocetzamosp
            Get
                Return Me._pocetZamOsp
            End Get
            Set(ByVal value As Pocetzamosp)
                Me._pocetZamOsp = value
            End Set
        End Property

        Public Property pocetZamPsp() As Pocetzampsp
            Get
                Return Me._pocetZamPsp
            End Get
            Set(ByVal value As Pocetzampsp)
                Me._pocetZamPsp = value
            End Set
        End Property

        Public Property pspZamestnavatel() As Pspzamestnavatel
            Get
                Return Me._pspZamestnavatel
            End Get
            Set(ByVal value As Pspzamestnavatel)
                Me._pspZamestnavatel = value
            End Set
        End Property

        Public Property poistneSpolu() As Poistnespolu
            Get
                Return Me._poistneSpolu
            End Get
            Set(ByVal value As Poistnespolu)
                Me._poistneSpolu = value
            End Set
        End Property

        ''' <summary>
        ''' Setting a pocetZam, pocetDni or pocetPripadov property never touches the matching davky
        ''' property. The four values in a block can disagree, and nothing here reports it.
        ''' </summary>
        Public Property pocetZamNemocenske() As Pocetzamnemocenske
            Get
                Return Me._pocetZamNemocenske
            End Get
            Set(ByVal value As Pocetzamnemocenske)
                Me._pocetZamNemocenske = value
            End Set
        End Property

        Public Property pocetDniNemocenske() As Pocetdninemocenske
            Get
                Return Me._pocetDniNemocenske
            End Get
            Set(ByVal value As Pocetdninemocenske)
                Me._pocetDniNemocenske = value
            End Set
        End Property

        Public Property pocetPripadovNemocenske() As Pocetpripadovnemocenske
            Get
                Return Me._pocetPripadovNemocenske
            End Get
            Set(ByVal value As Pocetpripadovnemocenske)
                Me._pocetPripadovNemocenske = value
            End Set
        End Property

        Public Property davkyNemocenske() As Davkynemocenske
            Get
                Return Me._davkyNemocenske
            End Get
            Set(ByVal value As Davkynemocenske)
                Me._davkyNemocenske = value
            End Set
        End Property

        Public Property pocetZamOsetrovne() As Pocetzamosetrovne
            Get
                Return Me._pocetZamOsetrovne
            End Get
            Set(ByVal value As Pocetzamosetrovne)
                Me._pocetZamOsetrovne = value
            End Set
        End Property

        Public Property pocetDniOsetrovne() As Pocetdniosetrovne
            Get
                Return Me._pocetDniOsetrovne
            End Get
            Set(ByVal value As Pocetdniosetrovne)
                Me._pocetDniOsetrovne = value
            End Set
        End Property

        Public Property pocetPripadovOsetrovne() As Pocetpripadovosetrovne
            Get
                Return Me._pocetPripadovOsetrovne
            End Get
            Set(ByVal value As Pocetpripadovosetrovne)
                Me._pocetPripadovOsetrovne = value
            End Set
        End Property

        Public Property davkyOsetrovne() As Davkyosetrovne
            Get
                Return Me._davkyOsetrovne
            End Get
            Set(ByVal value As Davkyosetrovne)
                Me._davkyOsetrovne = value
            End Set
        End Property

        Public Property pocetZamMaterske() As Pocetzammaterske
            Get
                Return Me._pocetZamMaterske
            End Get
            Set(ByVal value As Pocetzammaterske)
                Me._pocetZamMaterske = value
            End Set
        End Property

        Public Property pocetDniMaterske() As Pocetdnimaterske
            Get
                Return Me._pocetDniMaterske
            End Get
            Set(ByVal value As Pocetdnimaterske)
                Me._pocetDniMaterske = value
            End Set
        End Property

        Public Property pocetPripadovMaterske() As Pocetpripadovmaterske
            Get
                Return Me._pocetPripadovMaterske
            End Get
            Set(ByVal value As Pocetpripadovmaterske)
                Me._pocetPripadovMaterske = value
            End Set
        End Property

        Public Property davkyMaterske() As Davkymaterske
            Get
                Return Me._davkyMaterske
            End Get
            Set(ByVal value As Davkymaterske)
                Me._davkyMaterske = value
            End Set
        End Property

        Public Property pocetZamVyrovnavaciaDavka() As Pocetzamvyrovnavaciadavka
            Get
                Return Me._pocetZamVyrovnavaciaDavka
            End Get
            Set(ByVal value As Pocetzamvyrovnavaciadavka)
                Me._pocetZamVyrovnavaciaDavka = value
            End Set
        End Property

        Public Property pocetDniVyrovnavaciaDavka() As Pocetdnivyrovnavaciadavka
            Get
                Return Me._pocetDniVyrovnavaciaDavka
            End Get
            Set(ByVal value As Pocetdnivyrovnavaciadavka)
                Me._pocetDniVyrovnavaciaDavka = value
            End Set
        End Property

        Public Property pocetPripadovVyrovnavaciaDavka() As Pocetpripadovvyrovnavaciadavka
            Get
                Return Me._pocetPripadovVyrovnavaciaDavka
            End Get
            Set(ByVal value As Pocetpripadovvyrovnavaciadavka)
                Me._pocetPripadovVyrovnavaciaDavka = value
            End Set
        End Property

        Public Property davkyVyrovnavaciaDavka() As Davkyvyrovnavaciadavka
            Get
                Return Me._davkyVyrovnavaciaDavka
            End Get
            Set(ByVal value As Davkyvyrovnavaciadavka)
                Me._davkyVyrovnavaciaDavka = value
            End Set
        End Property

        ''' <summary>
        ''' Reading davkyNpSpolu gives only the last assigned value, not a sum, so code that needs a
        ''' current total must compute it elsewhere before setting it.
        ''' </summary>
        Public Property davkyNpSpolu() As Davkynpspolu
            Get
                Return Me._davkyNpSpolu
            End Get
            Set(ByVal value As Davkynpspolu)
                Me._davkyNpSpolu = value
            End Set
        End Property

        Public Property rozdiel() As Rozdiel
            Get
                Return Me._rozdiel
            End Get
            Set(ByVal value As Rozdiel)
                Me._rozdiel = value
            End Set
        End Property

        ''' <summary>
        ''' Set does not check format or uniqueness, so two Properties34 instances can carry the
        ''' same uuid value.
        ''' </summary>
        Public Property uuid() As Uuid1
            Get
                Return Me._uuid
            End Get
            Set(ByVal value As Uuid1)
                Me._uuid = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning createdDate or createdBy leaves lastUpdated and lastUpdatedBy as they were.
        ''' Keeping these audit values consistent is up to whoever assigns them.
        ''' </summary>
        Public Property createdDate() As Createddate1
            Get
                Return Me._createdDate
            End Get
            Set(ByVal value As Createddate1)
                Me._createdDate = value
            End Set
        End Property

        Public Property createdBy() As Createdby1
            Get
                Return Me._createdBy
            End Get
            Set(ByVal value As Createdby1)
                Me._createdBy = value
            End Set
        End Property

        Public Property lastUpdated() As Lastupdated1
            Get
                Return Me._lastUpdated
            End Get
            Set(ByVal value As Lastupdated1)
                Me._lastUpdated = value
            End Set
        End Property

        Public Property lastUpdatedBy() As Lastupdatedby1
            Get
                Return Me._lastUpdatedBy
            End Get
            Set(ByVal value As Lastupdatedby1)
                Me._lastUpdatedBy = value
            End Set
        End Property

        Public Property pobocka() As Pobocka2
            Get
                Return Me._pobocka
            End Get
            Set(ByVal value As Pobocka2)
                Me._pobocka = value
            End Set
        End Property

        Public Property zipKod() As Zipkod
            Get
                Return Me._zipKod
            End Get
            Set(ByVal value As Zipkod)
                Me._zipKod = value
            End Set
        End Property

        Public Property cisloVykazu() As Cislovykazu
            Get
                Return Me._cisloVykazu
            End Get
            Set(ByVal value As Cislovykazu)
                Me._cisloVykazu = value
            End Set
        End Property

        ''' <summary>
        ''' The property takes and returns a Riadokprilohyvpplist as one value. Replacing it swaps
        ''' the whole value and does not add to anything held before.
        ''' </summary>
        Public Property riadokPrilohyVppList() As Riadokprilohyvpplist
            Get
                Return Me._riadokPrilohyVppList
            End Get
            Set(ByVal value As Riadokprilohyvpplist)
                Me._riadokPrilohyVppList = value
            End Set
        End Property

        Public Property datumPrijatiaSp() As Datumprijatiasp
            Get
                Return Me._datumPrijatiaSp
            End Get
            Set(ByVal value As Datumprijatiasp)
                Me._datumPrijatiaSp = value
            End Set
        End Property

        Public Property denVyplaty() As Denvyplaty
            Get
                Return Me._denVyplaty
            End Get
            Set(ByVal value As Denvyplaty)
                Me._denVyplaty = value
            End Set
        End Property

        Public Property foMeno() As Fomeno
            Get
                Return Me._foMeno
            End Get
            Set(ByVal value As Fomeno)
                Me._foMeno = value
            End Set
        End Property

        Public Property foPriezvisko() As Fopriezvisko
            Get
                Return Me._foPriezvisko
            End Get
            Set(ByVal value As Fopriezvisko)
                Me._foPriezvisko = value
            End Set
        End Property

        Public Property foTel() As Fotel
            Get
                Return Me._foTel
            End Get
            Set(ByVal value As Fotel)
                Me._foTel = value
            End Set
        End Property

        Public Property foMail() As Fomail
            Get
                Return Me._foMail
            End Get
            Set(ByVal value As Fomail)
                Me._foMail = value
            End Set
        End Property

        Public Property schema() As Schema64
            Get
                Return Me._schema
            End Get
            Set(ByVal value As Schema64)
                Me._schema = value
            End Set
        End Property

        Public Property stats() As Stats
            Get
                Return Me._stats
            End Get
            Set(ByVal value As Stats)
                Me._stats = value
            End Set
        End Property

        Public Property upZamestnanec() As Upzamestnanec
            Get
                Return Me._upZamestnanec
            End Get
            Set(ByVal value As Upzamestnanec)
                Me._upZamestnanec = value
            End Set
        End Property

        Public Property gpZamestnanec() As Gpzamestnanec
            Get
                Return Me._gpZamestnanec
            End Get
            Set(ByVal value As Gpzamestnanec)
                Me._gpZamestnanec = value
            End Set
        End Property

        Public Property rfsZamestnanec() As Rfszamestnanec
            Get
                Return Me._rfsZamestnanec
            End Get
            Set(ByVal value As Rfszamestnanec)
                Me._rfsZamestnanec = value
            End Set
        End Property

        Public Property typIdentifikatoraView() As Typidentifikatoraview
            Get
                Return Me._typIdentifikatoraView
            End Get
            Set(ByVal value As Typidentifikatoraview)
                Me._typIdentifikatoraView = value
            End Set
        End Property

        Public Property ospZamestnanecView() As Ospzamestnanecview
            Get
                Return Me._ospZamestnanecView
            End Get
            Set(ByVal value As Ospzamestnanecview)
                Me._ospZamestnanecView = value
            End Set
        End Property

        Public Property pspZamestnavatelView() As Pspzamestnavatelview
            Get
                Return Me._pspZamestnavatelView
            End Get
            Set(ByVal value As Pspzamestnavatelview)
                Me._pspZamestnavatelView = value
            End Set
        End Property

        Public Property kodPobocky() As Kodpobocky1
            Get
                Return Me._kodPobocky
            End Get
            Set(ByVal value As Kodpobocky1)
                Me._kodPobocky = value
            End Set
        End Property

        ''' <summary>
        ''' The getter hands back the stored calculator object itself, so callers that use it all
        ''' work with the same instance held here.
        ''' </summary>
        Public Property calculator() As Calculator
            Get
                Return Me._calculator
            End Get
            Set(ByVal value As Calculator)
                Me._calculator = value
            End Set
        End Property

        Public Property obdobieView() As Obdobieview
            Get
                Return Me._obdobieView
            End Get
            Set(ByVal value As Obdobieview)
                Me._obdobieView = value
            End Set
        End Property

        Public Property cisloUctuAKod() As Cislouctuakod
            Get
                Return Me._cisloUctuAKod
            End Get
            Set(ByVal value As Cislouctuakod)
                Me._cisloUctuAKod = value
            End Set
        End Property

        Public Property key() As Key2
            Get
                Return Me._key
            End Get
            Set(ByVal value As Key2)
                Me._key = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds a type string and a format string. The implicit parameterless constructor leaves both
    ''' as Nothing. Equals and GetHashCode are not overridden, so two Id4 instances with equal
    ''' strings still compare as different objects.
    ''' </summary>
    Public Class Id4
        Private _type As String
        ''' <summary>
        ''' Type is a reserved word in Visual Basic, so the brackets are needed to declare a
        ''' property named type. Callers can still write obj.type without brackets, because a
        ''' keyword is accepted after the member-access dot.
        ''' </summary>
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property

        ''' <summary>
        ''' format is independent of type. Either can be set without the other, and nothing checks
        ''' that a format matches the type.
        ''' </summary>
        Private _format As String
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set(ByVal value As String)
                Me._format = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Same shape as Id4 without format. These single-string classes share no base class or
    ''' interface, so code that handles several of them must name each type or use reflection.
    ''' </summary>
    Public Class Cislodokumentuezu2
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' One of the four classes in this file with both type and format (with Id4, Obdobie1 and
    ''' Pocetzamnp). The other small classes store type only.
    ''' </summary>
    Public Class Datumvyplnenia
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property

        Private _format As String
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set(ByVal value As String)
                Me._format = value
            End Set
        End Property
    End Class


    Public Class Typdoc
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Mail and Fax have the same members but are separate types, so an instance of one cannot be
    ''' passed where the other is expected.
    ''' </summary>
    Public Class Mail
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Fax
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Nazovzamestnavatela and Nazovzamestnavatelaun, which follows, are two distinct types with
    ''' the same single member. Changing one class does not change the other.
    ''' </summary>
    Public Class Nazovzamestnavatela
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Nazovzamestnavatelaun
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' The numeric suffix is part of the type name. Ssn1 is its own class and is not
    ''' interchangeable with any other class whose name differs only in the suffix.
    ''' </summary>
    Public Class Ssn1
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Telefon1
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Typvykazu1
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Formularvyplnil
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Psc2 holds only a type string. Its own code does not validate or format what is stored in
    ''' it.
    ''' </summary>
    Public Class Psc2
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Orientacnecislo1
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Obec1
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Ulica2
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Supisnecislo
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Stat
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Nazovbanky, Kodbanky and Cislouctu are three separate single-string holders. Nothing here
    ''' ties them together or checks them against each other.
    ''' </summary>
    Public Class Nazovbanky
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Kodbanky
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Cislouctu
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Typidentifikatora is a different type from Typidentifikatoraview, which Properties34 uses
    ''' for its typIdentifikatoraView field, so one cannot be assigned to that property.
    ''' </summary>
    Public Class Typidentifikatora
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Identifikator
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Obdobie1 carries type and format like Id4. It is a different type from Obdobieview, which
    ''' Properties34 uses for obdobieView.
    ''' </summary>
    Public Class Obdobie1
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property

        Private _format As String
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set(ByVal value As String)
                Me._format = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Pocetzamnp has both type and format, while the classes around it have type alone. Code that
    ''' reads format must handle Nothing when it was never set.
    ''' </summary>
    Public Class Pocetzamnp
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property

        Private _format As String
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set(ByVal value As String)
                Me._format = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Npzamestnanec and Npzamestnavatel, which follows, have the same shape and are both nested in
    ''' SocPoist_B2B_API, so code outside must qualify them through that class name.
    ''' </summary>
    Public Class Npzamestnanec
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class


    Public Class Npzamestnavatel
        Private _type As String
        Public Property [type]() As String
            Get
                Return Me._type
            End Get
            Set(ByVal value As String)
                Me._type = value
            End Set
        End Property
    End Class

End Class
End Namespace
