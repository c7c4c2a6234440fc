Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

' The members of the classes' field sets (Fields) that the edit forms of 014 name in their bindings and criteria,
' each the path of the persistent member of the same name.

Partial Public Class tDokladTyp
    Partial Public Class FieldsClass
        Public ReadOnly Property AkaCena As OperandProperty = New OperandProperty(GetNestedName(NameOf(AkaCena)))
        Public ReadOnly Property BezhotovostnaPlatba As OperandProperty = New OperandProperty(GetNestedName(NameOf(BezhotovostnaPlatba)))
        Public ReadOnly Property CPvlastna As OperandProperty = New OperandProperty(GetNestedName(NameOf(CPvlastna)))
        Public ReadOnly Property Dobropis As OperandProperty = New OperandProperty(GetNestedName(NameOf(Dobropis)))
        Public ReadOnly Property DokladPreFV As OperandProperty = New OperandProperty(GetNestedName(NameOf(DokladPreFV)))
        Public ReadOnly Property DphSadzbaZakladna As OperandProperty = New OperandProperty(GetNestedName(NameOf(DphSadzbaZakladna)))
        Public ReadOnly Property DphSadzbaZnizena As OperandProperty = New OperandProperty(GetNestedName(NameOf(DphSadzbaZnizena)))
        Public ReadOnly Property DphVykazovat As OperandProperty = New OperandProperty(GetNestedName(NameOf(DphVykazovat)))
        Public ReadOnly Property DruhUctDokladuFA As OperandProperty = New OperandProperty(GetNestedName(NameOf(DruhUctDokladuFA)))
        Public ReadOnly Property DruhUctDokladuSkl As OperandProperty = New OperandProperty(GetNestedName(NameOf(DruhUctDokladuSkl)))
        Public ReadOnly Property DruhUctDokladuSpecial As OperandProperty = New OperandProperty(GetNestedName(NameOf(DruhUctDokladuSpecial)))
        Public ReadOnly Property ERP As OperandProperty = New OperandProperty(GetNestedName(NameOf(ERP)))
        Public ReadOnly Property HS As OperandProperty = New OperandProperty(GetNestedName(NameOf(HS)))
        Public ReadOnly Property ICDPH As OperandProperty = New OperandProperty(GetNestedName(NameOf(ICDPH)))
        Public ReadOnly Property InaPohladavkaZavazok As OperandProperty = New OperandProperty(GetNestedName(NameOf(InaPohladavkaZavazok)))
        Public ReadOnly Property KartaSkenovanieBlockov As OperandProperty = New OperandProperty(GetNestedName(NameOf(KartaSkenovanieBlockov)))
        Public ReadOnly Property LenNajcastejsiePlenenieDph As OperandProperty = New OperandProperty(GetNestedName(NameOf(LenNajcastejsiePlenenieDph)))
        Public ReadOnly Property MailSablona As OperandProperty = New OperandProperty(GetNestedName(NameOf(MailSablona)))
        Public ReadOnly Property MailSablona2 As OperandProperty = New OperandProperty(GetNestedName(NameOf(MailSablona2)))
        Public ReadOnly Property NapocitatDoBilancie As OperandProperty = New OperandProperty(GetNestedName(NameOf(NapocitatDoBilancie)))
        Public ReadOnly Property NemenitVydajPodlaKomponentara As OperandProperty = New OperandProperty(GetNestedName(NameOf(NemenitVydajPodlaKomponentara)))
        Public ReadOnly Property Neplatny As OperandProperty = New OperandProperty(GetNestedName(NameOf(Neplatny)))
        Public ReadOnly Property NeponukatDoPreddavkov As OperandProperty = New OperandProperty(GetNestedName(NameOf(NeponukatDoPreddavkov)))
        Public ReadOnly Property NepovolitDL As OperandProperty = New OperandProperty(GetNestedName(NameOf(NepovolitDL)))
        Public ReadOnly Property NerobitRezervaciuKontrahovane As OperandProperty = New OperandProperty(GetNestedName(NameOf(NerobitRezervaciuKontrahovane)))
        Public ReadOnly Property NeuctovatFA As OperandProperty = New OperandProperty(GetNestedName(NameOf(NeuctovatFA)))
        Public ReadOnly Property NeuctovatSkl As OperandProperty = New OperandProperty(GetNestedName(NameOf(NeuctovatSkl)))
        Public ReadOnly Property NeuctovatUhradyFA As OperandProperty = New OperandProperty(GetNestedName(NameOf(NeuctovatUhradyFA)))
        Public ReadOnly Property NeulozitDokBezNapojeniaNaObj As OperandProperty = New OperandProperty(GetNestedName(NameOf(NeulozitDokBezNapojeniaNaObj)))
        Public ReadOnly Property NeuplatnitSpotrebnuDan As OperandProperty = New OperandProperty(GetNestedName(NameOf(NeuplatnitSpotrebnuDan)))
        Public ReadOnly Property NeuplatnovatRezimDphKomodita As OperandProperty = New OperandProperty(GetNestedName(NameOf(NeuplatnovatRezimDphKomodita)))
        Public ReadOnly Property NovyVyraditZoSkladu As OperandProperty = New OperandProperty(GetNestedName(NameOf(NovyVyraditZoSkladu)))
        Public ReadOnly Property OdosielatelMailuAdresa As OperandProperty = New OperandProperty(GetNestedName(NameOf(OdosielatelMailuAdresa)))
        Public ReadOnly Property OdosielatelMailuMeno As OperandProperty = New OperandProperty(GetNestedName(NameOf(OdosielatelMailuMeno)))
        Public ReadOnly Property PoVybaveniObjMoznostZmenitOrg As OperandProperty = New OperandProperty(GetNestedName(NameOf(PoVybaveniObjMoznostZmenitOrg)))
        Public ReadOnly Property PovinneHS As OperandProperty = New OperandProperty(GetNestedName(NameOf(PovinneHS)))
        Public ReadOnly Property PrenasatPoznamkuOrganizacie As OperandProperty = New OperandProperty(GetNestedName(NameOf(PrenasatPoznamkuOrganizacie)))
        Public ReadOnly Property PriUhradeGenerovatZavazok As OperandProperty = New OperandProperty(GetNestedName(NameOf(PriUhradeGenerovatZavazok)))
        Public ReadOnly Property PriUkladaniDokladuNerobitPrepocetSkladu As OperandProperty = New OperandProperty(GetNestedName(NameOf(PriUkladaniDokladuNerobitPrepocetSkladu)))
        Public ReadOnly Property ProtiSkladOid As OperandProperty = New OperandProperty(GetNestedName(NameOf(ProtiSkladOid)))
        Public ReadOnly Property ProtiTyp As OperandProperty = New OperandProperty(GetNestedName(NameOf(ProtiTyp)))
        Public ReadOnly Property ProtiTypCP_Fa As OperandProperty = New OperandProperty(GetNestedName(NameOf(ProtiTypCP_Fa)))
        Public ReadOnly Property ProtiTypObjFa As OperandProperty = New OperandProperty(GetNestedName(NameOf(ProtiTypObjFa)))
        Public ReadOnly Property Report As OperandProperty = New OperandProperty(GetNestedName(NameOf(Report)))
        Public ReadOnly Property Report2 As OperandProperty = New OperandProperty(GetNestedName(NameOf(Report2)))
        Public ReadOnly Property SkladOid As OperandProperty = New OperandProperty(GetNestedName(NameOf(SkladOid)))
        Public ReadOnly Property SkontoDatum As OperandProperty = New OperandProperty(GetNestedName(NameOf(SkontoDatum)))
        Public ReadOnly Property SkontoDni As OperandProperty = New OperandProperty(GetNestedName(NameOf(SkontoDni)))
        Public ReadOnly Property SkontoPercento As OperandProperty = New OperandProperty(GetNestedName(NameOf(SkontoPercento)))
        Public ReadOnly Property SpecialnyUcet As OperandProperty = New OperandProperty(GetNestedName(NameOf(SpecialnyUcet)))
        Public ReadOnly Property Splatnost As OperandProperty = New OperandProperty(GetNestedName(NameOf(Splatnost)))
        Public ReadOnly Property Stat As OperandProperty = New OperandProperty(GetNestedName(NameOf(Stat)))
        Public ReadOnly Property TrvalaObjednavka As OperandProperty = New OperandProperty(GetNestedName(NameOf(TrvalaObjednavka)))
        Public ReadOnly Property TypWfs As OperandProperty = New OperandProperty(GetNestedName(NameOf(TypWfs)))
        Public ReadOnly Property UplatnitPrenosDP As OperandProperty = New OperandProperty(GetNestedName(NameOf(UplatnitPrenosDP)))
        Public ReadOnly Property VirtualnyDoklad As OperandProperty = New OperandProperty(GetNestedName(NameOf(VirtualnyDoklad)))
        Public ReadOnly Property VlastnaAdresa As OperandProperty = New OperandProperty(GetNestedName(NameOf(VlastnaAdresa)))
        Public ReadOnly Property VlastnyBU As OperandProperty = New OperandProperty(GetNestedName(NameOf(VlastnyBU)))
        Public ReadOnly Property VyraditZMajetku As OperandProperty = New OperandProperty(GetNestedName(NameOf(VyraditZMajetku)))
        Public ReadOnly Property ZadavatOrganizaciu As OperandProperty = New OperandProperty(GetNestedName(NameOf(ZadavatOrganizaciu)))
        Public ReadOnly Property ZadavatZamestnanca As OperandProperty = New OperandProperty(GetNestedName(NameOf(ZadavatZamestnanca)))
        Public ReadOnly Property ZadavatZariadenie As OperandProperty = New OperandProperty(GetNestedName(NameOf(ZadavatZariadenie)))
        Public ReadOnly Property ZakazGenerovatDL As OperandProperty = New OperandProperty(GetNestedName(NameOf(ZakazGenerovatDL)))
        Public ReadOnly Property ZakazGenerovatDLFA As OperandProperty = New OperandProperty(GetNestedName(NameOf(ZakazGenerovatDLFA)))
        Public ReadOnly Property ZakazUhradyCezShop As OperandProperty = New OperandProperty(GetNestedName(NameOf(ZakazUhradyCezShop)))
        Public ReadOnly Property ZaokruhlitBlocekPodlaFenrevelDokladu As OperandProperty = New OperandProperty(GetNestedName(NameOf(ZaokruhlitBlocekPodlaFenrevelDokladu)))
        Public ReadOnly Property ZaraditDoMajetku As OperandProperty = New OperandProperty(GetNestedName(NameOf(ZaraditDoMajetku)))
        Public ReadOnly Property ZjednodusenyDoklad As OperandProperty = New OperandProperty(GetNestedName(NameOf(ZjednodusenyDoklad)))
        Public ReadOnly Property par25ods6 As OperandProperty = New OperandProperty(GetNestedName(NameOf(par25ods6)))
        Public ReadOnly Property protiTypCP_Obj As OperandProperty = New OperandProperty(GetNestedName(NameOf(protiTypCP_Obj)))
    End Class
End Class

Partial Public Class tUloha
    Partial Public Class FieldsClass
        Public ReadOnly Property DalsiVykonali As OperandProperty = New OperandProperty(GetNestedName(NameOf(DalsiVykonali)))
        Public ReadOnly Property DalsiZodpovedni As OperandProperty = New OperandProperty(GetNestedName(NameOf(DalsiZodpovedni)))
        Public ReadOnly Property DalsieZariadenia As OperandProperty = New OperandProperty(GetNestedName(NameOf(DalsieZariadenia)))
        Public ReadOnly Property Hodnota1 As OperandProperty = New OperandProperty(GetNestedName(NameOf(Hodnota1)))
        Public ReadOnly Property Hodnota2 As OperandProperty = New OperandProperty(GetNestedName(NameOf(Hodnota2)))
        Public ReadOnly Property Priznak1 As OperandProperty = New OperandProperty(GetNestedName(NameOf(Priznak1)))
        Public ReadOnly Property SledujuOid As OperandProperty = New OperandProperty(GetNestedName(NameOf(SledujuOid)))
        Public ReadOnly Property TrvaniePlan As OperandProperty = New OperandProperty(GetNestedName(NameOf(TrvaniePlan)))
    End Class
End Class

Partial Public Class tPripad
    Partial Public Class FieldsClass
        Public ReadOnly Property CisloPopis As OperandProperty = New OperandProperty(GetNestedName(NameOf(CisloPopis)))
        Public ReadOnly Property PopisOrganizacia As OperandProperty = New OperandProperty(GetNestedName(NameOf(PopisOrganizacia)))
    End Class
End Class

Partial Public Class tBankovyUcet
    Partial Public Class FieldsClass
        Public ReadOnly Property IBANformat As OperandProperty = New OperandProperty(GetNestedName(NameOf(IBANformat)))
    End Class
End Class

Partial Public Class tAdresa
    Partial Public Class FieldsClass
        Public ReadOnly Property OsobaAleboAdresa As OperandProperty = New OperandProperty(GetNestedName(NameOf(OsobaAleboAdresa)))
    End Class
End Class

Partial Public Class tNakladSC
    Private Shared _FieldsFormulare As FieldsClass
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If _FieldsFormulare Is Nothing Then _FieldsFormulare = New FieldsClass()
            Return _FieldsFormulare
        End Get
    End Property
    Public Shadows Class FieldsClass
        Inherits XpoEcoSun.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property DatumCerpania As OperandProperty = New OperandProperty(GetNestedName(NameOf(DatumCerpania)))
        Public ReadOnly Property CenaBezDPH As OperandProperty = New OperandProperty(GetNestedName(NameOf(CenaBezDPH)))
        Public ReadOnly Property CenaDPH As OperandProperty = New OperandProperty(GetNestedName(NameOf(CenaDPH)))
        Public ReadOnly Property CenaLiter As OperandProperty = New OperandProperty(GetNestedName(NameOf(CenaLiter)))
        Public ReadOnly Property CerpaniePHL As OperandProperty = New OperandProperty(GetNestedName(NameOf(CerpaniePHL)))
        Public ReadOnly Property MiestoCerpania As OperandProperty = New OperandProperty(GetNestedName(NameOf(MiestoCerpania)))
        Public ReadOnly Property Poznamka As OperandProperty = New OperandProperty(GetNestedName(NameOf(Poznamka)))
    End Class
End Class

Partial Public Class tKarta
    Private Shared _FieldsFormulare As FieldsClass
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If _FieldsFormulare Is Nothing Then _FieldsFormulare = New FieldsClass()
            Return _FieldsFormulare
        End Get
    End Property
    Public Shadows Class FieldsClass
        Inherits XpoEcoSunStav.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property KatalogCisloNazov As OperandProperty = New OperandProperty(GetNestedName(NameOf(KatalogCisloNazov)))
        Public ReadOnly Property Sklad As tSklad.FieldsClass = New tSklad.FieldsClass(GetNestedName(NameOf(Sklad)))
    End Class
End Class

Partial Public Class tMena
    Private Shared _FieldsFormulare As FieldsClass
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If _FieldsFormulare Is Nothing Then _FieldsFormulare = New FieldsClass()
            Return _FieldsFormulare
        End Get
    End Property
    Public Shadows Class FieldsClass
        Inherits XpoEcoSun.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property KodMeny As OperandProperty = New OperandProperty(GetNestedName(NameOf(KodMeny)))
        Public ReadOnly Property Nazov As OperandProperty = New OperandProperty(GetNestedName(NameOf(Nazov)))
    End Class
End Class

Partial Public Class tUcetAnalytika
    Private Shared _FieldsFormulare As FieldsClass
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If _FieldsFormulare Is Nothing Then _FieldsFormulare = New FieldsClass()
            Return _FieldsFormulare
        End Get
    End Property
    Public Shadows Class FieldsClass
        Inherits XpoEcoSun.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Ucet As OperandProperty = New OperandProperty(GetNestedName(NameOf(Ucet)))
        Public ReadOnly Property Nazov As OperandProperty = New OperandProperty(GetNestedName(NameOf(Nazov)))
    End Class
End Class

Partial Public Class tWfsTyp
    Private Shared _FieldsFormulare As FieldsClass
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If _FieldsFormulare Is Nothing Then _FieldsFormulare = New FieldsClass()
            Return _FieldsFormulare
        End Get
    End Property
    Public Shadows Class FieldsClass
        Inherits XpoEcoSun.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Nazov As OperandProperty = New OperandProperty(GetNestedName(NameOf(Nazov)))
    End Class
End Class

Partial Public Class tSkupinaUtz
    Private Shared _FieldsFormulare As FieldsClass
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If _FieldsFormulare Is Nothing Then _FieldsFormulare = New FieldsClass()
            Return _FieldsFormulare
        End Get
    End Property
    Public Shadows Class FieldsClass
        Inherits XpoEcoSun.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property SkupinaKod As OperandProperty = New OperandProperty(GetNestedName(NameOf(SkupinaKod)))
        Public ReadOnly Property SkupinaNazov As OperandProperty = New OperandProperty(GetNestedName(NameOf(SkupinaNazov)))
    End Class
End Class
