' Declares tLicencie, which adds no members and only passes its UnitOfWorkEcoSun session to
' tLicencieBase.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Vsetky), NazovTabulky("Licencie", "Licencie"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tLicencie
    Inherits tLicencieBase


#Region " construktor "

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

#End Region


End Class
