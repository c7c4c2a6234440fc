' Validates tRP records and fills in defaults for new ones. Init registers two rules after the
' base setup. Each rule casts the object to tRP and fails with a critical message when its field
' has no value.
Imports ObneDor.Fw.Data

Public Class tRpValidator
  Inherits ValidatorBase

  Private Class ValidaciaSklad
    Inherits ValidacnePravidlo
    Public Sub New()
      MyBase.New
      PropertyName = "Sklad!"
    End Sub
    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Sklad musí byť vybraný"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      ' Sprava and TypChyby are reset on every run, so a failure always carries this rule's
      ' default message.
      NastavDefaultChybu()
      Dim lRP As tRP = CType(BussinessObjekt, tRP)
      If Not MaHodnotu(lRP.Sklad) Then
        Return False
      End If
      Return True
    End Function

  End Class

  Private Class ValidaciaTypDokladu
    Inherits ValidacnePravidlo
    Public Sub New()
      MyBase.New
      PropertyName = "TypDokladu!"
    End Sub
    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Typ dokladu musí byť vybraný"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lRP As tRP = CType(BussinessObjekt, tRP)
      If Not MaHodnotu(lRP.TypDokladu) Then
        Return False
      End If
      Return True
    End Function

  End Class

  Public Overrides Sub Init()
    MyBase.Init()
    PridajPravidlo(New ValidaciaSklad(), Me)
    PridajPravidlo(New ValidaciaTypDokladu(), Me)

  End Sub

  Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
    ' The cast throws if the object is not a tRP. Defaults are set before the base call, so base
    ' logic already sees them.
    Dim lRP As tRP = CType(BussinessObjekt, tRP)

    'Defaultna hodnota 
    lRP.PredajnaCena = eCenoveHladiny.Cena_1
    ' Now records the local date and time at which the record was created.
    lRP.CenaZaDatum = Now
    lRP.CenaSDph = True
    lRP.CenaZaAktualnyDatum = True

    Return MyBase.NovyZaznam(BussinessObjekt)
  End Function
End Class
