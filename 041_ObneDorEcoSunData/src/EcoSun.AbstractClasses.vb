' Defines validation rules for operating-site objects (tPrevadzka) and two abstract persistent
' bases: one that keeps a per-object child collection aligned with every accounting year, and one
' that carries a validity date range. Validators register rules in Init through PridajPravidlo.
' Each rule's Validacia first resets Sprava and TypChyby via NastavDefaultChybu and then
' overwrites them for the case it meets, so after a call they describe that call's outcome. The
' year base hooks NastavenyEditMod to run its "RokyProperty" rule, which adds missing year rows. A
' subclass must have set RokyProperty through InitRoky by the time OnLoaded runs, or loading
' throws.
Imports System.ComponentModel
Imports DevExpress.Docs
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider

Imports ObneDor.Fw.Data
Imports DevExpress.Utils.Extensions

''' <summary>
''' Rules reach the stored AplikaciaData through Validator.oAplikaciaData.SpolocneAppData to read
''' the Pelnerel flag; Init registers the organization and site-id rules with this validator as
''' owner.
''' </summary>
Public Class tPrevadzkaValidator : Inherits ObneDor.Fw.Data.ValidatorBase

  Public Overrides Sub Init()
    MyBase.Init()
    PridajPravidlo(New ValidaciaOrganizacia(), Me)
    PridajPravidlo(New ValidaciaIdPrevadzky(), Me)
  End Sub
  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    oAplikaciaData = lAplikaciaData
  End Sub

  Public Class ValidaciaOrganizacia : Inherits ObneDor.Fw.Data.ValidacnePravidlo
    Sub New()
      ' The name carries a trailing "!" rather than the plain field name, as the Dolezitost and
      ' HlavnaOsoba rules also do.
      Me.PropertyName = "Organizacia!"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = My.Resources.Nepridelená_organizácia
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub
    ''' <summary>
    ''' Fails whenever Organizacia is Nothing, without regard to EditMod or deletion; the message
    ''' and Critical severity come from NastavDefaultChybu.
    ''' </summary>
    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim tempXPObjekt As tPrevadzka = CType(BussinessObjekt, tPrevadzka)
      If tempXPObjekt.Organizacia Is Nothing Then
        Return False
      End If
      Return True
    End Function
  End Class

  Public Class ValidaciaIdPrevadzky : Inherits ObneDor.Fw.Data.ValidacnePravidlo
    Sub New()
      PropertyName = tPrevadzka.Fields.IdPrevadzky.PropertyName
    End Sub
    Public Overrides Sub NastavDefaultChybu()
      Sprava = My.Resources.Id_prevádzky_nesmie_byť_prázdn
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim tempXPObjekt As tPrevadzka = CType(BussinessObjekt, tPrevadzka)
      ' An empty id fails only for objects that are not deleted. With Pelnerel on, the resource
      ' message is replaced by the fixed text, but the result is still Critical and False.
      If tempXPObjekt.IdPrevadzky = "" And Not tempXPObjekt.IsDeleted Then
        If Validator.oAplikaciaData.SpolocneAppData.Pelnerel Then
          Sprava = "IČO nesmie byť prázdne (IdPrevadzky)"
          TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End If
        Return False
      End If
      ' Outside edit mode only the empty-id check applies; the duplicate and address checks are
      ' skipped.
      If Not BussinessObjekt.EditMod Then Return True
      ' Uniqueness of IdPrevadzky is checked only among rows with the same Organizacia. For
      ' example, two sites of organization A with id "01" fail, while "01" under A and "01" under
      ' B both pass.
      If Not BussinessObjekt.ValidaciaDuplicityStlpca(tPrevadzka.Fields.IdPrevadzky.PropertyName, CriteriaOperator.Parse("Organizacia=?", tempXPObjekt.Organizacia), False, Nothing) Then
        Sprava = My.Resources.Duplicitné_Id_prevádzky_pre_or
        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Return False
      End If
      ' A missing postal address still returns False, but with Warning severity, so callers can
      ' tell it apart from Critical failures by TypChyby.
      If tempXPObjekt.PostovaAdresa Is Nothing Then
        Sprava = "Prevádzku bez vyplnenej adresy nie je možné použiť ako adresu doručenia na doklade"
        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        Return False
      End If
      ' Setting None on success clears the Critical severity left by NastavDefaultChybu.
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function

  End Class

  Public Class ValidaciaDolezitost : Inherits ObneDor.Fw.Data.ValidacnePravidlo
    Sub New()
      PropertyName = tPrevadzka.Fields.Dolezitost.PropertyName & "!"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Dôležitosť kontaktu nesmie byť prázdna"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      ' Objects not in edit mode pass before any field is read.
      If Not BussinessObjekt.EditMod Then Return True
      Dim tempXPObjekt As tPrevadzka = CType(BussinessObjekt, tPrevadzka)
      ' An empty value fails only when the Pelnerel flag is on; otherwise it passes.
      If IsNothing(tempXPObjekt.Dolezitost) Then
        If Validator.oAplikaciaData.SpolocneAppData.Pelnerel Then
          Sprava = "Dôležitosť kontaktu nesmie byť prázdna"
          TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
          Return False
        End If
      End If
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function
  End Class
  Public Class ValidaciaHlavnaOsoba : Inherits ObneDor.Fw.Data.ValidacnePravidlo
    Sub New()
      PropertyName = tPrevadzka.Fields.HlavnaOsoba.PropertyName & "!"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Kontakt. osoba nesmie byť prázdna"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      If Not BussinessObjekt.EditMod Then Return True
      Dim tempXPObjekt As tPrevadzka = CType(BussinessObjekt, tPrevadzka)
      ' Mirrors the Dolezitost rule: an empty contact person fails only while Pelnerel is on.
      If IsNothing(tempXPObjekt.HlavnaOsoba) Then
        If Validator.oAplikaciaData.SpolocneAppData.Pelnerel Then
          Sprava = "Kontakt. osoba nesmie byť prázdna"
          TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
          Return False
        End If
      End If
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function
  End Class
End Class

''' <summary>
''' The parameterless constructor leaves oAplikaciaData unset; ValidaciaRoky does not read it.
''' </summary>
Public Class XpoEcoSunRokyValidator : Inherits ObneDor.Fw.Data.ValidatorBase
  Public Sub New()

  End Sub
  Public Overrides Sub Init()
    MyBase.Init()
    PridajPravidlo(New ValidaciaRoky(), Me)
  End Sub
  Public Class ValidaciaRoky : Inherits ObneDor.Fw.Data.ValidacnePravidlo
    Sub New()
      PropertyName = "RokyProperty"
    End Sub

    ''' <summary>
    ''' Loads every tUctovnyRok in the object's session and makes sure each has a matching row. It
    ''' always returns True, so it fills in missing rows rather than rejecting the object.
    ''' </summary>
    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim tempXpoEcoSunObjekt As XpoEcoSunRoky = CType(BussinessObjekt, XpoEcoSunRoky)
      If Not tempXpoEcoSunObjekt.EditMod Then Return True
      Dim xpColRoky As XPCollectionSun(Of tUctovnyRok) = New XPCollectionSun(Of tUctovnyRok)(BussinessObjekt.Session)
      For Each rok As tUctovnyRok In xpColRoky
        SkontrolujRok(rok, tempXpoEcoSunObjekt)
      Next
      Return True
    End Function
    Private Sub SkontrolujRok(ByVal uctovnyRok As tUctovnyRok, EcoSunObjekt As XpoEcoSunRoky)
      ' The collection is fetched by the member name stored in RokyProperty, so each subclass
      ' chooses which association holds its year rows.
      Dim xpColRoky As XPCollectionSun = EcoSunObjekt.GetMemberValue(EcoSunObjekt.RokyProperty)
      ' The filter narrows the collection to rows for this year, and a count of 0 means the row is
      ' missing. For example, if years with Oid 1 and 2 exist and only 1 has a row, a row for 2 is
      ' created.
      xpColRoky.Filter = CriteriaOperator.Parse("UctovnyRok.Oid=?", uctovnyRok.Oid)
      If xpColRoky.Count = 0 Then
        ' The new row uses the collection's element type and is cast to XpoEcoSunUctovnyRok. That
        ' element class must therefore derive from it and accept the session as its constructor
        ' argument.
        Dim EcoSunRok As XpoEcoSunUctovnyRok = Activator.CreateInstance(xpColRoky.ObjectClassInfo.ClassType, EcoSunObjekt.Session)
        EcoSunRok.UctovnyRok = uctovnyRok
        EcoSunObjekt.GetMemberValue(EcoSunObjekt.RokyProperty).Add(EcoSunRok)
      End If
      ' Clearing the filter restores the full collection for the next year and for later readers;
      ' leaving it set would hide the other rows.
      xpColRoky.Filter = Nothing
    End Sub
  End Class

End Class
<NonPersistent>
Public MustInherit Class XpoEcoSunRoky : Inherits XpoEcoSun
  Private Shared _Fields As FieldsClass

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  <DXDisplayName(GetType(XpoEcoSunRoky), "EcoSunDataRes", "RokyProperty", "RokyProperty")>
  Public ReadOnly Property RokyProperty As String
  ''' <summary>
  ''' Throws with a formatted message unless ClassInfo has a member of that name, so RokyProperty
  ''' only ever holds an existing member.
  ''' </summary>
  Public Sub InitRoky(RokyProperty As String)
    If ClassInfo.FindMember(RokyProperty) Is Nothing Then Throw New Exception(String.Format(My.Resources.Property_0_neexistuje, RokyProperty))
    _RokyProperty = RokyProperty
  End Sub
  Protected Overrides Sub OnLoaded()
    MyBase.OnLoaded()
    If String.IsNullOrEmpty(RokyProperty) Then Throw New Exception(My.Resources.RokyProperty_musí_byť_priraden)
  End Sub

  ''' <summary>
  ''' Year rows are completed each time edit mode is set, except during loading. This needs a
  ''' Validator with a rule registered under "RokyProperty", the PropertyName that ValidaciaRoky
  ''' sets. The rule's result is ignored.
  ''' </summary>
  Private Sub XpoEcoSunRoky_NastavenyEditMod(ByVal sender As XPObjectObneDor) Handles MyBase.NastavenyEditMod
    If sender.IsLoading Then Exit Sub
    If Validator Is Nothing Then Throw New Exception(My.Resources.Nemám_validator)
    Dim validacnePravidlo As ValidacnePravidlo = Validator.Pravidlo("RokyProperty")
    validacnePravidlo.Validacia(Me)
  End Sub
  Public Shared Shadows ReadOnly Property Fields As FieldsClass
    Get
      ' Created on first access and shared afterwards. Shadows hides the base Fields so that
      ' criteria built through this type expose RokyProperty.
      If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
      Return _Fields
    End Get
  End Property

  Public Class FieldsClass : Inherits XPObjectBase.FieldsClass
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    Public ReadOnly Property RokyProperty As OperandProperty
      Get
        ' GetNestedName prefixes the path passed to the FieldsClass constructor, so nested field
        ' sets yield dotted paths.
        Return New OperandProperty(GetNestedName("RokyProperty"))
      End Get
    End Property


  End Class

End Class
<NonPersistent>
Public MustInherit Class XpoEcoSunPlatnyOdDo : Inherits XpoEcoSun
  Private _platnostOd As DateTime
  Private _platnostDo As DateTime
  Private Shared _Fields As FieldsClass

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  <DXDisplayName(GetType(XpoEcoSunPlatnyOdDo), "EcoSunDataRes", "PlatnostOd", "Platnosť od"), Indexed>
  Public Property PlatnostOd() As DateTime
    Get
      Return _platnostOd
    End Get
    Set(ByVal value As DateTime)
      ' XPO's SetPropertyValue stores the value in the backing field and raises change
      ' notification. Both dates are Indexed for range queries.
      SetPropertyValue(Of DateTime)("PlatnostOd", _platnostOd, value)
    End Set
  End Property

  <DXDisplayName(GetType(XpoEcoSunPlatnyOdDo), "EcoSunDataRes", "PlatnostDo", "Platnosť do"), Indexed>
  Public Property PlatnostDo() As DateTime
    Get
      Return _platnostDo
    End Get
    Set(ByVal value As DateTime)
      SetPropertyValue(Of DateTime)("PlatnostDo", _platnostDo, value)
    End Set
  End Property

  Public Shared Shadows ReadOnly Property Fields As FieldsClass
    Get
      ' Follows the same lazy, shadowed Fields pattern as XpoEcoSunRoky.
      If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
      Return _Fields
    End Get
  End Property

  Public Class FieldsClass : Inherits XPObjectBase.FieldsClass
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    Public ReadOnly Property PlatnostOd As OperandProperty
      Get
        Return New OperandProperty(GetNestedName("PlatnostOd"))
      End Get
    End Property
    Public ReadOnly Property PlatnostDo As OperandProperty
      Get
        Return New OperandProperty(GetNestedName("PlatnostDo"))
      End Get
    End Property


  End Class

End Class
