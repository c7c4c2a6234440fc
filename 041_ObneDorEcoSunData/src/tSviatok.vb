' Lookup table of holidays, each holding a date, a description, a type, and a year and month
' stored as separate integers. The description serves as log text. The constructor only passes the
' unit of work to the base, and no validator is attached.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikORM)>
<NazovTabulky("Sviatok", "Sviatky")>
<Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tSviatok
 Inherits XpoEcoSun

 Public Sub New(session As UnitOfWorkEcoSun)
  MyBase.New(session)
 End Sub


 Private _obdobieRok As Integer
 Private _obdobieMesiac As Integer
 Private _datumSviatku As Date
 Private _popisSviatku As String
 Private _typSviatku As String

 ''' <summary>
 ''' Year and month are stored on their own; nothing in this class derives them from DatumSviatku.
 ''' </summary>
 <Size(4)>
 <DXDisplayName(GetType(tSviatok), "EcoSunDataRes", NameOf(ObdobieRok), "Rok")>
 Public Property ObdobieRok As Integer
  Get
   Return _obdobieRok
  End Get
  Set(value As Integer)
   SetPropertyValue(Of Integer)(NameOf(ObdobieRok), _obdobieRok, value)
  End Set
 End Property

 <Size(2)>
 <DXDisplayName(GetType(tSviatok), "EcoSunDataRes", NameOf(ObdobieMesiac), "Mesiac")>
 Public Property ObdobieMesiac As Integer
  Get
   Return _obdobieMesiac
  End Get
  Set(value As Integer)
   SetPropertyValue(Of Integer)(NameOf(ObdobieMesiac), _obdobieMesiac, value)
  End Set
 End Property

 ''' <summary>
 ''' The holiday's calendar date, kept apart from the ObdobieRok and ObdobieMesiac fields above.
 ''' </summary>
 <DXDisplayName(GetType(tSviatok), "EcoSunDataRes", NameOf(DatumSviatku), "Dátum sviatku")>
 Public Property DatumSviatku As Date
  Get
   Return _datumSviatku
  End Get
  Set(value As Date)
   SetPropertyValue(Of Date)(NameOf(DatumSviatku), _datumSviatku, value)
  End Set
 End Property

 <DXDisplayName(GetType(tSviatok), "EcoSunDataRes", NameOf(PopisSviatku), "Popis sviatku")>
 Public Property PopisSviatku As String
  Get
   Return _popisSviatku
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(PopisSviatku), _popisSviatku, value)
  End Set
 End Property

 <DXDisplayName(GetType(tSviatok), "EcoSunDataRes", NameOf(TypSviatku), "Typ sviatku")>
 Public Property TypSviatku As String
  Get
   Return _typSviatku
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(TypSviatku), _typSviatku, value)
  End Set
 End Property

 ''' <summary>
 ''' The description, not the date, identifies the holiday in log text.
 ''' </summary>
 Public Overrides ReadOnly Property LogString As String
  Get
   Return PopisSviatku
  End Get
 End Property


End Class
