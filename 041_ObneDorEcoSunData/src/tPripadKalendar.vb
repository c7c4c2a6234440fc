' Defines a persisted XPO object for one calendar entry tied to a tPripad through the
' Pripad-Kalendar association. It holds a DatumOd/DatumDo range, an all-day flag, the integer
' codes TypSchodzky, StavSchodzky, Typ and Label, and the text PopisTypu. Every setter goes
' through SetPropertyValue so the unit of work tracks edits, and the constructor only forwards the
' session after casting it.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Data), NazovTabulkyAttribute("Kalendár prípadu", "Kalendár prípadu"), AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
Public Class tPripadKalendar
   Inherits XpoEcoSun


   ''' <summary>
   ''' The session must be a UnitOfWorkEcoSun or a subclass of it; CType on any other Session throws
   ''' InvalidCastException.
   ''' </summary>
   Public Sub New(session As DevExpress.Xpo.Session)
      MyBase.New(CType(session, UnitOfWorkEcoSun))
   End Sub

   ''' <summary>
   ''' Always empty, so these entries supply no descriptive text wherever LogString is read.
   ''' </summary>
   Public Overrides ReadOnly Property LogString As String
      Get
         Return String.Empty
      End Get
   End Property

   ''' <summary>
   ''' TypSchodzky, StavSchodzky, Typ and Label are plain Integers with no enum or check in this
   ''' class. Any value is stored as given, and its meaning is decided by the code that reads it.
   ''' </summary>
   Private _TypSchodzky As Integer
   <DXDisplayNameAttribute(GetType(tPripadKalendar), "EcoSunDataRes", "TypSchodzky", "Typ schôdzky")>
   Public Property TypSchodzky As Integer
      Get
         Return Me._TypSchodzky
      End Get
      Set(value As Integer)
         SetPropertyValue(Of Integer)("TypSchodzky", Me._TypSchodzky, value)
      End Set
   End Property

   Private _StavSchodzky As Integer
   <DXDisplayNameAttribute(GetType(tPripadKalendar), "EcoSunDataRes", "StavSchodzky", "Stav schôdzky")>
   Public Property StavSchodzky As Integer
      Get
         Return Me._StavSchodzky
      End Get
      Set(value As Integer)
         SetPropertyValue(Of Integer)("StavSchodzky", Me._StavSchodzky, value)
      End Set
   End Property

   Private _typ As Integer
   <DXDisplayNameAttribute(GetType(tPripadKalendar), "EcoSunDataRes", "Typ", "Typ")>
   Public Property Typ As Integer
      Get
         Return Me._typ
      End Get
      Set(value As Integer)
         SetPropertyValue(Of Integer)("Typ", Me._typ, value)
      End Set
   End Property

   Private _DatumOd As DateTime
   ''' <summary>
   ''' DatumOd and DatumDo are the only members of this class marked ShowInGrid.
   ''' </summary>
   <ObneDor.Fw.Data.ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tPripadKalendar), "EcoSunDataRes", "DatumOd", "Dátum od")>
   Public Property DatumOd As DateTime
      Get
         Return Me._DatumOd
      End Get
      Set(value As DateTime)
         SetPropertyValue(Of DateTime)("DatumOd", Me._DatumOd, value)
      End Set
   End Property

   Private _DatumDo As DateTime
   <ObneDor.Fw.Data.ShowInGrid(InGrid.Default)>
   <DXDisplayNameAttribute(GetType(tPripadKalendar), "EcoSunDataRes", "DatumDo", "Dátum do")>
   Public Property DatumDo As DateTime
      Get
         Return Me._DatumDo
      End Get
      Set(value As DateTime)
         SetPropertyValue(Of DateTime)("DatumDo", Me._DatumDo, value)
      End Set
   End Property

   Private _Pripad As tPripad
   ''' <summary>
   ''' This is one end of the XPO association Pripad-Kalendar. XPO pairs ends by this name, so it
   ''' must match the corresponding end on tPripad exactly.
   ''' </summary>
   <DXDisplayNameAttribute(GetType(tPripadKalendar), "EcoSunDataRes", "Pripad", "Prípad"), Association("Pripad-Kalendar")>
   Public Property Pripad As tPripad
      Get
         Return Me._Pripad
      End Get
      Set(value As tPripad)
         SetPropertyValue(Of tPripad)("Pripad", Me._Pripad, value)
      End Set
   End Property

   Private _popisTypu As String
   <DXDisplayNameAttribute(GetType(tPripadKalendar), "EcoSunDataRes", "PopisTypu", "Popis typu")>
   Public Property PopisTypu As String
      Get
         Return Me._popisTypu
      End Get
      Set(value As String)
         SetPropertyValue(Of String)("PopisTypu", Me._popisTypu, value)
      End Set
   End Property
   Private _Label As Integer
   <DXDisplayNameAttribute(GetType(tPripadKalendar), "EcoSunDataRes", "Label", "Label")>
   Public Property Label As Integer
      Get
         Return Me._Label
      End Get
      Set(value As Integer)
         SetPropertyValue(Of Integer)("Label", Me._Label, value)
      End Set
   End Property

   ''' <summary>
   ''' Stored independently of DatumOd and DatumDo; setting it does not change either date in this
   ''' class.
   ''' </summary>
   Private _CelyDen As Boolean
   <DXDisplayNameAttribute(GetType(tPripadKalendar), "EcoSunDataRes", "CelyDen", "Celý deň")>
   Public Property CelyDen As Boolean
      Get
         Return Me._CelyDen
      End Get
      Set(value As Boolean)
         SetPropertyValue(Of Boolean)("CelyDen", Me._CelyDen, value)
      End Set
   End Property

End Class
