' Registers two required-value rules for tSablonaMail objects with the validation framework. Init
' first runs the base initialisation, then adds the rule for Nazov and the rule for
' CestaNazovSuboru, each bound to this validator. On every check, each rule resets its message and
' Critical severity, casts the object to tSablonaMail, and fails when its property is empty.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tSablonaMailValidator
  Inherits ValidatorBase

  Public Overrides Sub Init()
    MyBase.Init()

    PridajPravidlo(New ValidaciaNazov, Me)
    PridajPravidlo(New ValidaciaSubor, Me)

  End Sub

  Public Sub New(lAplikaciaData As AplikaciaData)
    oAplikaciaData = lAplikaciaData
  End Sub


#Region "ValidacneClassy"

  Public Class ValidaciaNazov
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Nazov"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Názov musí byť zadaný"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      ' Restoring the message first means a change made during an earlier run never carries into
      ' this result.
      NastavDefaultChybu()

      ' CType throws InvalidCastException when any other type is passed, so this rule fits only
      ' tSablonaMail objects.
      Dim tmp As tSablonaMail = CType(BussinessObjekt, tSablonaMail)
      If tmp.Nazov.IsEmpty Then
        Return False
      End If

      Return True

    End Function

  End Class

  Public Class ValidaciaSubor
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "CestaNazovSuboru"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Šablóna musí byť zadaná"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      NastavDefaultChybu()

      Dim tmp As tSablonaMail = CType(BussinessObjekt, tSablonaMail)
      If tmp.CestaNazovSuboru.IsEmpty Then
        Return False
      End If

      Return True
    End Function

  End Class


#End Region

End Class
