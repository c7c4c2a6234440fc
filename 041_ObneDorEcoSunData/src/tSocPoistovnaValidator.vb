''' <summary>
''' Validates a tSocPoistovna record. Init first runs the base Init, then registers a nested rule
''' that rejects an empty or duplicate Nazov, then required-field rules for seven further
''' properties.
''' </summary>
Public Class tSocPoistovnaValidator
  Inherits Fw.Data.ValidatorBase
  
  Public Class ValidaciaNazov
    Inherits Fw.Data.ValidacnePravidlo

    Public Sub New()
      MyBase.New()
      Me.PropertyName = "Nazov"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      MyBase.Sprava = My.Resources.Názov_nesmie_byť_prázdny
      Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      ' Each call resets the message and type to the empty-name defaults, because a previous
      ' duplicate failure leaves its own message set on this rule instance.
      Me.NastavDefaultChybu()

      Dim obj As tSocPoistovna = CType(BussinessObjekt, tSocPoistovna)

      ' Only Nothing or "" fails here, so a name made only of spaces goes on to the duplicate
      ' check.
      If String.IsNullOrEmpty(obj.Nazov) Then
        Return False
      End If

      If Not BussinessObjekt.ValidaciaDuplicityStlpca("Nazov", Nothing, False, Nothing) Then
        MyBase.Sprava = My.Resources.Duplicitný_názov
        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Return False
      End If

      ' On success TypChyby is set to None, replacing the Critical value set by the reset above.
      Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function
  End Class

  Overrides Sub Init()
    MyBase.Init()
    MyBase.PridajPravidlo(New ValidaciaNazov, Me)
    MyBase.PridajPravidlo(New Fw.Data.PovinnePolePravidlo("SpCisloPlatitela"), Me)
    MyBase.PridajPravidlo(New Fw.Data.PovinnePolePravidlo("ZodpovednaOsoba!"), Me)
    MyBase.PridajPravidlo(New Fw.Data.PovinnePolePravidlo("HlavnyUcet!"), Me)
    MyBase.PridajPravidlo(New Fw.Data.PovinnePolePravidlo("VariabilnySymbol"), Me)
    MyBase.PridajPravidlo(New Fw.Data.PovinnePolePravidlo("SpecifickySymbol"), Me)
    MyBase.PridajPravidlo(New Fw.Data.PovinnePolePravidlo("UlozenieVykazov"), Me)
    MyBase.PridajPravidlo(New Fw.Data.PovinnePolePravidlo("UlozenieOznameni"), Me)
  End Sub
End Class
