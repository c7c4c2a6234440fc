' Supplies names for building DevExpress filter criteria against tNastaveniaEcoSunGlobal objects.
' The nested FieldsClass holds string constants for field names and one read-only property per
' field. Each getter passes a name through the inherited GetNestedName and wraps the result. Plain
' values become an OperandProperty. References become the related type's own FieldsClass, so a
' caller can keep walking into tOrganizacia, tOsoba, tStat or base fields. No state is kept beyond
' what the constructor hands to the base, and each property access returns a fresh object. Option
' Strict On turns implicit narrowing conversions and late binding into compile errors throughout
' the file.
Option Strict On

Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaEcoSunGlobal
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Inheriting the base FieldsClass keeps the base set's members reachable on the same instance
    ''' as the ones declared here. The two constructors below decide what the base receives, and
    ''' GetNestedName on this instance then works from that.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' The FieldName constants are compile-time strings, so they work where the properties
        ''' cannot, such as attribute arguments or Select Case labels. Each value equals its
        ''' constant's name without the FieldName suffix, and each getter that has a constant reads
        ''' its name from here rather than repeating the literal.
        ''' </summary>
        Public Const LogStringFieldName As String = "LogString"
        ''' <summary>
        ''' Only the Od and Do companions of VOStatutar1 and VOStatutar2 have constants. The
        ''' VOStatutar1 and VOStatutar2 references themselves are named by literal strings inside
        ''' their properties.
        ''' </summary>
        Public Const VOStatutar1OdFieldName As String = "VOStatutar1Od"
        Public Const VOStatutar1DoFieldName As String = "VOStatutar1Do"
        Public Const VOStatutar2OdFieldName As String = "VOStatutar2Od"
        Public Const VOStatutar2DoFieldName As String = "VOStatutar2Do"
        Public Const CrmCislovatIdOrganizacieFieldName As String = "CrmCislovatIdOrganizacie"
        Public Const CrmXapiPouzivatFieldName As String = "CrmXapiPouzivat"
        Public Const FixFilterFieldName As String = "FixFilter"
        ''' <summary>
        ''' Editing one of these strings changes every criteria later built from the matching
        ''' property. It must stay equal to the property name the criteria is evaluated against, or
        ''' the filter names a field that is not there.
        ''' </summary>
        Public Const CrmXapiServerFieldName As String = "CrmXapiServer"
        Public Const CrmXapiPortFieldName As String = "CrmXapiPort"
        Public Const CrmXapiUzivatelFieldName As String = "CrmXapiUzivatel"
        Public Const CrmXapiHesloFieldName As String = "CrmXapiHeslo"
        Public Const CrmXapiHistoriaCestaFieldName As String = "CrmXapiHistoriaCesta"
        Public Const CrmXapiReverznyRezimFieldName As String = "CrmXapiReverznyRezim"
        Public Const CrmXapiCisloPoslednehoImportuFieldName As String = "CrmXapiCisloPoslednehoImportu"
        Public Const VfpEcoSunAdresarFieldName As String = "VfpEcoSunAdresar"
        Public Const VfpEcoSunAktualizovatDododFieldName As String = "VfpEcoSunAktualizovatDodod"
        Public Const VfpEcoSunPocetRokovPrehladuFieldName As String = "VfpEcoSunPocetRokovPrehladu"
        Public Const UpozornovatDniFieldName As String = "UpozornovatDni"
        Public Const KalendarFarbaPodlaUzivatelaFieldName As String = "KalendarFarbaPodlaUzivatela"
        Public Const KalendarVlastneLabelyFieldName As String = "KalendarVlastneLabely"
        Public Const WebMailySmtpServerFieldName As String = "WebMailySmtpServer"
        Public Const WebMailySmtpPortFieldName As String = "WebMailySmtpPort"
        Public Const WebMailySmtpUzivatelFieldName As String = "WebMailySmtpUzivatel"
        Public Const WebMailySmtpHesloFieldName As String = "WebMailySmtpHeslo"
        Public Const WebMailySmtpZapnutSSLFieldName As String = "WebMailySmtpZapnutSSL"
        Public Const WebMailySmtpOdosielatelMenoFieldName As String = "WebMailySmtpOdosielatelMeno"
        Public Const WebMailySmtpOdosielatelAdresaFieldName As String = "WebMailySmtpOdosielatelAdresa"
        Public Const WebMailySmtpVerejnaIPFieldName As String = "WebMailySmtpVerejnaIP"
        ''' <summary>
        ''' The VtzModuly and CrmModuly constants form two parallel sets, one per module name. Each
        ''' pairs with a property of the same name further down, in the same order. The CrmModuly
        ''' getters come only after the Vtz notification, template and naming getters, which have no
        ''' constants.
        ''' </summary>
        Public Const VtzModulyDrahaFieldName As String = "VtzModulyDraha"
        Public Const VtzModulyElektrickeZariadeniaFieldName As String = "VtzModulyElektrickeZariadenia"
        Public Const VtzModulyPHPFieldName As String = "VtzModulyPHP"
        Public Const VtzModulyPlynoveZariadeniaFieldName As String = "VtzModulyPlynoveZariadenia"
        Public Const VtzModulyTlakoveZariadeniaFieldName As String = "VtzModulyTlakoveZariadenia"
        Public Const VtzModulyZdvihacieZariadeniaFieldName As String = "VtzModulyZdvihacieZariadenia"
        Public Const VtzModulyPoziarneUzaveryFieldName As String = "VtzModulyPoziarneUzavery"
        Public Const VtzModulyPoziarneNadrzeFieldName As String = "VtzModulyPoziarneNadrze"
        Public Const VtzModulyNastenneHydrantyFieldName As String = "VtzModulyNastenneHydranty"
        Public Const VtzModulyNezaradeneZariadeniaFieldName As String = "VtzModulyNezaradeneZariadenia"
        Public Const VtzModulyKalibraciaZariadeniaFieldName As String = "VtzModulyKalibraciaZariadenia"
        Public Const VtzModulyVykazyPracFieldName As String = "VtzModulyVykazyPrac"
        Public Const VtzModulyPrehliadkyFieldName As String = "VtzModulyPrehliadky"
        Public Const VtzModulyPoruchyFieldName As String = "VtzModulyPoruchy"
        Public Const VtzModulyMeraniaFieldName As String = "VtzModulyMerania"
        Public Const VtzModulyNedostatkyFieldName As String = "VtzModulyNedostatky"
        Public Const VtzModulyRevizneSpravyFieldName As String = "VtzModulyRevizneSpravy"
        Public Const VtzModulySkoleniaFieldName As String = "VtzModulySkolenia"
        Public Const VtzModulyFakturaciaFieldName As String = "VtzModulyFakturacia"
        Public Const VtzModulyVykonyPracFieldName As String = "VtzModulyVykonyPrac"
        Public Const CrmModulyPrevadzkyFieldName As String = "CrmModulyPrevadzky"
        Public Const CrmModulyKontaktneCislaFieldName As String = "CrmModulyKontaktneCisla"
        Public Const CrmModulyObchodnePripadyFieldName As String = "CrmModulyObchodnePripady"
        Public Const CrmModulyServisnePripadyFieldName As String = "CrmModulyServisnePripady"
        Public Const CrmModulyProjektyFieldName As String = "CrmModulyProjekty"
        Public Const CrmModulyUlohyFieldName As String = "CrmModulyUlohy"
        Public Const CrmModulyCentrumFieldName As String = "CrmModulyCentrum"
        Public Const CrmModulyZariadeniaFieldName As String = "CrmModulyZariadenia"
        Public Const CrmModulyKalendarFieldName As String = "CrmModulyKalendar"
        Public Const CrmModulySpravyFieldName As String = "CrmModulySpravy"
        Public Const CrmModulyDokumentyFieldName As String = "CrmModulyDokumenty"
        Public Const CrmModulyMailingyFieldName As String = "CrmModulyMailingy"
        Public Const CrmModulyListovaPostaFieldName As String = "CrmModulyListovaPosta"
        Public Const CrmModulyVykazyPracFieldName As String = "CrmModulyVykazyPrac"
        Public Const CrmModulySchvalovanieFieldName As String = "CrmModulySchvalovanie"
        Public Const CrmModulyReklamacieFieldName As String = "CrmModulyReklamacie"
        ''' <summary>
        ''' Wizard is the last constant. VlastnaOrganizacia, VOStatutar1, VOStatutar2, DomacaMena,
        ''' DomaciStat, the VtzOsvedcenia and VtzPrehliadky notification fields, the
        ''' SablonyWebProtokolov fields, VtzNazovPrehliadky1 to 6 and VtzOddelovacUdajov have no
        ''' constant here. Code needing one of those names as a constant must spell it out.
        ''' </summary>
        Public Const WizardFieldName As String = "Wizard"

        ''' <summary>
        ''' Adds nothing to the implicit base call. It has to be declared because defining the
        ''' propertyName overload below removes the default constructor the compiler would otherwise
        ''' supply.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes propertyName straight to the base, so GetNestedName on this instance starts from
        ''' it. This is the same one-string constructor shape that VlastnaOrganizacia and the other
        ''' reference getters below call on other FieldsClass types with an already nested name.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' A new OperandProperty is built on every read, so two reads are distinct objects.
        ''' LogString, like every plain field here, is a leaf operand and offers no further
        ''' navigation.
        ''' </summary>
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

        ''' <summary>
        ''' This is a reference getter. Instead of an operand, it returns tOrganizacia's FieldsClass
        ''' built from the nested name, so the caller continues with that type's members and the
        ''' final operand carries the whole path. Its name is a literal, not a constant.
        ''' </summary>
        Public ReadOnly Property VlastnaOrganizacia() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("VlastnaOrganizacia"))
            End Get
        End Property

        ''' <summary>
        ''' VOStatutar1 navigates into tOsoba.FieldsClass for person members. VOStatutar1Od and
        ''' VOStatutar1Do sit beside it on this class, not inside the tOsoba set, so they are
        ''' reached directly from this instance.
        ''' </summary>
        Public ReadOnly Property VOStatutar1() As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName("VOStatutar1"))
            End Get
        End Property

        ''' <summary>
        ''' VOStatutar1Od is a plain operand. The stored value's type is not fixed here, because
        ''' OperandProperty carries only the name, so a mismatched comparison shows up only when the
        ''' criteria is evaluated.
        ''' </summary>
        Public ReadOnly Property VOStatutar1Od() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VOStatutar1OdFieldName))
            End Get
        End Property

        Public ReadOnly Property VOStatutar1Do() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VOStatutar1DoFieldName))
            End Get
        End Property

        ''' <summary>
        ''' VOStatutar2 mirrors VOStatutar1 with its own literal name and its own Od and Do
        ''' operands. A change to one group does not carry over to the other and has to be repeated
        ''' by hand if they are to stay alike.
        ''' </summary>
        Public ReadOnly Property VOStatutar2() As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName("VOStatutar2"))
            End Get
        End Property

        Public ReadOnly Property VOStatutar2Od() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VOStatutar2OdFieldName))
            End Get
        End Property

        Public ReadOnly Property VOStatutar2Do() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VOStatutar2DoFieldName))
            End Get
        End Property

        ''' <summary>
        ''' DomacaMena is typed as the general XPObjectBase.FieldsClass. Navigating through it
        ''' reaches only members declared on that base set, not members specific to whatever type
        ''' the field refers to.
        ''' </summary>
        Public ReadOnly Property DomacaMena() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("DomacaMena"))
            End Get
        End Property

        ''' <summary>
        ''' DomaciStat navigates into tStat.FieldsClass, so that type's members are reachable
        ''' beneath it.
        ''' </summary>
        Public ReadOnly Property DomaciStat() As tStat.FieldsClass
            Get
                Return New tStat.FieldsClass(GetNestedName("DomaciStat"))
            End Get
        End Property

        ''' <summary>
        ''' From here on, each plain getter follows one template: constant name, GetNestedName, new
        ''' OperandProperty. Adding a field means adding both a constant above and a getter in this
        ''' run, keeping the two names identical.
        ''' </summary>
        Public ReadOnly Property CrmCislovatIdOrganizacie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmCislovatIdOrganizacieFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmXapiPouzivat() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmXapiPouzivatFieldName))
            End Get
        End Property

        ''' <summary>
        ''' FixFilter is an ordinary operand like its neighbours. Nothing here reads its content;
        ''' the getter only names the field for use in a criteria.
        ''' </summary>
        Public ReadOnly Property FixFilter() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(FixFilterFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmXapiServer() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmXapiServerFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The Port operand is just a name. Comparing it with a number or a string is checked only
        ''' when the criteria runs, not here.
        ''' </summary>
        Public ReadOnly Property CrmXapiPort() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmXapiPortFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmXapiUzivatel() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmXapiUzivatelFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The CrmXapiHeslo and WebMailySmtpHeslo getters, like all others, only name the field for
        ''' a filter. They never read or return the stored value.
        ''' </summary>
        Public ReadOnly Property CrmXapiHeslo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmXapiHesloFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmXapiHistoriaCesta() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmXapiHistoriaCestaFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmXapiReverznyRezim() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmXapiReverznyRezimFieldName))
            End Get
        End Property

        ''' <summary>
        ''' CrmXapiCisloPoslednehoImportu is the last of the CrmXapi run. Its getters appear in the
        ''' same order as their constants.
        ''' </summary>
        Public ReadOnly Property CrmXapiCisloPoslednehoImportu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmXapiCisloPoslednehoImportuFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The three VfpEcoSun operands share a prefix but are separate fields, and none of them
        ''' navigates into another type.
        ''' </summary>
        Public ReadOnly Property VfpEcoSunAdresar() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VfpEcoSunAdresarFieldName))
            End Get
        End Property

        Public ReadOnly Property VfpEcoSunAktualizovatDodod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VfpEcoSunAktualizovatDododFieldName))
            End Get
        End Property

        Public ReadOnly Property VfpEcoSunPocetRokovPrehladu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VfpEcoSunPocetRokovPrehladuFieldName))
            End Get
        End Property

        ''' <summary>
        ''' UpozornovatDni stands alone between the VfpEcoSun and Kalendar groups and follows the
        ''' same template as the rest.
        ''' </summary>
        Public ReadOnly Property UpozornovatDni() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UpozornovatDniFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The two Kalendar operands are independent. Filtering on both means combining two
        ''' operands, for instance with CriteriaOperator.And, rather than one property covering
        ''' both.
        ''' </summary>
        Public ReadOnly Property KalendarFarbaPodlaUzivatela() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KalendarFarbaPodlaUzivatelaFieldName))
            End Get
        End Property

        Public ReadOnly Property KalendarVlastneLabely() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KalendarVlastneLabelyFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Eight WebMailySmtp getters follow, each mapped to its own constant, so the setting group
        ''' can only be matched field by field.
        ''' </summary>
        Public ReadOnly Property WebMailySmtpServer() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebMailySmtpServerFieldName))
            End Get
        End Property

        Public ReadOnly Property WebMailySmtpPort() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebMailySmtpPortFieldName))
            End Get
        End Property

        Public ReadOnly Property WebMailySmtpUzivatel() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebMailySmtpUzivatelFieldName))
            End Get
        End Property

        Public ReadOnly Property WebMailySmtpHeslo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebMailySmtpHesloFieldName))
            End Get
        End Property

        ''' <summary>
        ''' WebMailySmtpZapnutSSL is a plain operand as well. A criteria comparing it must use a
        ''' value the stored field accepts, since no type is enforced by the getter.
        ''' </summary>
        Public ReadOnly Property WebMailySmtpZapnutSSL() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebMailySmtpZapnutSSLFieldName))
            End Get
        End Property

        Public ReadOnly Property WebMailySmtpOdosielatelMeno() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebMailySmtpOdosielatelMenoFieldName))
            End Get
        End Property

        Public ReadOnly Property WebMailySmtpOdosielatelAdresa() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebMailySmtpOdosielatelAdresaFieldName))
            End Get
        End Property

        Public ReadOnly Property WebMailySmtpVerejnaIP() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebMailySmtpVerejnaIPFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Twenty VtzModuly getters follow in the same order as their constants. Each is a leaf
        ''' operand with no navigation into another type.
        ''' </summary>
        Public ReadOnly Property VtzModulyDraha() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyDrahaFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyElektrickeZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyElektrickeZariadeniaFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyPHP() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyPHPFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyPlynoveZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyPlynoveZariadeniaFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyTlakoveZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyTlakoveZariadeniaFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyZdvihacieZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyZdvihacieZariadeniaFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyPoziarneUzavery() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyPoziarneUzaveryFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyPoziarneNadrze() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyPoziarneNadrzeFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyNastenneHydranty() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyNastenneHydrantyFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyNezaradeneZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyNezaradeneZariadeniaFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyKalibraciaZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyKalibraciaZariadeniaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' VtzModulyVykazyPrac and CrmModulyVykazyPrac are separate fields with separate constants.
        ''' Pick the prefix that matches the module the filter is meant for.
        ''' </summary>
        Public ReadOnly Property VtzModulyVykazyPrac() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyVykazyPracFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyPrehliadky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyPrehliadkyFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyPoruchy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyPoruchyFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyMerania() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyMeraniaFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyNedostatky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyNedostatkyFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyRevizneSpravy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyRevizneSpravyFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulySkolenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulySkoleniaFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyFakturacia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyFakturaciaFieldName))
            End Get
        End Property

        Public ReadOnly Property VtzModulyVykonyPrac() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VtzModulyVykonyPracFieldName))
            End Get
        End Property

        ''' <summary>
        ''' From here to VtzOddelovacUdajov, the getters pass literal strings straight to
        ''' GetNestedName. The compiler does not catch a misspelling in one of them; a wrong name
        ''' surfaces only when the criteria is evaluated.
        ''' </summary>
        Public ReadOnly Property VtzOsvedceniaNotifikacia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzOsvedceniaNotifikacia"))
            End Get
        End Property

        ''' <summary>
        ''' The shortened Notif in this name, and in VtzPrehliadkyNotifPocDniPred, must be copied
        ''' exactly. Expanding it to Notifikacia would name a different field.
        ''' </summary>
        Public ReadOnly Property VtzOsvedceniaNotifPocDniPred() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzOsvedceniaNotifPocDniPred"))
            End Get
        End Property

        Public ReadOnly Property VtzOsvedceniaNotifikaciaDrzitel() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzOsvedceniaNotifikaciaDrzitel"))
            End Get
        End Property

        Public ReadOnly Property VtzOsvedceniaNotifikaciaKopia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzOsvedceniaNotifikaciaKopia"))
            End Get
        End Property

        ''' <summary>
        ''' The VtzPrehliadky notification group has three getters, with DalsieAdresy where the
        ''' VtzOsvedcenia group has Drzitel and Kopia. The two groups are therefore not
        ''' interchangeable.
        ''' </summary>
        Public ReadOnly Property VtzPrehliadkyNotifikacia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzPrehliadkyNotifikacia"))
            End Get
        End Property

        Public ReadOnly Property VtzPrehliadkyNotifPocDniPred() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzPrehliadkyNotifPocDniPred"))
            End Get
        End Property

        Public ReadOnly Property VtzPrehliadkyNotifikaciaDalsieAdresy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzPrehliadkyNotifikaciaDalsieAdresy"))
            End Get
        End Property

        ''' <summary>
        ''' Nine SablonyWebProtokolov getters follow. Their suffixes do not match the VtzModuly
        ''' names one for one: HydrantoveSystemy appears here, while PoziarneNadrze,
        ''' NastenneHydranty and the non-device modules do not. Code mapping a module to its
        ''' template cannot just swap the prefix.
        ''' </summary>
        Public ReadOnly Property SablonyWebProtokolovDraha() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SablonyWebProtokolovDraha"))
            End Get
        End Property

        Public ReadOnly Property SablonyWebProtokolovElektrickeZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SablonyWebProtokolovElektrickeZariadenia"))
            End Get
        End Property

        Public ReadOnly Property SablonyWebProtokolovPHP() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SablonyWebProtokolovPHP"))
            End Get
        End Property

        Public ReadOnly Property SablonyWebProtokolovPlynoveZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SablonyWebProtokolovPlynoveZariadenia"))
            End Get
        End Property

        Public ReadOnly Property SablonyWebProtokolovTlakoveZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SablonyWebProtokolovTlakoveZariadenia"))
            End Get
        End Property

        Public ReadOnly Property SablonyWebProtokolovZdvihacieZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SablonyWebProtokolovZdvihacieZariadenia"))
            End Get
        End Property

        Public ReadOnly Property SablonyWebProtokolovPoziarneUzavery() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SablonyWebProtokolovPoziarneUzavery"))
            End Get
        End Property

        Public ReadOnly Property SablonyWebProtokolovHydrantoveSystemy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SablonyWebProtokolovHydrantoveSystemy"))
            End Get
        End Property

        Public ReadOnly Property SablonyWebProtokolovNezaradeneZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SablonyWebProtokolovNezaradeneZariadenia"))
            End Get
        End Property

        ''' <summary>
        ''' VtzNazovPrehliadky1 to 6 are separate getters with no indexed accessor. Code that picks
        ''' one by number must map the number to the matching property itself, and anything outside
        ''' 1 to 6 has no field.
        ''' </summary>
        Public ReadOnly Property VtzNazovPrehliadky1() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzNazovPrehliadky1"))
            End Get
        End Property

        Public ReadOnly Property VtzNazovPrehliadky2() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzNazovPrehliadky2"))
            End Get
        End Property

        Public ReadOnly Property VtzNazovPrehliadky3() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzNazovPrehliadky3"))
            End Get
        End Property

        Public ReadOnly Property VtzNazovPrehliadky4() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzNazovPrehliadky4"))
            End Get
        End Property

        Public ReadOnly Property VtzNazovPrehliadky5() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzNazovPrehliadky5"))
            End Get
        End Property

        Public ReadOnly Property VtzNazovPrehliadky6() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzNazovPrehliadky6"))
            End Get
        End Property

        ''' <summary>
        ''' VtzOddelovacUdajov is the last getter named by a literal string. Everything after it
        ''' uses constants again.
        ''' </summary>
        Public ReadOnly Property VtzOddelovacUdajov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VtzOddelovacUdajov"))
            End Get
        End Property

        ''' <summary>
        ''' Sixteen CrmModuly getters follow in the same order as their constants. Each is a leaf
        ''' operand and never navigates into another type.
        ''' </summary>
        Public ReadOnly Property CrmModulyPrevadzky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyPrevadzkyFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyKontaktneCisla() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyKontaktneCislaFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyObchodnePripady() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyObchodnePripadyFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyServisnePripady() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyServisnePripadyFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyProjekty() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyProjektyFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyUlohy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyUlohyFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyCentrum() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyCentrumFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyZariadenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyZariadeniaFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyKalendar() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyKalendarFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulySpravy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulySpravyFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyDokumenty() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyDokumentyFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyMailingy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyMailingyFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyListovaPosta() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyListovaPostaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' This name also exists under the VtzModuly prefix. The two are distinct fields, so a
        ''' criteria built from one does not match the other.
        ''' </summary>
        Public ReadOnly Property CrmModulyVykazyPrac() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyVykazyPracFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulySchvalovanie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulySchvalovanieFieldName))
            End Get
        End Property

        Public ReadOnly Property CrmModulyReklamacie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CrmModulyReklamacieFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Wizard is the final operand and uses the last constant. A field added after it needs
        ''' both a constant and a getter of this same shape.
        ''' </summary>
        Public ReadOnly Property Wizard() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WizardFieldName))
            End Get
        End Property

    End Class


End Class
