' Validates tSaldo records through five rules registered in Init, each bound to one property by
' name. Every rule first calls NastavDefaultChybu to reset its message and severity, then casts
' the object to tSaldo and returns False to report the problem. A missing Organizacia is Critical.
' The prescription and payment comparisons report only Information and compare absolute values.
' ValidaciaUhrady and ValidaciaCmUhrady return True for any input.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tSaldoValidator
  Inherits ValidatorBase

  Public Sub New()
  End Sub


  ''' <summary>
  ''' The base Init runs first, then the rules are added in this order, each linked back to this
  ''' validator.
  ''' </summary>
  Public Overrides Sub Init()
    MyBase.Init()
    PridajPravidlo(New ValidaciaOrganizacie, Me)
    PridajPravidlo(New ValidaciaUhrady, Me)
    PridajPravidlo(New ValidaciaPredpis, Me)
    PridajPravidlo(New ValidaciaCmUhrady, Me)
    PridajPravidlo(New ValidaciaCmPredpis, Me)
  End Sub

  Public Class ValidaciaCmPredpis
    Inherits ValidacnePravidlo

    Public Sub New()
      ' PropertyName ties this rule's message to the CmPredpis field rather than to CmUhrada,
      ' which it also reads.
      PropertyName = "CmPredpis"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Úhrada je vyššia ako predpis"
      TypChyby = ErrorType.Information
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim vysledok = True
      Dim saldo = TryCast(BussinessObjekt, tSaldo)

      ' Signs are ignored: CmPredpis −100 with CmUhrada 120 gives 100 < 120 and fails, while equal
      ' magnitudes pass.
      If Math.Abs(saldo.CmPredpis) < Math.Abs(saldo.CmUhrada) Then
        Return False
      End If

      Return vysledok
    End Function

  End Class

  Public Class ValidaciaOrganizacie
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Organizacia"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Organizácia musí byť vyplnená"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim vysledok = True
      Dim saldo = TryCast(BussinessObjekt, tSaldo)
      ' Only an empty reference fails, and with Critical severity, unlike the other rules here.
      If saldo.Organizacia Is Nothing Then
        Return False
      End If

      Return vysledok
    End Function
  End Class

  Public Class ValidaciaPredpis
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Predpis"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Úhrada je vyššia ako predpis"
      TypChyby = ErrorType.Information
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim vysledok = True
      Dim saldo = TryCast(BussinessObjekt, tSaldo)

      ' Same test on the base amounts: Predpis 80 with Uhrada −80 passes, while Uhrada 90 fails.
      If Math.Abs(saldo.Predpis) < Math.Abs(saldo.Uhrada) Then
        Return False
      End If

      Return vysledok
    End Function

  End Class

  Public Class ValidaciaCmUhrady
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "CmUhrada"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Hodnota úhrady musi byť menšia ako predpisu"
      TypChyby = ErrorType.Information
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim vysledok = True
      Dim saldo = TryCast(BussinessObjekt, tSaldo)
      Return vysledok
    End Function

  End Class

  Public Class ValidaciaUhrady
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Uhrada"
    End Sub


    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Hodnota úhrady musi byť menšia ako predpisu"
      TypChyby = ErrorType.Information
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim vysledok = True
      Dim saldo = TryCast(BussinessObjekt, tSaldo)
      Return vysledok
    End Function
  End Class

End Class
