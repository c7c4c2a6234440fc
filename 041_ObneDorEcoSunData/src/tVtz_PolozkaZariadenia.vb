' Defines a persistent item record derived from tZariadenie, together with the validator that
' checks it. The item can belong to a tZariadenie through Zariadenie-Polozky or to a
' tVtzZariadenieElektricke through ZariadenieElektricke-PolozkyZariadenia. The constructor
' registers a tVtzPolozkaZariadeniaValidator and attaches it, so the placement, EvidencneCislo and
' Nazov rules apply to every instance. OnChanged asks the electric device to recompute its item
' sum when Cena changes. OnSaving marks the item and its parent and, for PHP parents, copies the
' year, producer and name from the selected tDruhZariadeniaPHP. Both hooks fall back to plain base
' behaviour when AplikacnaLogikaVypnuta returns True.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.PozarnaOchrana)>
<NazovTabulky("Položka zariadenia", "Položky zariadenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tVtzPolozkaZariadenia
    Inherits tZariadenie

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' InitValidator receives the validator returned by PridajValidator, not the instance
        ' constructed inline, and binds it to this object.
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tVtzPolozkaZariadeniaValidator)
        MyBase.InitValidator(lValidator)
    End Sub

    Dim _cisloPolozky As Integer
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaZariadenia), "EcoSunDataRes", "CisloPolozky", "Číslo položky")>
    Public Property CisloPolozky As Integer
        Get
            Return _cisloPolozky
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("CisloPolozky", _cisloPolozky, Value)
        End Set
    End Property

    Dim _umiestneniePriestor As tUmiestneniePriestor
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaZariadenia), "EcoSunDataRes", "UmiestneniePriestor", "UmiestneniePriestor")>
    Public Property UmiestneniePriestor As tUmiestneniePriestor
        Get
            Return _umiestneniePriestor
        End Get
        Set(ByVal Value As tUmiestneniePriestor)
            SetPropertyValue("UmiestneniePriestor", _umiestneniePriestor, Value)
        End Set
    End Property

    Dim _typoveOznaceniePolozky As tTypoveOznacenie
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaZariadenia), "EcoSunDataRes", "TypoveOznaceniePolozky", "Typové označenie")>
    Public Property TypoveOznaceniePolozky As tTypoveOznacenie
        Get
            Return _typoveOznaceniePolozky
        End Get
        Set(ByVal value As tTypoveOznacenie)
            SetPropertyValue("TypoveOznaceniePolozky", _typoveOznaceniePolozky, value)
        End Set
    End Property

    Dim _druhZariadeniaPhp As tDruhZariadeniaPHP
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaZariadenia), "EcoSunDataRes", "DruhZariadeniaPHP", "Druh zariadenia PHP")>
    Public Property DruhZariadeniaPhp As tDruhZariadeniaPHP
        Get
            Return _druhZariadeniaPhp
        End Get
        Set(ByVal value As tDruhZariadeniaPHP)
            SetPropertyValue("DruhZariadeniaPhp", _druhZariadeniaPhp, value)
        End Set
    End Property

    Dim _druhZariadeniaUzaver As tDruhZariadeniaUzavery
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaZariadenia), "EcoSunDataRes", "DruhZariadeniaUzaver", "Druh požiarneho uzáveru")>
    Public Property DruhZariadeniaUzaver As tDruhZariadeniaUzavery
        Get
            Return _druhZariadeniaUzaver
        End Get
        Set(ByVal value As tDruhZariadeniaUzavery)
            SetPropertyValue("DruhZariadeniaUzaver", _druhZariadeniaUzaver, value)
        End Set
    End Property

    Dim _druhZariadeniaHydrant As tDruhZariadeniaHydrant
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaZariadenia), "EcoSunDataRes", "DruhZariadeniaHydrant", "Druh nástenného hydrantu")>
    Public Property DruhZariadeniaHydrant As tDruhZariadeniaHydrant
        Get
            Return _druhZariadeniaHydrant
        End Get
        Set(ByVal value As tDruhZariadeniaHydrant)
            SetPropertyValue("DruhZariadeniaHydrant", _druhZariadeniaHydrant, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain integer, so an unset year reads as zero.
    ''' </summary>
    Dim _rokTlakovejSkusky As Integer
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaZariadenia), "EcoSunDataRes", "RokTlakovejSkusky", "Rok tlakovej skúšky")>
    Public Property RokTlakovejSkusky As Integer
        Get
            Return _rokTlakovejSkusky
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("RokTlakovejSkusky", _rokTlakovejSkusky, Value)
        End Set
    End Property

    ''' <summary>
    ''' Read-only, so XPO does not store it. Each read converts the current Oid to text.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PolozkaID", "Oid položky zariadenia")>
    Public ReadOnly Property PolozkaID As String
        Get
            Return Oid.ToString
        End Get
    End Property


    ''' <summary>
    ''' Returns an empty string, so this item adds no text wherever the base class uses LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' This is the many-to-one side of the association with tZariadenie. OnSaving reads it to set
    ''' the parent's MamZoznamVtz and to decide whether the PHP defaults apply.
    ''' </summary>
    Dim _zariadenie As tZariadenie
    <Association("Zariadenie-Polozky", GetType(tZariadenie))>
    Public Property Zariadenie As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue("Zariadenie", _zariadenie, value)
        End Set
    End Property

    ''' <summary>
    ''' The owner that OnChanged asks to recompute its item sum, and that NovyZaznam copies
    ''' Organizacia from.
    ''' </summary>
    Dim _zariadenieElektricke As tVtzZariadenieElektricke
    <Association("ZariadenieElektricke-PolozkyZariadenia", GetType(tVtzZariadenieElektricke))>
    Public Property ZariadenieElektricke As tVtzZariadenieElektricke
        Get
            Return _zariadenieElektricke
        End Get
        Set(ByVal Value As tVtzZariadenieElektricke)
            SetPropertyValue("ZariadenieElektricke", _zariadenieElektricke, Value)
        End Set
    End Property

    ''' <summary>
    ''' Required by ValidaciaUmiestnenieObjekt, which reports a Critical error while this is
    ''' Nothing.
    ''' </summary>
    Dim _UmiestnenieObjekt As tUmiestnenie
    Public Property UmiestnenieObjekt As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(wtzalue As tUmiestnenie)
            SetPropertyValue("UmiestnenieObjekt", _UmiestnenieObjekt, wtzalue)
        End Set
    End Property

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' When application logic is switched off, only the base notification runs and the
        ' recomputation below is skipped.
        If AplikacnaLogikaVypnuta() Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If

        ' Cena is declared on the base class. A changed price makes the owning electric device
        ' recompute its item sum through VyratajSumuPoloziek, and only then does EndEdit close the
        ' pending edit of this item.
        If propertyName = "Cena" Then
            ' Skips the recomputation and EndEdit when the assigned value equals the previous one.
            If Not newValue.Equals(oldValue) Then
                If ZariadenieElektricke IsNot Nothing Then
                    ZariadenieElektricke.VyratajSumuPoloziek()
                End If
                Me.EndEdit()
            End If
        End If
        ' Reached for every property name, so the base notification always runs after any Cena
        ' handling.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, saving skips all flag and default filling and uses
        ' only the base behaviour.
        If AplikacnaLogikaVypnuta() Then
            MyBase.OnSaving()
            Return
        End If
        ' Both flags are set on every save while application logic is on, whether or not a parent
        ' is assigned.
        Vtz = True
        PolozkaVtz = True

        If Zariadenie IsNot Nothing Then
            ' Saving any item with a parent sets that parent's MamZoznamVtz flag.
            Zariadenie.MamZoznamVtz = True
            ' Applies only to a parent whose DruhVtz is PHP. RokVyroby takes the year part of
            ' DatumVyroby unless that date is still DateTime.MinValue, the unset default; a
            ' production date in year N sets RokVyroby to N.
            If (Zariadenie.DruhVtz = EnumDruhVTZ.PHP) Then
                'doplním hodnoy z Druhu zariadenia PHP
                If DatumVyroby <> DateTime.MinValue Then RokVyroby = DatumVyroby.Year
                ' The producer is copied only when both the kind and its VyrobcaPhp are set, so an
                ' existing VyrobcaZariadeni is never overwritten with Nothing.
                If DruhZariadeniaPhp IsNot Nothing Then
                    If DruhZariadeniaPhp.VyrobcaPhp IsNot Nothing Then
                        If DruhZariadeniaPhp IsNot Nothing Then
                            VyrobcaZariadeni = DruhZariadeniaPhp.VyrobcaPhp
                        End If
                    End If
                End If
                ' Nazov is filled from the kind's Popis only when it is empty, so a name already
                ' entered is kept.
                If String.IsNullOrEmpty(Nazov) Then
                    If DruhZariadeniaPhp IsNot Nothing Then
                        Nazov = DruhZariadeniaPhp.Popis
                    End If
                End If
            End If
        End If
        ' Base saving runs last, so it works with the flags and defaults filled above.
        MyBase.OnSaving()
    End Sub
    ''' <summary>
    ''' Zoznam polí tabuľky na práce v linq, napr. Criteria
    ''' </summary>
    ''' <remarks></remarks>
    Public Overloads Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and then reused, so every caller shares one field list.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Shadows the inherited FieldsClass while inheriting its operands, so Fields offers the base
    ''' fields plus the item-specific ones below.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits tZariadenie.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' The name constants let callers refer to these columns without repeating the string
        ''' literal.
        ''' </summary>
        Public Const CisloPolozkyFieldName As String = "CisloPolozky"
        Public ReadOnly Property CisloPolozky As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(CisloPolozkyFieldName))
            End Get
        End Property


        ''' <summary>
        ''' Reference members return the referenced class's own FieldsClass built on this path, so
        ''' criteria can step into the related record. For example, Fields.DruhZariadeniaPhp can be
        ''' followed by one of tDruhZariadeniaPHP's operands.
        ''' </summary>
        Public ReadOnly Property UmiestneniePriestor As tUmiestneniePriestor.FieldsClass
            Get
                Return New tUmiestneniePriestor.FieldsClass(GetNestedName("UmiestneniePriestor"))
            End Get
        End Property

        Public ReadOnly Property TypoveOznaceniePolozky As tTypoveOznacenie.FieldsClass
            Get
                Return New tTypoveOznacenie.FieldsClass(GetNestedName("TypoveOznaceniePolozky"))
            End Get
        End Property

        Public ReadOnly Property DruhZariadeniaPhp As tDruhZariadeniaPHP.FieldsClass
            Get
                Return New tDruhZariadeniaPHP.FieldsClass(GetNestedName("DruhZariadeniaPhp"))
            End Get
        End Property

        Public ReadOnly Property DruhZariadeniaUzaver As tDruhZariadeniaUzavery.FieldsClass
            Get
                Return New tDruhZariadeniaUzavery.FieldsClass(GetNestedName("DruhZariadeniaUzaver"))
            End Get
        End Property

        Public ReadOnly Property DruhZariadeniaHydrant As tDruhZariadeniaHydrant.FieldsClass
            Get
                Return New tDruhZariadeniaHydrant.FieldsClass(GetNestedName("DruhZariadeniaHydrant"))
            End Get
        End Property

        Public Const RokTlakovejSkuskyFieldName As String = "RokTlakovejSkusky"

        Public ReadOnly Property RokTlakovejSkusky As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(RokTlakovejSkuskyFieldName))
            End Get
        End Property

        Public ReadOnly Property Zariadenie As tZariadenie.FieldsClass
            Get
                Return New tZariadenie.FieldsClass(GetNestedName("Zariadenie"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieElektricke As tVtzZariadenieElektricke.FieldsClass
            Get
                Return New tVtzZariadenieElektricke.FieldsClass(GetNestedName("ZariadenieElektricke"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieNezaradene As tVtzZariadenieNezaradene.FieldsClass
            Get
                Return New tVtzZariadenieNezaradene.FieldsClass(GetNestedName("ZariadenieNezaradene"))
            End Get
        End Property

    End Class
End Class


''' <summary>
''' The validator attached by the item's constructor. Init lists the rules it checks.
''' </summary>
Public Class tVtzPolozkaZariadeniaValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        ' Each rule is added with this validator as its owner.
        PridajPravidlo(New ValidaciaUmiestnenieObjekt, Me)
        PridajPravidlo(New ValidaciaEvidencneCislo, Me)
        PridajPravidlo(New Validacianazov, Me)

    End Sub
    ''' <summary>
    ''' Prepares a new item before the base handling. It takes Organizacia from the owning electric
    ''' device when one is set and stamps DatumZaradenia with the current local time. The cast
    ''' expects a tVtzPolozkaZariadenia.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim lPolVTZ = CType(BussinessObjekt, tVtzPolozkaZariadenia)

        If lPolVTZ.ZariadenieElektricke IsNot Nothing Then
            lPolVTZ.Organizacia = lPolVTZ.ZariadenieElektricke.Organizacia
        End If
        lPolVTZ.DatumZaradenia = Now()
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Checks EvidencneCislo with two levels of failure: missing is a Warning, and a duplicate is
    ''' Critical.
    ''' </summary>
    Public Class ValidaciaEvidencneCislo
        Inherits ValidacnePravidlo
        Sub New()
            MyBase.New()
            Me.PropertyName = "EvidencneCislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Evidenčné číslo musí byť zadané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting to the default message first matters, because an earlier failed run may
            ' have left the duplicate message and Critical type in place.
            NastavDefaultChybu()
            Dim lPolVTZ = CType(BussinessObjekt, tVtzPolozkaZariadenia)
            ' An empty or Nothing number fails with the default Warning and is never checked for
            ' duplicates.
            If String.IsNullOrEmpty(lPolVTZ.EvidencneCislo) Then Return False
            ' ValidaciaDuplicityStlpca checks the column named by the Fields operand for other
            ' records holding the same value. A duplicate raises the level to Critical with its
            ' own message.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(tVtzPolozkaZariadenia.Fields.EvidencneCislo.PropertyName, Nothing, False, Nothing) Then
                Sprava = "Duplicitné evidenčné číslo"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            ' Clearing TypChyby to None marks a passing result.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaUmiestnenieObjekt
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "UmiestnenieObjekt!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Umiestnenie musí byť zadané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Fails with a Critical error while UmiestnenieObjekt is Nothing, and any assigned
        ''' location passes.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPolVTZ = CType(BussinessObjekt, tVtzPolozkaZariadenia)
            If lPolVTZ.UmiestnenieObjekt Is Nothing Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class Validacianazov
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Názov_by_nemal_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        ''' <summary>
        ''' An empty or Nothing Nazov fails at Warning level, and any non-empty text passes.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPolVTZ = CType(BussinessObjekt, tVtzPolozkaZariadenia)
            If String.IsNullOrEmpty(lPolVTZ.Nazov) Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaDatumZaradenia
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "DatumZaradenia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Dátum_zaradenia_musí_byť_zadan
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Fails while DatumZaradenia still holds DateTime.MinValue, the value of an unset date.
        ''' NovyZaznam stamps new items with Now, which gives them a value that passes.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPolVTZ = CType(BussinessObjekt, tVtzPolozkaZariadenia)
            If lPolVTZ.DatumZaradenia = DateTime.MinValue Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class
End Class
