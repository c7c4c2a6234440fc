' Defines two classes: tAktUzivTypApp, a persistent row with a user reference and one short text
' per application type, and tStatValidator, which checks the code of a tStat record. Each
' tAktUzivTypApp setter stores through SetPropertyValue under the property's own name, so
' assignments pass through the persistence layer's change tracking. The validator registers a
' single rule in Init; on each call that rule resets its error, rejects an empty code, then asks
' ValidaciaDuplicityStlpca about the StatKod column.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
''' <summary>
''' uchováva informáciu o  aktualizovanosti sql pre uzivatela na MelvavelAction a Voi...
''' </summary>
''' 
<Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.Kancelarsky)>
<Fw.Data.TypTabulky(Fw.Data.TypTabulkyAttribute.Ciselnik.CiselnikMenny)>
<NazovTabulkyAttribute("AktUzivTypApp", "AktUzivTypApp")>
Public Class tAktUzivTypApp
    Inherits XpoEcoSun

    ''' <summary>
    ''' The fields below hold one value per application type, each limited to 20 characters by the
    ''' Size attribute on its property.
    ''' </summary>
    Private _uzivatel As Fw.Data.tUzivatel                                                                                                  ' Uzivatel vytvoril line 
    Private _RokObdTypMelvavel As String
    Private _RokObdTypCrm As String
    Private _RokObdTypPro As String
    Private _RokObdTypVtz As String
    Private _RokObdTypBI As String
    Private _RokObdTypUtz As String
    Private _RokObdTypCmms As String
    Private _RokObdTypPam As String
    Private _RokObdTypOasis As String
    Private _RokObdTypShop As String
    Private _RokObdTypPu As String
    Private _RokObdTypJu As String
    Private _RokObdTypEsw As String
    Private _RokObdTypEsc As String


    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun; CType throws InvalidCastException for any other
    ''' session type.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Public Property Uzivatel As Fw.Data.tUzivatel                                                                                          ' Uzivatel ktory vloozil line 
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As Fw.Data.tUzivatel)
            ' The name string must equal the property name, since change notifications are raised
            ' under that name.
            SetPropertyValue(Of Fw.Data.tUzivatel)("Uzivatel", _uzivatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(20) caps the column length; every RokObdTyp property below uses the same cap, so longer
    ''' values do not fit the column.
    ''' </summary>
    <Size(20)>
    Public Property RokObdTypMelvavel() As String
        Get
            Return _RokObdTypMelvavel
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypMelvavel", _RokObdTypMelvavel, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypCrm() As String
        Get
            Return _RokObdTypCrm
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypCrm", _RokObdTypCrm, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypPro() As String
        Get
            Return _RokObdTypPro
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypPro", _RokObdTypPro, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypVtz() As String
        Get
            Return _RokObdTypVtz
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypVtz", _RokObdTypVtz, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypBI() As String
        Get
            Return _RokObdTypBI
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypBI", _RokObdTypBI, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypUtz() As String
        Get
            Return _RokObdTypUtz
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypUtz", _RokObdTypUtz, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypCmms() As String
        Get
            Return _RokObdTypCmms
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypCmms", _RokObdTypCmms, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypPam() As String
        Get
            Return _RokObdTypPam
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypPam", _RokObdTypPam, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypOasis() As String
        Get
            Return _RokObdTypOasis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypOasis", _RokObdTypOasis, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypShop() As String
        Get
            Return _RokObdTypShop
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypShop", _RokObdTypShop, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypPu() As String
        Get
            Return _RokObdTypPu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypPu", _RokObdTypPu, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypJu() As String
        Get
            Return _RokObdTypJu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypJu", _RokObdTypJu, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypEsw() As String
        Get
            Return _RokObdTypEsw
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypEsw", _RokObdTypEsw, value)
        End Set
    End Property

    <Size(20)>
    Public Property RokObdTypEsc() As String
        Get
            Return _RokObdTypEsc
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokObdTypEsc", _RokObdTypEsc, value)
        End Set
    End Property

    ''' <summary>
    ''' Always empty for this class.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get

            Return String.Empty
        End Get
    End Property
End Class


''' <summary>
''' Validator for tStat: Init calls the base first, then registers ValidaciaKod as its only own
''' rule.
''' </summary>
Public Class tStatValidator
    Inherits Fw.Data.ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub
    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New ValidaciaKod(), Me)
    End Sub
    Public Class ValidaciaKod
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            ' Uses tStat.Fields rather than a literal, so the bound name follows the StatKod
            ' property.
            Me.PropertyName = tStat.Fields.StatKod.PropertyName
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            ' Message and severity are reset on each call, so an outcome left from an earlier call
            ' (None or the duplicate message) does not carry over. A Nothing or empty code then
            ' fails with this default message.
            Me.NastavDefaultChybu()
            ' CType throws InvalidCastException if the object is not a tStat.
            Dim lStat As tStat = CType(BussinessObjekt, tStat)

            If String.IsNullOrEmpty(lStat.StatKod) Then
                Return False
            Else
                ' Reached only for a non-empty code; a False answer from the duplicity check swaps
                ' the message for the duplicate-code text.
                If Not (BussinessObjekt.ValidaciaDuplicityStlpca(tStat.Fields.StatKod.PropertyName, Nothing, False, Nothing)) Then
                    Me.Sprava = My.Resources.Duplicitný_kód
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
                ' Severity None marks the check as passed.
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function

    End Class
End Class
