' Defines the DevExpress XPO persistent classes for a control statement: filled statement rows
' with their details, and the definition tree (definition, definition rows, definition details)
' those rows and details point to. A tKontrolnyVykazRiadok belongs to a tKontrolnyVykaz and owns
' aggregated tKontrolnyVykazDetail objects, paired through matching association names. Rows and
' details expose collections of VAT records (tDph, tDphUzavretyVykaz, tDphKvXml) queried by
' criteria bound to the current object. Each of these is built on first read and then cached for
' the object's lifetime. The two definition classes with a static Fields property let callers
' compose typed criteria operands, and each of the five classes returns an empty LogString.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' One filled row of a statement; Suma, SumaDph and SumaZaklad are plain stored amounts that
''' nothing in this class computes.
''' </summary>
<Aplikacia(eAplikaciaTyp.Fakturace)>
<NazovTabulky("Riadok kontrol.výkazu", "Riadky kontrol.výkazu")>
Public Class tKontrolnyVykazRiadok : Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Passes the unit of work to the base so the row is created inside that session, which the
    ''' lazy collections below later query through.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia As tKontrolnyDefiniciaVykazRiadok

    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "Suma", "Suma")>
    Public Property Suma As Decimal

    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "SumaDph", "Suma DPH")>
    Public Property SumaDph As Decimal

    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "SumaZaklad", "Suma Zaklad")>
    Public Property SumaZaklad As Decimal

    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The name must match the collection side on tKontrolnyVykaz for XPO to pair this reference
    ''' with that statement's row list.
    ''' </summary>
    <Association("KontrolnyVykaz-Riadky")>
    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "Vykaz", "Výkaz")>
    Public Property Vykaz As tKontrolnyVykaz


    ''' <summary>
    ''' Pairs with tKontrolnyVykazDetail.Riadok; Aggregated makes the details owned by the row, so
    ''' XPO deletes them together with it. GetCollection looks the association up by the literal
    ''' "Detaily", so renaming the property means changing the string too.
    ''' </summary>
    <Association("KontrolnyVykazRiadok-Detaily", GetType(tKontrolnyVykazDetail))>
    <Aggregated()>
    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "Detaily", "Detaily")>
    Public ReadOnly Property Detaily As XPCollectionSun
        Get
            Return CType(GetCollection("Detaily"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until the first read of PolozkyDPH, after which the same collection is
    ''' returned.
    ''' </summary>
    Private _PolozkyDPH As XPCollectionSun(Of tDph)
    <MemberDesignTimeVisibility()>
    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "PolozkyDPH", "Položky DPH")>
    Public ReadOnly Property PolozkyDPH As XPCollectionSun(Of tDph)
        Get
            If _PolozkyDPH Is Nothing Then
                ' The criteria walks from each tDph through its KontrolnyVykazDetail reference to
                ' that detail's Riadok and compares it with this row, bound through the ?
                ' placeholder. The result is the VAT records attached to any detail of this row.
                _PolozkyDPH = New XPCollectionSun(Of tDph)(Session, CriteriaOperator.Parse("KontrolnyVykazDetail.Riadok=?", Me))
            End If
            Return _PolozkyDPH
        End Get
    End Property

    Private _PolozkyDphUzavrete As XPCollectionSun(Of tDphUzavretyVykaz)
    <MemberDesignTimeVisibility()>
    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "PolozkyDPH", "Položky DPH uzavreté")>
    Public ReadOnly Property PolozkyDphUzavrete As XPCollectionSun(Of tDphUzavretyVykaz)
        Get
            If _PolozkyDphUzavrete Is Nothing Then
                ' Same path as PolozkyDPH, applied to closed-report records, so both collections
                ' line up detail for detail.
                _PolozkyDphUzavrete = New XPCollectionSun(Of tDphUzavretyVykaz)(Session, CriteriaOperator.Parse("KontrolnyVykazDetail.Riadok=?", Me))
            End If
            Return _PolozkyDphUzavrete
        End Get
    End Property

    Private _RiadkyXml As XPCollectionSun(Of tDphKvXml)
    <MemberDesignTimeVisibility()>
    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "RiadkyXml", "Riadky XML")>
    Public ReadOnly Property RiadkyXml As XPCollectionSun(Of tDphKvXml)
        Get
            If _RiadkyXml Is Nothing Then
                ' Vykaz must already be set, because its StavDP is read here. The choice is made
                ' once: a Dodatočný statement loads only rows with Rozdielovy=True, any other
                ' state only Rozdielovy=False. A later change of StavDP does not swap the cached
                ' collection.
                If Vykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                    _RiadkyXml = New XPCollectionSun(Of tDphKvXml)(Session, CriteriaOperator.Parse("RiadokKV=? and Rozdielovy=True", Me))
                Else
                    _RiadkyXml = New XPCollectionSun(Of tDphKvXml)(Session, CriteriaOperator.Parse("RiadokKV=? and Rozdielovy=False", Me))
                End If
            End If


            Return _RiadkyXml
        End Get
    End Property

    Private _RiadkyXmlCele As XPCollectionSun(Of tDphKvXml)
    <MemberDesignTimeVisibility()>
    <DXDisplayName(GetType(tKontrolnyVykazRiadok), "EcoSunDataRes", "RiadkyXmlCele", "Riadky XML celé")>
    Public ReadOnly Property RiadkyXmlCele As XPCollectionSun(Of tDphKvXml)
        Get
            ' Unlike RiadkyXml, this always filters Rozdielovy=false whatever the statement state.
            ' On a Dodatočný statement the two collections therefore hold different rows.
            If _RiadkyXmlCele Is Nothing Then
                _RiadkyXmlCele = New XPCollectionSun(Of tDphKvXml)(Session, CriteriaOperator.Parse("RiadokKV=? and Rozdielovy=false", Me))
            End If
            Return _RiadkyXmlCele
        End Get
    End Property

    Public ReadOnly Property RiadokPreKV As String
        Get
            ' Removes every dot from the definition's row code, e.g. "A.1" becomes "A1". Definicia
            ' must be assigned before reading.
            Return Definicia.Riadok.Replace(".", "")
        End Get
    End Property

End Class

''' <summary>
''' One detail under a statement row; it links to a definition detail, and its VAT record queries
''' are derived from that definition and the row's statement.
''' </summary>
<Aplikacia(eAplikaciaTyp.Fakturace)>
<NazovTabulky("Detail kontrol.výkazu", "Detaily kontrol.výkazu")>
Public Class tKontrolnyVykazDetail : Inherits XpoEcoSunRocna

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Reference side of the row's aggregated Detaily collection; setting it moves the detail into
    ''' that row's list.
    ''' </summary>
    <Association("KontrolnyVykazRiadok-Detaily")>
    <DXDisplayName(GetType(tKontrolnyVykazDetail), "EcoSunDataRes", "Riadok", "Riadok")>
    Public Property Riadok As tKontrolnyVykazRiadok

    Private _DphPolozkyPreTlac As List(Of tDph)
    ''' <summary>
    ''' A snapshot copy of DphPolozky taken on first read; reading it forces DphPolozky to load.
    ''' Later changes to the collection do not reach this list, and edits to the list do not reach
    ''' the collection.
    ''' </summary>
    Public ReadOnly Property DphPolozkyPreTlac As List(Of tDph)
        Get
            If _DphPolozkyPreTlac Is Nothing Then
                _DphPolozkyPreTlac = New List(Of tDph)(Me.DphPolozky)
            End If
            Return Me._DphPolozkyPreTlac
        End Get
    End Property

    Private _DphPolozky As XPCollectionSun(Of tDph)
    <DXDisplayName(GetType(tKontrolnyVykazDetail), "EcoSunDataRes", "DphPolozky", "DPH položky")>
    Public ReadOnly Property DphPolozky As XPCollectionSun(Of tDph)
        Get
            If _DphPolozky Is Nothing Then
                ' Criteria come from DphZaradenieKV.DajCriteriaKV, given the statement reached
                ' through Riadok.Vykaz and this detail's Definicia. Riadok and its Vykaz must be
                ' set before the first read, and the query runs in Uow rather than Session.
                _DphPolozky = New XPCollectionSun(Of tDph)(Uow, DphZaradenieKV.DajCriteriaKV(Me.Riadok.Vykaz, Me.Definicia))
            End If
            Return _DphPolozky
        End Get
    End Property

    Private _DphPolozkyUzavrete As XPCollectionSun(Of tDphUzavretyVykaz)
    <DXDisplayName(GetType(tKontrolnyVykazDetail), "EcoSunDataRes", "DphPolozkyUzavrete", "DPH položky uzavreté")>
    Public ReadOnly Property DphPolozkyUzavrete As XPCollectionSun(Of tDphUzavretyVykaz)
        Get
            If _DphPolozkyUzavrete Is Nothing Then
                ' Uses the same DajCriteriaKV criteria as DphPolozky, applied to the closed-report
                ' record type.
                _DphPolozkyUzavrete = New XPCollectionSun(Of tDphUzavretyVykaz)(Uow, DphZaradenieKV.DajCriteriaKV(Me.Riadok.Vykaz, Me.Definicia))
            End If
            Return _DphPolozkyUzavrete
        End Get
    End Property

    Public ReadOnly Property DphPolozkyPreKV As List(Of tDph)
        Get
            Dim lst = Me.DphPolozky.GroupBy(Function(x) New With {Key .sadzba = x.DphSadzba, Key .plnenie = x.DphPlnenie, Key .CisloKV = x.CisloKV, Key .CisloPovFA = x.CisloPovodnejFA, Key .ColnySadz = x.ColnySadzobnik, Key .MJ = x.MJ, Key .DokladFS = x.DokladFS, Key .DokladPokl = x.PokladnaDoklad, Key .DokladDen = x.DennikDoklad, Key .ICDPH = x.Organizacia.ICDPH}).ToList
            Return Nothing
        End Get
    End Property

    <DXDisplayName(GetType(tKontrolnyVykazDetail), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia As tKontrolnyDefiniciaVykazDetail

    <DXDisplayName(GetType(tKontrolnyVykazDetail), "EcoSunDataRes", "Suma", "Suma")>
    Public Property Suma As Decimal

    <DXDisplayName(GetType(tKontrolnyVykazDetail), "EcoSunDataRes", "SumaDph", "Suma Dph")>
    Public Property SumaDph As Decimal

    <DXDisplayName(GetType(tKontrolnyVykazDetail), "EcoSunDataRes", "SumaZaklad", "Suma Zaklad")>
    Public Property SumaZaklad As Decimal

    <DXDisplayName(GetType(tKontrolnyVykazDetail), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

''' <summary>
''' Codebook row of a statement definition, grouped under tKontrolnyDefiniciaVykaz and owning its
''' detail definitions; statement rows reference it through Definicia.
''' </summary>
<Aplikacia(eAplikaciaTyp.Fakturace)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Granularny)>
<NazovTabulky("Riadok definície kontrol.výkazu", "Riadky definície kontrol.výkazu")>
Public Class tKontrolnyDefiniciaVykazRiadok : Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Association("tKontrolnyVykazDefinicia-Riadky")>
    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazRiadok), "EcoSunDataRes", "KontrolnyVykazDefinicia", "KontrolnyVykazDefinicia")>
    Public Property KontrolnyVykazDefinicia As tKontrolnyDefiniciaVykaz

    ''' <summary>
    ''' Pairs with tKontrolnyDefiniciaVykazDetail.KontrolnyVykazDefiniciaRiadok; aggregated, so
    ''' detail definitions are deleted with their row.
    ''' </summary>
    <Association("tKontrolnyVykazDefiniciaRiadok-Detaily", GetType(tKontrolnyDefiniciaVykazDetail))>
    <Aggregated()>
    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazRiadok), "EcoSunDataRes", "KontrolnyDetaily", "KontrolnyDetaily")>
    Public ReadOnly Property KontrolnyDetaily As XPCollectionSun
        Get
            Return CType(GetCollection("KontrolnyDetaily"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Stored in at most 3 characters and indexed for lookup; RiadokPreKV on statement rows derives
    ''' its dotless code from this value.
    ''' </summary>
    <Size(3)>
    <Indexed()>
    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazRiadok), "EcoSunDataRes", "Riadok", "Riadok")>
    Public Property Riadok As String

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazRiadok), "EcoSunDataRes", "Popis", "Popis")>
    <Size(150)>
    Public Property Popis As String

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazRiadok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' Detail definition that classifies VAT records through TypDph, DphPlnenie and the Boolean flags
''' below. tKontrolnyVykazDetail.Definicia points here, and that object is passed to DajCriteriaKV
''' when a detail builds its VAT record queries.
''' </summary>
<Aplikacia(eAplikaciaTyp.Fakturace)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Granularny)>
<NazovTabulky("Detail definície kontrol.výkazu", "Detaily definície kontrol.výkazu")>
Public Class tKontrolnyDefiniciaVykazDetail : Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Reference side of the definition row's aggregated KontrolnyDetaily collection.
    ''' </summary>
    <Association("tKontrolnyVykazDefiniciaRiadok-Detaily")>
    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "KontrolnyVykazDefiniciaRiadok", "KontrolnyVykazDefiniciaRiadok")>
    Public Property KontrolnyVykazDefiniciaRiadok As tKontrolnyDefiniciaVykazRiadok

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "TypDph", "TypDph")>
    Public Property TypDph As eDphTyp

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "DphPlnenie", "DphPlnenie")>
    Public Property DphPlnenie As tDphPlnenie

    ''' <summary>
    ''' Stored in at most 3 characters, the same limit as the definition row code.
    ''' </summary>
    <Size(3)>
    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "Riadok", "Riadok")>
    Public Property Riadok As String

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "Dobropis", "Dobropis")>
    Public Property Dobropis As Boolean

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "Koeficient", "Koeficient")>
    Public Property Koeficient As Boolean


    Public Property Samozdanenie As Boolean

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "NezdanOsoba_Obcan", "Nezdaniteľná osoba_Občan")>
    Public Property NezdanOsoba_Obcan As Boolean

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "ZjednodusenyDoklad", "Zjednodušený doklad")>
    Public Property ZjednodusenyDoklad As Boolean

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "ERP", "Doklad z ERP")>
    Public Property ERP As Boolean


    <DXDisplayName(GetType(tKontrolnyDefiniciaVykazDetail), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Builds criteria operands whose names GetNestedName prefixes with the path given to the
    ''' constructor. Nested FieldsClass members can then extend a path without string literals, and
    ''' each property read returns a new operand object.
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DphVykazDefiniciaRiadok As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("DphVykazDefiniciaRiadok"))
            End Get
        End Property

        Public ReadOnly Property TypDph As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypDph"))
            End Get
        End Property

        Public ReadOnly Property DphCast As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DphCast"))
            End Get
        End Property

        Public ReadOnly Property DphPlnenie As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("DphPlnenie"))
            End Get
        End Property

        Public ReadOnly Property Funkcia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Funkcia"))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Created on first read and then shared by every caller; this root instance has no path
    ''' prefix, so its operands name properties directly.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
End Class


''' <summary>
''' Header of a statement definition with from/to validity inherited from XpoEcoSunPlatnyOdDo. It is
''' identified by Kod (up to 25 characters), TypVykazu and Verzia, and owns its rows through
''' KvRiadky.
''' </summary>
<Aplikacia(eAplikaciaTyp.Fakturace)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Granularny)>
<NazovTabulky("Definícia kontrol.výkazu", "Definície kontrol.výkazu")>
Public Class tKontrolnyDefiniciaVykaz : Inherits XpoEcoSunPlatnyOdDo

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' A shared field, not an instance property, so it holds a single Type for every instance and
    ''' is not stored as a column.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    <Size(25)>
    <DXDisplayName(GetType(tKontrolnyDefiniciaVykaz), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykaz), "EcoSunDataRes", "TypVykazu", "Typ výkazu")>
    Public Property TypVykazu As eTypKontrolnyVykaz

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykaz), "EcoSunDataRes", "Verzia", "Verzia")>
    Public Property Verzia As Integer

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykaz), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String

    <DXDisplayName(GetType(tKontrolnyDefiniciaVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Pairs with tKontrolnyDefiniciaVykazRiadok.KontrolnyVykazDefinicia; Aggregated makes rows
    ''' owned by the definition, so they are deleted with it.
    ''' </summary>
    <Association("tKontrolnyVykazDefinicia-Riadky", GetType(tKontrolnyDefiniciaVykazRiadok))>
    <Aggregated()>
    <DXDisplayName(GetType(tKontrolnyDefiniciaVykaz), "EcoSunDataRes", "KvRiadky", "KvRiadky")>
    Public ReadOnly Property KvRiadky As XPCollectionSun
        Get
            Return CType(GetCollection("KvRiadky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Inherits the base class's operands, so criteria built here can also use the validity
    ''' members, and adds Popis, LogString and KvRiadky.
    ''' </summary>
    Public Class FieldsClass : Inherits XpoEcoSunPlatnyOdDo.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Popis"))
            End Get
        End Property
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

        Public ReadOnly Property KvRiadky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("KvRiadky"))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same create-once pattern as the detail definition's Fields: one root instance with no
    ''' prefix, reused on every read.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

End Class
