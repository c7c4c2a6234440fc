' Defines a CRM payment-type code-list entry with a short Id, a name and a computed "Id | Nazov"
' label used for display. Its validator is registered in the constructor, so every instance is
' checked. The check fails first on an empty Id, and then on an Id that already exists in another
' record.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunCRM)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Typ úhrady CRM", "Typy úhrady CRM")>
Public Class tTypUhradyCrm
  Inherits XpoEcoSun

  <NonPersistent>
  Public Shared EditForm As System.Type
  <NonPersistent>
  Public Shared GridForm As System.Type

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
    ' Registers a tDruhUhraValidator with ValidatorGlobal and binds the result to this instance,
    ' so its rules apply as soon as the object exists.
    InitValidator(ValidatorGlobal.PridajValidator(New tDruhUhraValidator()))
  End Sub

  Private _Id As String

  ''' <summary>
  ''' Size(20) caps the Id column at 20 characters, and Indexed supports both lookups and the
  ''' duplicity check.
  ''' </summary>
  <Size(20)>
  <Indexed>
  <DXDisplayName(GetType(tHS), "EcoSunDataRes", "Id", "Id")>
  Public Property Id() As String
    Get
      Return _Id
    End Get

    Set(ByVal Value As String)
      SetPropertyValue(Of String)("Id", _Id, Value)
    End Set
  End Property

  Private _nazov As String

  <DXDisplayName(GetType(tHS), "EcoSunDataRes", "Nazov", "Názov")>
  Public Property Nazov() As String
    Get
      Return _nazov
    End Get

    Set(ByVal Value As String)
      SetPropertyValue(Of String)("Nazov", _nazov, Value)
    End Set
  End Property

  ''' <summary>
  ''' Joins Id and name with " | ", and an empty or missing name becomes "". For example, Id "01"
  ''' with name "Cash" gives "01 | Cash", and Id "01" with no name gives "01 | ".
  ''' </summary>
  <PersistentAlias("Concat(Id,' | ', iif(IsNullOrEmpty(Nazov),'',Nazov))")>
  <DXDisplayName(GetType(tHS), "EcoSunDataRes", "IdNazov", "Id+Názov")>
  Public ReadOnly Property IdNazov As String
    Get
      Dim tmpValue = EvaluateAlias("IdNazov")
      ' Guards against the alias evaluating to Nothing, so callers always get a string.
      If tmpValue Is Nothing Then Return String.Empty

      Return tmpValue.ToString()
    End Get
  End Property

  Public Overrides ReadOnly Property LogString As String
    Get
      Return Id
    End Get
  End Property

End Class

Public Class tDruhUhraValidator
  Inherits ValidatorBase

  Public Overrides Sub Init()
    MyBase.Init()

    ' Adds the single rule of this validator, the Id check, bound to this validator.
    PridajPravidlo(New ValidaciaCislo, Me)
  End Sub

  Public Class ValidaciaCislo
    Inherits ValidacnePravidlo

    Public Sub New()
      Me.PropertyName = "Id"
    End Sub

    ''' <summary>
    ''' Default failure is the empty-code message with critical severity. Validacia resets to it on
    ''' every run, so a duplicate message from an earlier run does not carry over.
    ''' </summary>
    Public Overrides Sub NastavDefaultChybu()
      Sprava = My.Resources.Kód_nesmie_byť_prázdny
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    ''' <summary>
    ''' Checks run in order. An empty or Nothing Id fails with the empty-code message and skips the
    ''' duplicate query. Next, ValidaciaDuplicityStlpca checks the Id column, and a clash switches
    ''' the message to the duplicate one. A pass ends with severity None. DirectCast throws if the
    ''' object is not a tTypUhradyCrm.
    ''' </summary>
    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()

      Dim tmp As tTypUhradyCrm = DirectCast(BussinessObjekt, tTypUhradyCrm)
      If String.IsNullOrEmpty(tmp.Id) Then Return False

      If Not BussinessObjekt.ValidaciaDuplicityStlpca("Id", Nothing, False, Nothing) Then
        Sprava = My.Resources.Duplicitný_kód
        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Return False
      End If

      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function

  End Class

End Class
