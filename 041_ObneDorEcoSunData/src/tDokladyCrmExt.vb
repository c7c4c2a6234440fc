' Concrete CRM document type with no extra columns, stored in the tDokladyCrm table through
' ParentTable mapping, adding only shared form slots and the session constructor.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunCRM)>
<MapInheritance(MapInheritanceType.ParentTable)>
<NazovTabulky("DokladyCrmExt", "DokladyCrmExt")>
Public Class tDokladyCrmExt
  Inherits tDokladyCrm

  <NonPersistent>
  Public Shared EditForm As System.Type
  <NonPersistent>
  Public Shared GridForm As System.Type

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

End Class
