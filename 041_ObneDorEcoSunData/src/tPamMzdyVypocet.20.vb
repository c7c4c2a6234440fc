' Builds typed property paths for criteria over the payroll calculation record. The nested
' FieldsClass has one read-only property per persistent member, and each getter returns a new
' object whose name is the current prefix joined with that member's name by GetNestedName.
' Properties typed as another class's FieldsClass let a caller keep walking into a referenced
' record. Properties typed as this class's FieldsClass or as OperandProperty name a value of this
' record. No state is shared except the prefix each instance receives in its constructor, so
' instances can be created and chained in any order.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.FilterOperacia.AndOrTyp

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

#Region "Fields"
    Partial Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

#Region "Fields constructor"
        ''' <summary>
        ''' Builds an instance rooted at propertyName, so every path produced from it starts with
        ''' that prefix. For example, an instance created with "Vypocet" makes Rok yield
        ''' "Vypocet.Rok". The getters returning this class's own FieldsClass call this overload to
        ''' hand the longer path to the next level.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            ' The prefix is stored by the XPO base class, and GetNestedName reads it back from
            ' there when joining names.
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Creates the root instance with no prefix. Paths built from it start directly at this
        ''' record's members, so Rok yields just "Rok".
        ''' </summary>
        Public Sub New()
            ' Nothing is added on top of the base constructor, so a root instance and a prefixed
            ' one differ only in the prefix the base holds.
            MyBase.New()
        End Sub
#End Region ' Fields constructor
        ''' <summary>
        ''' Returns tPamPracovnyPomer's FieldsClass rather than this class's, so the caller can
        ''' continue into that referenced record's members. From the root, PracPomer followed by one
        ''' of its members gives a two-part dotted path.
        ''' </summary>
        Public ReadOnly Property PracPomer As tPamPracovnyPomer.FieldsClass 
            Get
                ' A new object is created on every read, so two reads never share state and
                ' extending one path cannot change another.
                Return New tPamPracovnyPomer.FieldsClass(GetNestedName(PracPomerFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Returns this class's own FieldsClass. XPO's FieldsClass derives from OperandProperty, so
        ''' the result can go straight into a CriteriaOperator, for example an equality on the year.
        ''' </summary>
        Public ReadOnly Property Rok As tPamMzdyVypocet.FieldsClass
            Get
                ' Chaining further off a value property such as Rok still works, but it only
                ' appends this class's member names after "Rok". That gives a path the record does
                ' not have as a reference.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(RokFieldName))
            End Get
        End Property
        Public ReadOnly Property Mesiac As tPamMzdyVypocet.FieldsClass
            Get
                ' Mesiac and Rok are separate operands. A criterion for one specific period must
                ' combine both, each built from the same instance so they share one prefix.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(MesiacFieldName))
            End Get
        End Property
        Public ReadOnly Property CistaMzda As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(CistaMzdaFieldName))
            End Get
        End Property
        Public ReadOnly Property HrubaMzda As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(HrubaMzdaFieldName))
            End Get
        End Property
        Public ReadOnly Property ZdravotnePoistenieZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                ' The employer and employee health-insurance members each get their own path. A
                ' criterion comparing them must take both operands from the same FieldsClass
                ' instance, otherwise the prefixes can differ.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(ZdravotnePoistenieZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property ZdravotnePoistenieZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(ZdravotnePoistenieZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property ZdravotnePoistenieZamestnanecDividendy As tPamMzdyVypocet.FieldsClass
            Get
                ' The Dividendy variant is a separate member with its own path. Criteria on the
                ' base member do not include it.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(ZdravotnePoistenieZamestnanecDividendyFieldName))
            End Get
        End Property
        Public ReadOnly Property Fond As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(FondFieldName))
            End Get
        End Property
        Public ReadOnly Property Sviatky As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(SviatkyFieldName))
            End Get
        End Property
        Public ReadOnly Property OdpracovaneDni As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(OdpracovaneDniFieldName))
            End Get
        End Property
        Public ReadOnly Property OdpracovaneHodiny As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(OdpracovaneHodinyFieldName))
            End Get
        End Property
        Public ReadOnly Property OdpracovaneHodinyVoSviatok As tPamMzdyVypocet.FieldsClass
            Get
                ' The path is built from PocetHodNahrZaSviatokFieldName, not from a name spelled
                ' like the property. Criteria written with OdpracovaneHodinyVoSviatok therefore
                ' address the member that name holds, and the two must be kept in step when either
                ' is renamed.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(PocetHodNahrZaSviatokFieldName))
            End Get
        End Property
        Public ReadOnly Property PocetHodinDovolenka As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(PocetHodinDovolenkaFieldName))
            End Get
        End Property
        Public ReadOnly Property DniNahradaPrijmu As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(DniNahradaPrijmuFieldName))
            End Get
        End Property
        Public ReadOnly Property PnOsetrovMater As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(PnOsetrovMaterFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Zrazky switches to tPamZrazkyVypocet's FieldsClass, so the chain continues into that
        ''' record's members under the prefix built so far.
        ''' </summary>
        Public ReadOnly Property Zrazky As tPamZrazkyVypocet.FieldsClass
            Get
                Return New tPamZrazkyVypocet.FieldsClass(GetNestedName(ZrazkyFieldName))
            End Get
        End Property
        Public ReadOnly Property Uzamknute As tPamMzdyVypocet.FieldsClass
            Get
                ' Uzamknute yields a plain path like the other value members. Filtering on it
                ' still needs a comparison with a constant, for example inside a BinaryOperator.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(UzamknuteFieldName))
            End Get
        End Property
        Public ReadOnly Property PriemerNaNahradu As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(PriemerNaNahraduFieldName))
            End Get
        End Property
        Public ReadOnly Property Prvy As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(PrvyFieldName))
            End Get
        End Property
        Public ReadOnly Property ManualneZmenenaPolozka As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(ManualneZmenenaPolozkaFieldName))
            End Get
        End Property
        Public ReadOnly Property NpOdvodZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(NpOdvodZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property NpOdvodZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                ' The FieldName member used here is spelled with one more letter than the
                ' property, as is the one in IpOdvodZamestnavatel. A text search by the property's
                ' spelling does not find these names.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(NpOdvodZamestnaneclFieldName))
            End Get
        End Property
        Public ReadOnly Property SpOdvodZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(SpOdvodZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property SpOdvodZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(SpOdvodZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property IpOdvodZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(IpOdvodZamestnavatellFieldName))
            End Get
        End Property
        Public ReadOnly Property IpOdvodZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(IpOdvodZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property PvnOdvodZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(PvnOdvodZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property PvnOdvodZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(PvnOdvodZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property UpOdvodZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(UpOdvodZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property GpOdvodZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(GpOdvodZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property RfsOdvodZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                ' From here on, names are passed as string literals instead of FieldName members.
                ' A rename of the persistent member is not caught at compile time, and the literal
                ' must be edited to match or the path names a member the record does not have.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("RfsOdvodZamestnavatel"))
            End Get
        End Property
        Public ReadOnly Property OstatneZrazky As tPamMzdyVypocet.FieldsClass
            Get
                ' The text passed to GetNestedName is the full member name and is matched exactly,
                ' so the literal's case and spelling must equal the persistent member's name.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("OstatneZrazky"))
            End Get
        End Property
        Public ReadOnly Property DDSZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DDSZamestnavatel"))
            End Get
        End Property
        Public ReadOnly Property DDSZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DDSZamestnanec"))
            End Get
        End Property
        ''' <summary>
        ''' DDSVypocitane is the third of the five properties that lead into another class's
        ''' FieldsClass, here tPamDDSVypocet. The path can continue into that record's members.
        ''' </summary>
        Public ReadOnly Property DDSVypocitane As tPamDDSVypocet.FieldsClass
            Get
                Return New tPamDDSVypocet.FieldsClass(GetNestedName("DDSVypocitane"))
            End Get
        End Property
        ''' <summary>
        ''' SOLLATRAVypocitane descends into tPamSOLLATRAVypocet. The type and the name differ from the DDS
        ''' member above in letter order, so the two should not be swapped when editing.
        ''' </summary>
        Public ReadOnly Property SOLLATRAVypocitane As tPamSOLLATRAVypocet.FieldsClass
            Get
                Return New tPamSOLLATRAVypocet.FieldsClass(GetNestedName("SOLLATRAVypocitane"))
            End Get
        End Property
        ''' <summary>
        ''' SpatnyPrepocetOdvodov leads into tPamMzdySpatnyPrepocetOdvodov and is the last of the
        ''' five properties that change the FieldsClass type. The others are PracPomer, Zrazky,
        ''' DDSVypocitane and SOLLATRAVypocitane.
        ''' </summary>
        Public ReadOnly Property SpatnyPrepocetOdvodov As tPamMzdySpatnyPrepocetOdvodov.FieldsClass
            Get
                Return New tPamMzdySpatnyPrepocetOdvodov.FieldsClass(GetNestedName("SpatnyPrepocetOdvodov"))
            End Get
        End Property
        ''' <summary>
        ''' PrispevokSOLLATRA stays in this class's FieldsClass, while SOLLATRAVypocitane above points to a
        ''' separate record type. The two names address different members.
        ''' </summary>
        Public ReadOnly Property PrispevokSOLLATRA As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PrispevokSOLLATRA"))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZakladZP As tPamMzdyVypocet.FieldsClass
            Get
                ' The assessment-base members use two spellings: the longer VymeriavaciZaklad
                ' prefix on employee members and the shorter VymerZaklad prefix on employer
                ' members. For example, VymerZakladNPZamestnavatel exists here, not
                ' VymeriavaciZakladNPZamestnavatel.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymeriavaciZakladZP"))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZakladZPDividendy As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymeriavaciZakladZPDividendy"))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZakladNPZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                ' Each employee member here has its employer counterpart directly after it. When a
                ' new contribution type is added, both literals need their own property.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymeriavaciZakladNPZamestnanec"))
            End Get
        End Property
        Public ReadOnly Property VymerZakladNPZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymerZakladNPZamestnavatel"))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZakladSPZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymeriavaciZakladSPZamestnanec"))
            End Get
        End Property
        Public ReadOnly Property VymerZakladSPZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymerZakladSPZamestnavatel"))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZakladIPZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymeriavaciZakladIPZamestnanec"))
            End Get
        End Property
        Public ReadOnly Property VymerZakladIPZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymerZakladIPZamestnavatel"))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZakladPvNZamestnanec As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymeriavaciZakladPvNZamestnanec"))
            End Get
        End Property
        Public ReadOnly Property VymerZakladPvNZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymerZakladPvNZamestnavatel"))
            End Get
        End Property
        ''' <summary>
        ''' The UP, GP and RFS bases appear only in the employer spelling. This matches the
        ''' contribution properties above, where UpOdvod, GpOdvod and RfsOdvod have no employee
        ''' member.
        ''' </summary>
        Public ReadOnly Property VymerZakladUPZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymerZakladUPZamestnavatel"))
            End Get
        End Property
        Public ReadOnly Property VymerZakladGPZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymerZakladGPZamestnavatel"))
            End Get
        End Property
        Public ReadOnly Property DovolenkaZostatokMinulyRok As tPamMzdyVypocet.FieldsClass
            Get
                ' DovolenkaZostatokMinulyRok sits between the assessment bases but is a separate
                ' value. Its position in this list has no effect, because each property builds its
                ' path on its own.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DovolenkaZostatokMinulyRok"))
            End Get
        End Property
        Public ReadOnly Property VymerZakladRFSZamestnavatel As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymerZakladRFSZamestnavatel"))
            End Get
        End Property
        ''' <summary>
        ''' KalenarneDni and the eight properties after it, up to CenaPrace, return a plain
        ''' OperandProperty instead of a FieldsClass. Their result has no navigation properties and
        ''' serves only as a value in a criterion.
        ''' </summary>
        Public ReadOnly Property KalenarneDni As OperandProperty
            Get
                ' GetNestedName still applies the prefix here. Taken from a nested FieldsClass,
                ' the operand refers to the member on that nested record rather than on the root.
                Return New OperandProperty(GetNestedName(KalenarneDniFieldName))
            End Get
        End Property
        Public ReadOnly Property VynimkaVZ As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VynimkaVZFieldName))
            End Get
        End Property
        Public ReadOnly Property RozsahSP As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RozsahSPFieldName))
            End Get
        End Property
        Public ReadOnly Property DniStrajku As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DniStrajkuFieldName))
            End Get
        End Property
        Public ReadOnly Property DniObdPar26 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DniObdPar26FieldName))
            End Get
        End Property
        Public ReadOnly Property VylucDobyObdobieOd As OperandProperty
            Get
                ' VylucDobyObdobieOd and VylucDobyObdobieDo are separate operands. A criterion
                ' over the span needs both, taken from the same instance so they address the same
                ' record.
                Return New OperandProperty(GetNestedName(VylucDobyObdobieOdFieldName))
            End Get
        End Property
        Public ReadOnly Property VylucDobyObdobieDo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VylucDobyObdobieDoFieldName))
            End Get
        End Property
        Public ReadOnly Property VylucDobyTrva As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VylucDobyTrvaFieldName))
            End Get
        End Property
        Public ReadOnly Property CenaPrace As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CenaPraceFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Dan starts a block that goes back to string literals and this class's own FieldsClass.
        ''' Both return types work as operands, but only the FieldsClass one also exposes this
        ''' class's properties for chaining.
        ''' </summary>
        Public ReadOnly Property Dan As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("Dan"))
            End Get
        End Property
        Public ReadOnly Property DanOdvod As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DanOdvod"))
            End Get
        End Property
        Public ReadOnly Property ZakladMesacnejDane As tPamMzdyVypocet.FieldsClass
            Get
                ' ZakladMesacnejDane and VymeriavaciZakladDane further down are distinct members
                ' with distinct literals. A criterion on one does not match the other.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("ZakladMesacnejDane"))
            End Get
        End Property
        Public ReadOnly Property DanovyBonus As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DanovyBonus"))
            End Get
        End Property
        Public ReadOnly Property NaUcet As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("NaUcet"))
            End Get
        End Property
        Public ReadOnly Property DodatocnaDovolenka As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DodatocnaDovolenka"))
            End Get
        End Property
        Public ReadOnly Property HrubaMzdaBezPrispevkuUP As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("HrubaMzdaBezPrispevkuUP"))
            End Get
        End Property
        Public ReadOnly Property NepritomnostKratenieDovolenkyA As tPamMzdyVypocet.FieldsClass
            Get
                ' The A and B variants of NepritomnostKratenieDovolenky are different members. The
                ' trailing letter is part of the matched name and cannot be dropped.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("NepritomnostKratenieDovolenkyA"))
            End Get
        End Property
        Public ReadOnly Property DennyVymeriavaciZaklad As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DennyVymeriavaciZaklad"))
            End Get
        End Property
        Public ReadOnly Property PravdepodobnyDVZ As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PravdepodobnyDVZ"))
            End Get
        End Property
        Public ReadOnly Property NepritomnostKratenieDovolenkyB As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("NepritomnostKratenieDovolenkyB"))
            End Get
        End Property
        Public ReadOnly Property PocetDniNemocenskehoPoistenia As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PocetDniNemocenskehoPoistenia"))
            End Get
        End Property
        Public ReadOnly Property NepravidelnyPrijem As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("NepravidelnyPrijem"))
            End Get
        End Property
        Public ReadOnly Property KalendarneDniCelkom2 As tPamMzdyVypocet.FieldsClass
            Get
                ' KalendarneDniCelkom2 is spelled with "Kalendarne", while the KalenarneDni
                ' operand above uses its own spelling. Each literal or FieldName member must keep
                ' its spelling as it stands.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("KalendarneDniCelkom2"))
            End Get
        End Property
        Public ReadOnly Property VyluceneKalendarneDni2 As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VyluceneKalendarneDni2"))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZaklad2 As tPamMzdyVypocet.FieldsClass
            Get
                ' The trailing digit in the ...2 members is part of the name. VymeriavaciZaklad2
                ' does not address any of the VymeriavaciZaklad... members above.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymeriavaciZaklad2"))
            End Get
        End Property
        Public ReadOnly Property AktDVZ_VZ As tPamMzdyVypocet.FieldsClass
            Get
                ' The underscore in AktDVZ_VZ and AktDVZ_Dni belongs to the matched name, so it
                ' must stay in both the property and the literal.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("AktDVZ_VZ"))
            End Get
        End Property
        Public ReadOnly Property AktDVZ_Dni As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("AktDVZ_Dni"))
            End Get
        End Property
        Public ReadOnly Property NpOdvodZamestnanecDividendy As tPamMzdyVypocet.FieldsClass
            Get
                ' The ...Dividendy contribution members mirror the employee names above with a
                ' suffix. Criteria for the two sets are built separately, so a change to one set
                ' does not reach the other.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("NpOdvodZamestnanecDividendy"))
            End Get
        End Property
        Public ReadOnly Property SpOdvodZamestnanecDividendy As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("SpOdvodZamestnanecDividendy"))
            End Get
        End Property
        Public ReadOnly Property IpOdvodZamestnanecDividendy As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("IpOdvodZamestnanecDividendy"))
            End Get
        End Property
        Public ReadOnly Property PvnOdvodZamestnanecDividendy As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PvnOdvodZamestnanecDividendy"))
            End Get
        End Property
        Public ReadOnly Property Odbory As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("Odbory"))
            End Get
        End Property
        Public ReadOnly Property PrepocitaneOdvody As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PrepocitaneOdvody"))
            End Get
        End Property
        Public ReadOnly Property NahradaPrijmu As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("NahradaPrijmu"))
            End Get
        End Property
        Public ReadOnly Property NezdanitelnaSumaNaDanovnika As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("NezdanitelnaSumaNaDanovnika"))
            End Get
        End Property
        Public ReadOnly Property ZakladSocialnehoFondu As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("ZakladSocialnehoFondu"))
            End Get
        End Property
        Public ReadOnly Property SumaNaUplatnenieOPZP As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("SumaNaUplatnenieOPZP"))
            End Get
        End Property
        Public ReadOnly Property DalsiePrijmy As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DalsiePrijmy"))
            End Get
        End Property
        Public ReadOnly Property PocetHodNadcas25Percent As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PocetHodNadcas25Percent"))
            End Get
        End Property
        Public ReadOnly Property OPZP As tPamMzdyVypocet.FieldsClass
            Get
                ' OPZP and SumaNaUplatnenieOPZP are two separate members, so a criterion on the
                ' amount must use the longer name.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("OPZP"))
            End Get
        End Property
        Public ReadOnly Property RocneZuctovanieDane As tPamMzdyVypocet.FieldsClass
            Get
                ' RocneZuctovanieDane and DanovyBonusRZD below are separate members with their own
                ' paths, and combining them takes two operands.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("RocneZuctovanieDane"))
            End Get
        End Property
        Public ReadOnly Property VymeriavaciZakladDane As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("VymeriavaciZakladDane"))
            End Get
        End Property
        Public ReadOnly Property DanovyBonusRZD As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DanovyBonusRZD"))
            End Get
        End Property
        Public ReadOnly Property ZamestnaneckaPremia As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("ZamestnaneckaPremia"))
            End Get
        End Property
        Public ReadOnly Property PrekrMaxPreDLNO As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PrekrMaxPreDLNO"))
            End Get
        End Property
        Public ReadOnly Property PoslaneNaUhradu As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PoslaneNaUhradu"))
            End Get
        End Property
        Public ReadOnly Property TiezZaraditDoPrilVykazuSP As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("TiezZaraditDoPrilVykazuSP"))
            End Get
        End Property
        Public ReadOnly Property DovolenkaNarokZadane As tPamMzdyVypocet.FieldsClass
            Get
                ' DovolenkaNarokZadane is separate from DodatocnaDovolenka and
                ' DovolenkaZostatokMinulyRok. Each of the three gets its own path.
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DovolenkaNarokZadane"))
            End Get
        End Property
        Public ReadOnly Property DniNemPoistZaPPSpolu As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("DniNemPoistZaPPSpolu"))
            End Get
        End Property
        Public ReadOnly Property PrepRocMaxDniPlateneVolno As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PrepRocMaxDniPlateneVolno"))
            End Get
        End Property
        ''' <summary>
        ''' PrepRocMaxDniSCR is the last property. A new member follows the same pattern: pass its
        ''' exact name to GetNestedName, and wrap it in this class's FieldsClass for a value or in
        ''' the referenced type's FieldsClass to allow navigation.
        ''' </summary>
        Public ReadOnly Property PrepRocMaxDniSCR As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("PrepRocMaxDniSCR"))
            End Get
        End Property
    End Class
#End Region

End Class
