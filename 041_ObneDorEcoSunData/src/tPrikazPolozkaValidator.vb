' Validation rules for tPrikazPolozka records, plugged into the framework's ValidatorBase. Init
' registers five rules, each bound through its PropertyName to one field. Every rule's Validacia
' first calls NastavDefaultChybu to reset Sprava and TypChyby, then sets TypChyby to Critical and
' returns False on failure, or sets it to None and returns True on success. NovyZaznam fills in
' numbering and currency for a new item, using the application data stored by the constructor.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tPrikazPolozkaValidator
  Inherits ValidatorBase

  Public Overrides Sub Init()
    MyBase.Init()
    PridajPravidlo(New ValidaciaCiastka, Me)
    PridajPravidlo(New ValidaciaKS, Me)
    PridajPravidlo(New ValidaciaVS, Me)
    PridajPravidlo(New ValidaciaBankUcet, Me)
    PridajPravidlo(New ValidaciaDatum, Me)
  End Sub

  Public Overrides Function NovyZaznam(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
    Dim lPrikazPolozka As tPrikazPolozka = BussinessObjekt
    ' Numbers the item after its header's current count: a header with PocetPoloziek 3 gives Cislo
    ' 4, and an item with no header gets 1.
    If (lPrikazPolozka.PrikazHlavicka IsNot Nothing) Then
      lPrikazPolozka.Cislo = lPrikazPolozka.PrikazHlavicka.PocetPoloziek + 1
    Else
      lPrikazPolozka.Cislo = 1
    End If

    ' Defaults Mena to the global domestic currency looked up by its Oid; either cast throws
    ' InvalidCastException if the session is not a UnitOfWorkSun or the application data is not an
    ' AplikaciaDataEcosun.
    lPrikazPolozka.Mena = CType(lPrikazPolozka.Session, UnitOfWorkSun).GetObjectByOid(Of tMena)(CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena)

    Return MyBase.NovyZaznam(BussinessObjekt)
  End Function

  Public Sub New(ByVal lAplikaciaData As Fw.Data.AplikaciaData)
    ' Must run before NovyZaznam, which reads oAplikaciaData to find the currency.
    oAplikaciaData = lAplikaciaData
  End Sub

  Public Class ValidaciaCiastka
    Inherits ValidacnePravidlo

    Sub New()
      PropertyName = "Ciastka"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = My.Resources.Resources.Pro_tPrikazPolozkaValidator_CiastkaMusiBytVacsiaAko0
      TypChyby = ErrorType.Warning
    End Sub

    ''' <summary>
    ''' The default severity is Warning, but a failed check raises it to Critical; zero and negative
    ''' amounts fail, so 0 fails while 0.01 passes.
    ''' </summary>
    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lPrikazPolozka As tPrikazPolozka = BussinessObjekt
      If lPrikazPolozka.Ciastka <= 0 Then
        TypChyby = ErrorType.Critical
        Return False
      End If
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function
  End Class

  Public Class ValidaciaKS
    Inherits ValidacnePravidlo

    Sub New()
      PropertyName = "KonstantnySymbol"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = My.Resources.Resources.Pro_tPrikazPolozkaValidator_KonstantnySymbolMusiBytZadany
      TypChyby = ErrorType.Warning
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lPrikazPolozka As tPrikazPolozka = BussinessObjekt
      ' IsNullOrEmpty rejects only Nothing and an empty string, so a symbol made only of spaces
      ' passes; ValidaciaVS applies the same test to VariabilnySymbol.
      If String.IsNullOrEmpty(lPrikazPolozka.KonstantnySymbol) Then
        TypChyby = ErrorType.Critical
        Return False
      End If
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function
  End Class

  Public Class ValidaciaVS
    Inherits ValidacnePravidlo

    Sub New()
      PropertyName = "VariabilnySymbol"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = My.Resources.Resources.Pro_tPrikazPolozkaValidator_VariabilnySymbolMusiBytZadany
      TypChyby = ErrorType.Warning
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lPrikazPolozka As tPrikazPolozka = BussinessObjekt
      If String.IsNullOrEmpty(lPrikazPolozka.VariabilnySymbol) Then
        TypChyby = ErrorType.Critical
        Return False
      End If
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function
  End Class

  Public Class ValidaciaBankUcet
    Inherits ValidacnePravidlo

    Sub New()
      PropertyName = "BankovyUcetKam!"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = My.Resources.Resources.Pro_tPrikazHlavickaValidator_IBANMusiBytZadany
      TypChyby = ErrorType.Warning
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lPrikazPolozka As tPrikazPolozka = BussinessObjekt
      ' Two failures share one message: no linked account at all, or an account whose IBAN fails
      ' DataSpolFun.MaHodnotu. The null check must come first, because the second check reads IBAN
      ' through the reference.
      If lPrikazPolozka.BankovyUcetKam Is Nothing Then
        TypChyby = ErrorType.Critical
        Return False
      End If

      If (Not DataSpolFun.MaHodnotu(lPrikazPolozka.BankovyUcetKam.IBAN)) Then
        TypChyby = ErrorType.Critical
        Sprava = My.Resources.Resources.Pro_tPrikazHlavickaValidator_IBANMusiBytZadany
        Return False
      End If

      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function
  End Class

  Public Class ValidaciaDatum
    Inherits ValidacnePravidlo

    Sub New()
      PropertyName = "Datum"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = My.Resources.Resources.Pro_tDennyPlanValidator_DatumNesmieBytPrazdny
      TypChyby = ErrorType.Critical
    End Sub

    ''' <summary>
    ''' Replaces a Datum equal to #12:00:00 AM#, the Date default of 1 January 0001 at midnight,
    ''' with Now, which also carries the current time of day.
    ''' </summary>
    Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor)
      MyBase.NastavDefaultHodnotu(BussinessObjekt)
      Dim lPrikazPolozka As tPrikazPolozka = BussinessObjekt
      If lPrikazPolozka.Datum.Equals(DBNull.Value) _
          Or Not IsDate(lPrikazPolozka.Datum) Or lPrikazPolozka.Datum = #12:00:00 AM# Then
        lPrikazPolozka.Datum = Now
      End If
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      ' Outside edit mode the date is accepted without any check.
      If Not BussinessObjekt.EditMod Then Return True
      Dim lPrikazPolozka As tPrikazPolozka = BussinessObjekt
      Dim lValid As Boolean = True
      NastavDefaultChybu()
      ' Uses the same test as NastavDefaultHodnotu, so a date still at the default fails as
      ' Critical unless the default-value step ran first.
      If lPrikazPolozka.Datum.Equals(DBNull.Value) _
          Or Not IsDate(lPrikazPolozka.Datum) Or lPrikazPolozka.Datum = #12:00:00 AM# Then
        TypChyby = ErrorType.Critical
        lValid = False
      Else
        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
        lValid = True
      End If
      Return lValid
    End Function
  End Class

End Class
