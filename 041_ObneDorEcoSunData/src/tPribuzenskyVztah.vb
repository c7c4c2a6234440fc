' Lookup table of family relationships, each with a code of up to two characters and a name of up
' to thirty. The name serves as the record's log text. The constructor only passes the unit of
' work to the base, and no validator is attached.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikORM)>
<NazovTabulky("Príbuzenský vzťah", "Príbuzenské vzťahy")>
Public Class tPribuzenskyVztah
 Inherits XpoEcoSun

 Public Sub New(session As UnitOfWorkEcoSun)
  MyBase.New(session)
 End Sub


 Private _pribuzenskyVztahKod As String
 Private _pribuzenskyVztah As String

 <Size(2)>
 <ShowInGrid(InGrid.Visible)>
 <DXDisplayName(GetType(tPribuzenskyVztah), "EcoSunDataRes", NameOf(PribuzenskyVztahKod), "Príbuzenský vzťah - kód")>
 Public Property PribuzenskyVztahKod As String
  Get
   Return _pribuzenskyVztahKod
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(PribuzenskyVztahKod), _pribuzenskyVztahKod, value)
  End Set
 End Property

 <Size(30)>
 <ShowInGrid(InGrid.Visible)>
 <DXDisplayName(GetType(tPribuzenskyVztah), "EcoSunDataRes", NameOf(PribuzenskyVztah), "Príbuzenský vzťah")>
 Public Property PribuzenskyVztah As String
  Get
   Return _pribuzenskyVztah
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(PribuzenskyVztah), _pribuzenskyVztah, value)
  End Set
 End Property

 ''' <summary>
 ''' The name, not the code, identifies the record in log text.
 ''' </summary>
 Public Overrides ReadOnly Property LogString As String
  Get
   Return PribuzenskyVztah
  End Get
 End Property


End Class
