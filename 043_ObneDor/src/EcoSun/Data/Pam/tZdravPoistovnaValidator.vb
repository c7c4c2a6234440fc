' Validates tZdravPoistovna records. Init registers one rule, ValidaciaKod, bound to the
' ZpKodPoistovne property. On each run the rule first rejects a null or empty code with a critical
' error. It then rejects a code that ValidaciaDuplicityStlpca reports as a duplicate, switching to
' the duplicate message. Otherwise it sets the error type to None and passes.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Public Class tZdravPoistovnaValidator
  Inherits ValidatorBase
  Public Overrides Sub Init()
    MyBase.Init()
    Me.PridajPravidlo(New ValidaciaKod, Me)
  End Sub

  Public Class ValidaciaKod
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = tZdravPoistovna.Fields.ZpKodPoistovne.PropertyName
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = My.Resources.Kód_nesmie_byť_prázdny
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      ' Resetting first means a duplicate message left from an earlier run cannot appear when the
      ' code is now empty.
      Me.NastavDefaultChybu()
      Dim lBo As tZdravPoistovna = CType(BussinessObjekt, tZdravPoistovna)

      If String.IsNullOrEmpty(lBo.ZpKodPoistovne) Then Return False

      If Not BussinessObjekt.ValidaciaDuplicityStlpca(tZdravPoistovna.Fields.ZpKodPoistovne.PropertyName) Then
        Sprava = My.Resources.Duplicitný_kód
        TypChyby = ErrorType.Critical
        Return False
      End If

      TypChyby = ErrorType.None
      Return True
    End Function
  End Class
End Class
End Namespace
