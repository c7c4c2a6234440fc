' Maps tUzivatelEcoSun into tUzivatel's table through ParentTable inheritance. Each construction
' creates a new tUzivatelValidator, registers it globally and attaches it.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Eco_Sun), MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable), TypTabulky(TypTabulkyAttribute.Ciselnik.Data), NazovTabulky("Užívateľ", "Užívatelia")>
Public Class tUzivatelEcoSun
  Inherits Fw.Data.tUzivatel

  Public Sub New(session As Session)
    MyBase.New(session)

    InitValidator(ValidatorGlobal.PridajValidator(New Fw.Data.tUzivatelValidator))
  End Sub

End Class
