' Defines plain data holders nested inside SocPoist_B2B_API. Properties53 groups 36 named slots,
' each typed by its own small type. The remaining classes carry only string members named type,
' format or ref, and Riadkyeldp also links to one Items31 holder. No class has logic: each
' property is a get/set pair over one private field, so values are stored and returned unchanged
' and stay Nothing until assigned. Callers set and read properties in any order, and instances
' share no state.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
    
    Partial Public Class Properties53
        
        ''' <summary>
        ''' Each of the 36 private fields below has exactly one public property that reads and
        ''' writes it directly, and each holds Nothing until a caller assigns it. The field types
        ''' are separate named types rather than primitives, so each slot carries whatever members
        ''' its own type defines.
        ''' </summary>
        Private _formularVyplnil As Formularvyplnil2
        ''' <summary>
        ''' The slots are independent. No setter reads or changes any other field, so pairs that
        ''' look related must be kept consistent by the caller, not by this class.
        ''' </summary>
        Private _datumOdoslania As Datumodoslania
        Private _menoKontaktOsoba As Menokontaktosoba
        Private _priezviskoKontaktOsoba As Priezviskokontaktosoba
        Private _email As Email
        Private _telefon As Telefon3
        Private _datumPrenosu As Datumprenosu
        Private _prenos As Prenos
        Private _eokSP As Eoksp
        ''' <summary>
        ''' _errorsBlob and _errorsBlobAsByte are two separate fields of two separate types.
        ''' Assigning one leaves the other untouched, so code that fills only one will read Nothing
        ''' from the other.
        ''' </summary>
        Private _errorsBlob As Errorsblob
        ''' <summary>
        ''' Paired with _warningsBlobAsByte under the same rule: neither value is derived from the
        ''' other, and both must be set if both are read.
        ''' </summary>
        Private _warningsBlob As Warningsblob
        Private _errorsBlobAsByte As Errorsblobasbyte
        Private _warningsBlobAsByte As Warningsblobasbyte
        Private _ssn As Ssn3
        Private _owner As Owner2
        ''' <summary>
        ''' _kontrolaNesuladBlob and _kontrolaNesuladBlobAsByte follow the same rule as the errors
        ''' and warnings pairs. They are stored apart and never synchronized here.
        ''' </summary>
        Private _kontrolaNesuladBlob As Kontrolanesuladblob
        Private _kontrolaNesuladBlobAsByte As Kontrolanesuladblobasbyte
        Private _stavEeldpPopis As Staveeldppopis
        Private _stavEeldpErr As Staveeldperr
        Private _datumZanikuPPTrva As Datumzanikupptrva
        Private _ukoncPopisZel As Ukoncpopiszel
        Private _uploadDataSet As Uploaddataset
        ''' <summary>
        ''' _datumSpracovania and _formattedDatumSpracovania are stored apart, and nothing in this
        ''' class turns one into the other. After this field changes, the formatted slot still holds
        ''' its earlier value or Nothing until a caller updates it.
        ''' </summary>
        Private _datumSpracovania As Datumspracovania
        Private _hromadnaVazbaId As Hromadnavazbaid
        Private _refCisloDokumentuEzuRiadneho As Refcislodokumentuezuriadneho
        Private _zelStat As Zelstat1
        ''' <summary>
        ''' The three View slots are plain stored values. They have no link to any other field in
        ''' this class, including fields whose names they resemble.
        ''' </summary>
        Private _stavAkceptovaniaView As Stavakceptovaniaview1
        Private _stavSpracovaniaView As Stavspracovaniaview1
        Private _typIdentifikatoraView As Typidentifikatoraview2
        ''' <summary>
        ''' Each formatted slot is assigned directly and returned as stored. None is computed from
        ''' another field when read, so it is only as current as its last assignment.
        ''' </summary>
        Private _formattedDatumPrijatia As Formatteddatumprijatia
        Private _formattedDatumSpracovania As Formatteddatumspracovania
        Private _formattedDatumVzniku As Formatteddatumvzniku
        Private _formattedDatumZaniku As Formatteddatumzaniku
        Private _formattedDatumOdoslania As Formatteddatumodoslania
        Private _kodPobocky As Kodpobocky5
        ''' <summary>
        ''' Last of the 36 fields. A new slot needs both a field here and a matching property below,
        ''' because nothing generates one from the other.
        ''' </summary>
        Private _opravny As Opravny
        
        ''' <summary>
        ''' The getter returns the stored value with no lazy creation or default, so a reader must
        ''' handle Nothing for any slot that was never assigned.
        ''' </summary>
        Public Property formularVyplnil() As Formularvyplnil2
            Get
                Return Me._formularVyplnil
            End Get
            Set
                ' The setter accepts Nothing, which clears the slot. There is no guard, validation
                ' or change notification, so other code is not told when a value changes.
                Me._formularVyplnil = value
            End Set
        End Property
        
        Public Property datumOdoslania() As Datumodoslania
            Get
                Return Me._datumOdoslania
            End Get
            Set
                Me._datumOdoslania = value
            End Set
        End Property
        
        Public Property menoKontaktOsoba() As Menokontaktosoba
            Get
                Return Me._menoKontaktOsoba
            End Get
            Set
                Me._menoKontaktOsoba = value
            End Set
        End Property
        
        Public Property priezviskoKontaktOsoba() As Priezviskokontaktosoba
            Get
                Return Me._priezviskoKontaktOsoba
            End Get
            Set
                Me._priezviskoKontaktOsoba = value
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic ignores case, so the property email and its type Email share one name. The
        ''' As clause binds to the type only because it sits in a type position, and the same
        ''' applies to prenos and opravny.
        ''' </summary>
        Public Property email() As Email
            Get
                Return Me._email
            End Get
            Set
                Me._email = value
            End Set
        End Property
        
        Public Property telefon() As Telefon3
            Get
                Return Me._telefon
            End Get
            Set
                Me._telefon = value
            End Set
        End Property
        
        Public Property datumPrenosu() As Datumprenosu
            Get
                Return Me._datumPrenosu
            End Get
            Set
                Me._datumPrenosu = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same single-name situation as email: the property prenos and its type Prenos differ only
        ''' in case.
        ''' </summary>
        Public Property prenos() As Prenos
            Get
                Return Me._prenos
            End Get
            Set
                Me._prenos = value
            End Set
        End Property
        
        Public Property eokSP() As Eoksp
            Get
                Return Me._eokSP
            End Get
            Set
                Me._eokSP = value
            End Set
        End Property
        
        Public Property errorsBlob() As Errorsblob
            Get
                Return Me._errorsBlob
            End Get
            Set
                Me._errorsBlob = value
            End Set
        End Property
        
        Public Property warningsBlob() As Warningsblob
            Get
                Return Me._warningsBlob
            End Get
            Set
                Me._warningsBlob = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading errorsBlobAsByte does not consult errorsBlob. If only errorsBlob was set, this
        ''' returns Nothing.
        ''' </summary>
        Public Property errorsBlobAsByte() As Errorsblobasbyte
            Get
                Return Me._errorsBlobAsByte
            End Get
            Set
                Me._errorsBlobAsByte = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of warningsBlob in the same way. Each of the two properties returns only
        ''' what was assigned to it.
        ''' </summary>
        Public Property warningsBlobAsByte() As Warningsblobasbyte
            Get
                Return Me._warningsBlobAsByte
            End Get
            Set
                Me._warningsBlobAsByte = value
            End Set
        End Property
        
        Public Property ssn() As Ssn3
            Get
                Return Me._ssn
            End Get
            Set
                Me._ssn = value
            End Set
        End Property
        
        Public Property owner() As Owner2
            Get
                Return Me._owner
            End Get
            Set
                Me._owner = value
            End Set
        End Property
        
        Public Property kontrolaNesuladBlob() As Kontrolanesuladblob
            Get
                Return Me._kontrolaNesuladBlob
            End Get
            Set
                Me._kontrolaNesuladBlob = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of kontrolaNesuladBlob. A caller that needs both forms must assign both.
        ''' </summary>
        Public Property kontrolaNesuladBlobAsByte() As Kontrolanesuladblobasbyte
            Get
                Return Me._kontrolaNesuladBlobAsByte
            End Get
            Set
                Me._kontrolaNesuladBlobAsByte = value
            End Set
        End Property
        
        Public Property stavEeldpPopis() As Staveeldppopis
            Get
                Return Me._stavEeldpPopis
            End Get
            Set
                Me._stavEeldpPopis = value
            End Set
        End Property
        
        Public Property stavEeldpErr() As Staveeldperr
            Get
                Return Me._stavEeldpErr
            End Get
            Set
                Me._stavEeldpErr = value
            End Set
        End Property
        
        Public Property datumZanikuPPTrva() As Datumzanikupptrva
            Get
                Return Me._datumZanikuPPTrva
            End Get
            Set
                Me._datumZanikuPPTrva = value
            End Set
        End Property
        
        Public Property ukoncPopisZel() As Ukoncpopiszel
            Get
                Return Me._ukoncPopisZel
            End Get
            Set
                Me._ukoncPopisZel = value
            End Set
        End Property
        
        Public Property uploadDataSet() As Uploaddataset
            Get
                Return Me._uploadDataSet
            End Get
            Set
                Me._uploadDataSet = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this does not refresh formattedDatumSpracovania. The two properties can disagree
        ''' until both are assigned.
        ''' </summary>
        Public Property datumSpracovania() As Datumspracovania
            Get
                Return Me._datumSpracovania
            End Get
            Set
                Me._datumSpracovania = value
            End Set
        End Property
        
        Public Property hromadnaVazbaId() As Hromadnavazbaid
            Get
                Return Me._hromadnaVazbaId
            End Get
            Set
                Me._hromadnaVazbaId = value
            End Set
        End Property
        
        Public Property refCisloDokumentuEzuRiadneho() As Refcislodokumentuezuriadneho
            Get
                Return Me._refCisloDokumentuEzuRiadneho
            End Get
            Set
                Me._refCisloDokumentuEzuRiadneho = value
            End Set
        End Property
        
        Public Property zelStat() As Zelstat1
            Get
                Return Me._zelStat
            End Get
            Set
                Me._zelStat = value
            End Set
        End Property
        
        Public Property stavAkceptovaniaView() As Stavakceptovaniaview1
            Get
                Return Me._stavAkceptovaniaView
            End Get
            Set
                Me._stavAkceptovaniaView = value
            End Set
        End Property
        
        Public Property stavSpracovaniaView() As Stavspracovaniaview1
            Get
                Return Me._stavSpracovaniaView
            End Get
            Set
                Me._stavSpracovaniaView = value
            End Set
        End Property
        
        Public Property typIdentifikatoraView() As Typidentifikatoraview2
            Get
                Return Me._typIdentifikatoraView
            End Get
            Set
                Me._typIdentifikatoraView = value
            End Set
        End Property
        
        ''' <summary>
        ''' The formattedDatum properties store whatever they are given. No check ties them to any
        ''' other field of this class.
        ''' </summary>
        Public Property formattedDatumPrijatia() As Formatteddatumprijatia
            Get
                Return Me._formattedDatumPrijatia
            End Get
            Set
                Me._formattedDatumPrijatia = value
            End Set
        End Property
        
        Public Property formattedDatumSpracovania() As Formatteddatumspracovania
            Get
                Return Me._formattedDatumSpracovania
            End Get
            Set
                Me._formattedDatumSpracovania = value
            End Set
        End Property
        
        Public Property formattedDatumVzniku() As Formatteddatumvzniku
            Get
                Return Me._formattedDatumVzniku
            End Get
            Set
                Me._formattedDatumVzniku = value
            End Set
        End Property
        
        Public Property formattedDatumZaniku() As Formatteddatumzaniku
            Get
                Return Me._formattedDatumZaniku
            End Get
            Set
                Me._formattedDatumZaniku = value
            End Set
        End Property
        
        Public Property formattedDatumOdoslania() As Formatteddatumodoslania
            Get
                Return Me._formattedDatumOdoslania
            End Get
            Set
                Me._formattedDatumOdoslania = value
            End Set
        End Property
        
        Public Property kodPobocky() As Kodpobocky5
            Get
                Return Me._kodPobocky
            End Get
            Set
                Me._kodPobocky = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same single-name situation as email: the property opravny and its type Opravny differ
        ''' only in case.
        ''' </summary>
        Public Property opravny() As Opravny
            Get
                Return Me._opravny
            End Get
            Set
                Me._opravny = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one type string and one format string. Both start as Nothing and are stored exactly as
    ''' given, with no check that the format suits the type.
    ''' </summary>
    Public Class Id13
        
        Private _type As String
        Private _format As String
        
        ''' <summary>
        ''' type and format are independent. Setting format without type, or assigning an empty
        ''' string, is accepted as is.
        ''' </summary>
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same two members as Id13 but is a distinct class. An instance of one cannot be
    ''' assigned where the other is expected, even though their shapes match.
    ''' </summary>
    Public Class Lastupdated5
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries only a type string, unlike Lastupdated5, so there is no format to read or write
    ''' here.
    ''' </summary>
    Public Class Lastupdatedby5
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same type-plus-format shape as Lastupdated5, kept as its own class, so values are not
    ''' interchangeable between the two.
    ''' </summary>
    Public Class Createddate5
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Only a type string, matching Lastupdatedby5 in shape but not in type identity.
    ''' </summary>
    Public Class Createdby5
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries only a type string. Any value, including Nothing, is kept unchanged.
    ''' </summary>
    Public Class Uuid5
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Single type string with no format. Like every class here, it has no constructor logic, so a
    ''' new instance starts with type equal to Nothing.
    ''' </summary>
    Public Class Typeldp
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Stavakceptovania2 and Stavspracovania2 below both hold a type and a format string. They are
    ''' separate classes, so each must be filled on its own.
    ''' </summary>
    Public Class Stavakceptovania2
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same two members as Stavakceptovania2. Assigning one instance never affects the other.
    ''' </summary>
    Public Class Stavspracovania2
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a single ref string instead of type or format. The string is stored as given and is
    ''' not resolved or checked by this class.
    ''' </summary>
    Public Class Vstupdocsp
        
        Private _ref As String
        
        Public Property ref() As String
            Get
                Return Me._ref
            End Get
            Set
                Me._ref = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Type-plus-format holder. Its format may stay Nothing while type is set, since neither
    ''' property depends on the other.
    ''' </summary>
    Public Class Gridcardserialnumber
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Only a type string, in contrast to Gridcardserialnumber, which also carries a format.
    ''' </summary>
    Public Class Gridposition
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Single type string, stored and returned unchanged.
    ''' </summary>
    Public Class Cislodokumentuezu5
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Datumprijatia1, Casprijatia and Datumulozenia share the type-plus-format shape but remain
    ''' three unrelated classes.
    ''' </summary>
    Public Class Datumprijatia1
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as Datumprijatia1. Nothing here combines the two values into one.
    ''' </summary>
    Public Class Casprijatia
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Type and format are stored independently, exactly as in the two classes above.
    ''' </summary>
    Public Class Datumulozenia
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Eokzamestnavatel and the single-type classes that follow, from Priezvisko5 through
    ''' Miestonarodenia2, each expose only a type string with no format.
    ''' </summary>
    Public Class Eokzamestnavatel
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    Public Class Priezvisko5
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    Public Class Meno6
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    Public Class Titul1
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    Public Class Rodnepriezvisko2
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    Public Class Predoslepriezvisko
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    Public Class Miestonarodenia2
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike its single-type neighbours, Datumnarodenia2 also stores a format string, which is
    ''' kept apart from type.
    ''' </summary>
    Public Class Datumnarodenia2
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Only a type string. Rodnecislo6 has no format member even though Datumnarodenia2 above does.
    ''' </summary>
    Public Class Rodnecislo6
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    Public Class Ulica5
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Orientacnecislo3 has only a type, while Supisnecislo2 below adds a format. Code that handles
    ''' both must not expect a format on this one.
    ''' </summary>
    Public Class Orientacnecislo3
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries both type and format, each stored unchanged and independently.
    ''' </summary>
    Public Class Supisnecislo2
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    Public Class Obec4
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    Public Class Psc5
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Only a type string, like Obec4 and Psc5 above it.
    ''' </summary>
    Public Class Stat2
        
        Private _type As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Datumvznikupp and Datumzanikupp share the type-plus-format shape as two separate classes,
    ''' and neither reads the other's values.
    ''' </summary>
    Public Class Datumvznikupp
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    Public Class Datumzanikupp
        
        Private _type As String
        Private _format As String
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        Public Property format() As String
            Get
                Return Me._format
            End Get
            Set
                Me._format = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The only class besides Properties53 whose member refers to another class here. It pairs a
    ''' type string with a single Items31 instance.
    ''' </summary>
    Public Class Riadkyeldp
        
        Private _type As String
        Private _items As Items31
        
        Public Property type() As String
            Get
                Return Me._type
            End Get
            Set
                Me._type = value
            End Set
        End Property
        
        ''' <summary>
        ''' items holds one Items31 object, not a collection. Setting type does not create it, so
        ''' items is Nothing until assigned.
        ''' </summary>
        Public Property items() As Items31
            Get
                Return Me._items
            End Get
            Set
                Me._items = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one ref string, the same shape as Vstupdocsp but a distinct type. Riadkyeldp.items
    ''' accepts only this class.
    ''' </summary>
    Public Class Items31
        
        Private _ref As String
        
        ''' <summary>
        ''' The ref value is stored and returned as given. Nothing in this class looks it up or
        ''' checks that it points anywhere.
        ''' </summary>
        Public Property ref() As String
            Get
                Return Me._ref
            End Get
            Set
                Me._ref = value
            End Set
        End Property
    End Class
    
    Partial Public Class Nazovzel
        
    End Class
End Class
End Namespace
