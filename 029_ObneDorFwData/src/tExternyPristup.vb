' Defines a persisted external-access record together with the validator that runs on it. The
' record holds a name, a password, an ID, a validity window, flags for permanent, blocked and
' used, a use count, a note, an e-mail and a date of use. The constructor builds a
' tExternyPristupValidator over the session's application data, registers it through
' ValidatorGlobal and attaches it to the object. When a new record is created, the validator's
' NovyZaznam fills Id, passing the IdSort alias so IDs can be ordered by number. Its one rule
' reports a record whose Pouzity flag is set under the User2 error type with a resource message.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<NazovTabulky("Externý prístup", "Externé prístupy")>
<Aplikacia(Base.eAplikaciaTyp.WindowServices)>
Public Class tExternyPristup
    Inherits XPObjectObneDor

    Private _Blokovany As Boolean
    Private _PocetPouziti As Integer
    Private _trvaly As Boolean
    Private _email As String
    Private _poznamka As String
    Private _datumPouzitia As Date
    Private _pouzity As Boolean
    Private _Meno As String
    Private _HesloExt As String
    ''' <summary>
    ''' Starts as String.Empty rather than Nothing, so Id and the IdSort alias have a string to work
    ''' on before NovyZaznam assigns a value.
    ''' </summary>
    Private _Id As String = String.Empty
    Private _PlatiOd As Date
    Private _PlatiDo As Date

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' CType throws InvalidCastException unless the session object is a UnitOfWorkSun, because
        ' the validator needs that session's AplikaciaData. InitValidator receives the validator
        ' returned by PridajValidator, not the new instance passed in.
        Dim vValidacny As ValidatorBase = ValidatorGlobal.PridajValidator(New tExternyPristupValidator(CType(session, UnitOfWorkSun).AplikaciaData))
        Me.InitValidator(vValidacny)
    End Sub

    <Size(15)>
    <ShowInGrid(InGrid.Visible)>
    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "Meno", "Meno")>
    Public Property Meno As String
        Get
            Return _Meno
        End Get
        Set(value As String)
            ' SetPropertyValue stores the value and raises XPO's change notification under the
            ' property's name. NameOf keeps that name in step if the property is renamed, and
            ' every setter in this file follows the same pattern.
            SetPropertyValue(NameOf(Meno), _Meno, value)
        End Set
    End Property

    <Size(10)>
    <ShowInGrid(InGrid.Visible)>
    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "HesloExt", "Heslo")>
    Public Property HesloExt As String
        Get
            Return _HesloExt
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(HesloExt), _HesloExt, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Hidden)>
    <GroupField("Systémové polia")>
    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "IdSort", "ID sort")>
    <PersistentAlias("Iif(Len(Id)<10, PadLeft(Id, 10, '0'), Id)")>
    Public ReadOnly Property IdSort As String
        Get
            Return EvaluateAlias(NameOf(IdSort))
        End Get
    End Property

    ''' <summary>
    ''' Indexed adds a database index on this column, and Size(20) caps its length at 20 characters.
    ''' Ids longer than 10 characters fall outside the padding done by IdSort.
    ''' </summary>
    <Size(20)>
    <ShowInGrid(InGrid.Visible)>
    <Indexed>
    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "Id", "ID")>
    Public Property Id As String
        Get
            Return _Id
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Id), _Id, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "PlatiOd", "Platí od")>
    Public Property PlatiOd As Date
        Get
            Return _PlatiOd
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(PlatiOd), _PlatiOd, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "PlatiDo", "Platí do")>
    Public Property PlatiDo As Date
        Get
            Return _PlatiDo
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(PlatiDo), _PlatiDo, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "Trvaly", "Trvalý")>
    Public Property Trvaly As Boolean
        Get
            Return _trvaly
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Trvaly), _trvaly, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "Blokovany", "Blokovaný")>
    Public Property Blokovany As Boolean
        Get
            Return _Blokovany
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Blokovany), _Blokovany, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "PocetPouziti", "Počet použití")>
    Public Property PocetPouziti As Integer
        Get
            Return _PocetPouziti
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PocetPouziti), _PocetPouziti, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "Pouzity", "Použitý")>
    Public Property Pouzity As Boolean
        Get
            Return _pouzity
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Pouzity), _pouzity, value)
        End Set
    End Property

    <Size(100)>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    <Size(100)>
    Public Property Email As String
        Get
            Return _email
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Email), _email, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "DatumPouzitia", "Dátum použitia")>
    Public Property DatumPouzitia As Date
        Get
            Return _datumPouzitia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumPouzitia), _datumPouzitia, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tExternyPristup), "FwDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string whatever the field values are.
            Return String.Empty
        End Get
    End Property

End Class


''' <summary>
''' Holds the validation and new-record logic for tExternyPristup. In the code shown, it is built
''' only by that class's constructor.
''' </summary>
Friend Class tExternyPristupValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        ' Registers the single rule, together with this validator as its owner.
        PridajPravidlo(New ValidaciaTypOdpovede, Me)


    End Sub

    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

        Dim vObj As tExternyPristup = CType(BussinessObjekt, tExternyPristup)
        ' Overwrites any Id set earlier with the result of GetMaxStringByPrefix. That call is
        ' given the type, the Id and IdSort property names, an empty prefix and the object's
        ' application data. The base NovyZaznam runs afterwards, so it already sees the assigned
        ' Id.
        vObj.Id = GetMaxStringByPrefix(GetType(tExternyPristup), NameOf(vObj.Id), NameOf(vObj.IdSort), String.Empty, BussinessObjekt.oAplikaciaData)

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        ' Keeps the application data taken from the owning session for use by the base validator.
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Class ValidaciaTypOdpovede
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "TypOdpovede"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = ""
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets the rule to its default, an empty message with a Warning type. Both branches
            ' below then replace the type and the message, so the Warning default is never what a
            ' call leaves behind.
            NastavDefaultChybu()
            Dim vPrenos As tExternyPristup = CType(BussinessObjekt, tExternyPristup)
            ' The outcome depends only on Pouzity. When it is False, the type is None and the
            ' message is empty. When it is True, the type is User2 and the message comes from the
            ' resource entry named použité.
            If vPrenos.Pouzity = False Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Sprava = ""
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.User2
                Sprava = My.Resources.Resources.použité
            End If
            Return False
        End Function


    End Class

End Class
