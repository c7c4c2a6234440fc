' Defines a stored day-plan item and its validator. The item belongs to a tDennyPlan through an
' XPO association and refers to a category, a device and a planned duration. Pracovnici and
' PodKategorie hold Guids as text separated by commas. Whenever either changes, OnChanged rebuilds
' the matching display string, PracovniciStr or PodKategorieStr. It does this by looking up each
' Guid in the same unit of work and joining the names it finds. The constructor attaches a
' validator whose five rules each reject one empty or out-of-range field with a critical error.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Položka denného plánu", "Položky denných plánov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tDennyPlanPol
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared and not stored, so one form type is held per class for all instances rather than per
    ''' row.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "Konštruktor"
    Public Sub New(session As Session)
        ' The CType cast requires the session to be a UnitOfWorkEcoSun. Any other Session type
        ' throws InvalidCastException here, before the validator is attached.
        MyBase.New(CType(session, UnitOfWorkEcoSun))

        ' A new tDennyPlanPolValidator is created for every constructed item, and InitValidator
        ' receives the value returned from registering it.
        InitValidator(ValidatorGlobal.PridajValidator(New tDennyPlanPolValidator))
    End Sub

#End Region
#Region "Vlastnosti"
    Private _dennyPlan As tDennyPlan
    ''' <summary>
    ''' XPO pairs this reference with the collection on tDennyPlan by the association name, so the
    ''' name must stay identical on both sides.
    ''' </summary>
    <Association("DennyPlan-Polozky"), ComponentModel.DXDisplayName(GetType(tDennyPlanPol), "EcoSunDataRes", "DennyPlan", "Denný plán")>
    Public Property DennyPlan As tDennyPlan
        Get
            Return _dennyPlan
        End Get
        Set(ByVal value As tDennyPlan)
            SetPropertyValue("DennyPlan", _dennyPlan, value)
        End Set
    End Property

    Private _kategoria As tKategoriaDennyPlanPol
    Public Property Kategoria As tKategoriaDennyPlanPol
        Get
            Return _kategoria
        End Get
        Set(ByVal value As tKategoriaDennyPlanPol)
            SetPropertyValue("Kategoria", _kategoria, value)
        End Set
    End Property
    ''' <summary>
    ''' Holds Guids as comma-separated text of unlimited size. AktualizujPodKategorie turns it into
    ''' PodKategorieStr, so edit this value rather than the string.
    ''' </summary>
    Private _podKategorie As String
    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tDennyPlanPol), "EcoSunDataRes", "PodKategorie", "Podkategórie Oid")>
    Public Property PodKategorie As String
        Get
            Return _podKategorie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PodKategorie", _podKategorie, value)
        End Set
    End Property
    ''' <summary>
    ''' A stored cache derived from PodKategorie. A direct write lasts only until PodKategorie next
    ''' changes, when it is recomputed.
    ''' </summary>
    Private _podKategorieStr As String
    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tDennyPlanPol), "EcoSunDataRes", "PodKategorieStr", "Podkategórie úlohy")>
    Public Property PodKategorieStr As String
        Get
            Return _podKategorieStr
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PodKategorieStr", _podKategorieStr, value)
        End Set
    End Property
    ''' <summary>
    ''' Uses the same comma-separated Guid format as PodKategorie, resolved against tOsoba objects
    ''' into PracovniciStr.
    ''' </summary>
    Private _pracovnici As String
    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tDennyPlanPol), "EcoSunDataRes", "Pracovnici", "Pracovníci Oid")>
    Public Property Pracovnici As String
        Get
            Return _pracovnici
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Pracovnici", _pracovnici, value)
        End Set
    End Property
    Private _pracovniciStr As String
    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tDennyPlanPol), "EcoSunDataRes", "PracovniciStr", "Pracovníci úlohy")>
    Public Property PracovniciStr As String
        Get
            Return _pracovniciStr
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PracovniciStr", _pracovniciStr, value)
        End Set
    End Property
    ''' <summary>
    ''' ValidaciaPlanovanyCas rejects zero (the TimeSpan default) and anything above 24 hours.
    ''' </summary>
    Private _planovanyCas As TimeSpan
    <ComponentModel.DXDisplayName(GetType(tDennyPlanPol), "EcoSunDataRes", "PlanovanyCas", "Plánovaný čas")>
    Public Property PlanovanyCas As TimeSpan
        Get
            Return _planovanyCas
        End Get
        Set(ByVal value As TimeSpan)
            SetPropertyValue("PlanovanyCas", _planovanyCas, value)
        End Set
    End Property
    Private _zariadenie As tDennyPlanPolZariadenie
    <ComponentModel.DXDisplayName(GetType(tDennyPlanPol), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tDennyPlanPolZariadenie
        Get
            Return _zariadenie
        End Get
        Set(ByVal value As tDennyPlanPolZariadenie)
            SetPropertyValue("Zariadenie", _zariadenie, value)
        End Set
    End Property
    Private _poznamka As String
    <Size(SizeAttribute.Unlimited), ComponentModel.DXDisplayName(GetType(tDennyPlanPol), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamka", _poznamka, value)
        End Set
    End Property

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' With application logic off, the derived strings are left as they are and only the base
        ' notification runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        If propertyName = "Pracovnici" Then
            ' Setting PracovniciStr inside the rebuild re-enters OnChanged with "PracovniciStr",
            ' which matches neither branch, so there is no loop. As a result, the base
            ' notification for PracovniciStr is raised before the one for Pracovnici.
            AktualizujMenaPracovnikov()
            EndEdit()
        End If

        If propertyName = "PodKategorie" Then
            AktualizujPodKategorie()
            EndEdit()
        End If

        ' Reached for every property, including the two handled above, so the base still sees the
        ' original change.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    Private Sub AktualizujMenaPracovnikov()
        Dim mena = String.Empty
        ' When IsNotEmpty reports false, mena stays empty, so PracovniciStr is cleared rather than
        ' kept.
        If Pracovnici.IsNotEmpty() Then
            Dim zoznam = Me.Pracovnici.Split(","c)
            For Each pracovnik In zoznam
                Dim idObjektu As Guid
                ' Entries that are not valid Guids, and Guids with no matching tOsoba, are skipped
                ' silently. The result can therefore list fewer names than there are entries.
                If Not Guid.TryParse(pracovnik, idObjektu) Then Continue For
                Dim osoba = Uow.FindObjectByOid(Of tOsoba)(idObjektu, False)
                If osoba Is Nothing Then Continue For
                ' Each name is prefixed with ", ", so the string starts with a separator. Example:
                ' found persons "A" and "B" give ", A, B", which the Trim below turns into "A, B".
                mena = $"{mena}, {osoba.PriezviskoMenoTitul}"
            Next
        End If
        ' Trim removes only leading and trailing commas and spaces, so the separators between
        ' names stay. When nothing resolved, the result is an empty string.
        Me.PracovniciStr = mena.Trim(","c, " "c)
    End Sub

    ''' <summary>
    ''' Works the same way as AktualizujMenaPracovnikov, but for PodKategorie: each Guid is resolved
    ''' to a tPodKategoriaDennyPlanPol and their Nazov values are joined.
    ''' </summary>
    Private Sub AktualizujPodKategorie()
        Dim nazvy = String.Empty
        If PodKategorie.IsNotEmpty() Then
            Dim zoznam = Me.PodKategorie.Split(","c)
            For Each podKategoria In zoznam
                Dim idObjektu As Guid
                ' Unparseable or unknown Guids are skipped, as they are for Pracovnici.
                If Not Guid.TryParse(podKategoria, idObjektu) Then Continue For
                Dim polozka = Uow.FindObjectByOid(Of tPodKategoriaDennyPlanPol)(idObjektu, False)
                If polozka Is Nothing Then Continue For
                nazvy = $"{nazvy}, {polozka.Nazov}"
            Next
        End If
        ' Example: Guids for items named "X" and "Y" build ", X, Y", which is trimmed to "X, Y".
        Me.PodKategorieStr = nazvy.Trim(","c, " "c)
    End Sub

    ''' <summary>
    ''' Returns an empty string, so this type contributes no text of its own to LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region
End Class


''' <summary>
''' Registers one rule per required field. Each rule names its property through PropertyName and
''' returns False to report the message and critical error type set in NastavDefaultChybu.
''' </summary>
Public Class tDennyPlanPolValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaKategoria, Me)
        PridajPravidlo(New ValidaciaPodKategoria, Me)
        PridajPravidlo(New ValidaciaPracovnici, Me)
        PridajPravidlo(New ValidaciaPlanovanyCas, Me)
        PridajPravidlo(New ValidaciaZariadenie, Me)
    End Sub

    Public Class ValidaciaKategoria
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Kategoria"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Kategória_nesmie_byť_prázdna
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Plan = DirectCast(BussinessObjekt, tDennyPlanPol)
            If Plan.Kategoria Is Nothing Then Return False

            Return True
        End Function
    End Class

    Public Class ValidaciaPodKategoria
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "PodKategorie"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDennyPlanPolValidator_PodkategoriaNesmieBytPrazdna
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Plan = DirectCast(BussinessObjekt, tDennyPlanPol)
            ' Only the raw Guid text is checked. A value whose Guids resolve to nothing still
            ' passes, even though PodKategorieStr is then empty.
            If Plan.PodKategorie.IsEmpty() Then Return False

            Return True
        End Function
    End Class

    Public Class ValidaciaPracovnici
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Pracovnici"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDennyPlanPolValidator_PracovniciNesmuBytPrazdny
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Plan = DirectCast(BussinessObjekt, tDennyPlanPol)
            ' As with PodKategorie, only the stored text is checked, not whether any tOsoba was
            ' found for it.
            If Plan.Pracovnici.IsEmpty() Then Return False

            Return True
        End Function
    End Class

    Public Class ValidaciaPlanovanyCas
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "PlanovanyCas"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDennyPlanPolValidator_PlanovanyCasNesmieBytPrazdny
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Plan = DirectCast(BussinessObjekt, tDennyPlanPol)
            ' For a TimeSpan, Nothing means TimeSpan.Zero, so this rejects a zero duration rather
            ' than a missing one.
            If Plan.PlanovanyCas = Nothing Then
                ' Sprava is reassigned on each failure because this rule has two possible
                ' messages. The message from the last failure stays on the rule.
                Sprava = My.Resources.Pro_tDennyPlanPolValidator_PlanovanyCasNesmieBytPrazdny
                Return False
            End If
            ' The comparison is strictly greater, so 24:00:00 passes, while 24:00:01 or 1.00:30:00
            ' fails with the 24-hour message.
            If Plan.PlanovanyCas > New TimeSpan(24, 0, 0) Then
                Sprava = My.Resources.Pro_tDennyPlanPolValidator_PlanovanyCasNesmieBytVacsiAko24Hodin
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaZariadenie
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Zariadenie"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDennyPlanPolValidator_ZariadenieNesmieBytPrazdne
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Plan = DirectCast(BussinessObjekt, tDennyPlanPol)
            ' Only a reference is required here. The referenced tDennyPlanPolZariadenie has its
            ' own validator for Nazov and HS.
            If Plan.Zariadenie Is Nothing Then Return False

            Return True
        End Function
    End Class
End Class
