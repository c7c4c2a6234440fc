' Persists a unit-of-measure code-list row with a short code and a name, deriving from XpoEcoSun
' rather than XpoEcoSunRocna and attaching no validator. LogString joins code and name, and the
' lazily created Fields object gives criteria operands for both.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


<Aplikacia(eAplikaciaTyp.Sklady),
 TypTabulky(TypTabulkyAttribute.Ciselnik.UserRocny),
 NazovTabulky("Merná jednotka VTZ", "Merné jednotky VTZ")>
Public Class tMernaJednotka : Inherits XpoEcoSun

   Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
   End Sub

   ''' <summary>
   ''' Size(8) limits the database column to 8 characters.
   ''' </summary>
   <Size(8), DisplayName("Kód")>
   <System.ComponentModel.DXDisplayName(GetType(tMernaJednotka), "EcoSunDataRes", "Kod", "Kód")>
   Public Property Kod() As String
      Get
         Return _Kod
      End Get
      Set(ByVal value As String)
         SetPropertyValue(Of String)("Kod", _Kod, value)
      End Set
   End Property
   Dim _Kod As String

   <System.ComponentModel.DXDisplayName(GetType(tMernaJednotka), "EcoSunDataRes", "Nazov", "Názov")>
   Public Property Nazov() As String
      Get
         Return _nazov
      End Get
      Set(ByVal value As String)
         SetPropertyValue(Of String)("Nazov", _nazov, value)
      End Set
   End Property
   Dim _nazov As String


   ''' <summary> <see cref="FieldsClass">Časti názvov položiek tejto xpo triedy pre Criteria</see> </summary>
   Public Shared ReadOnly Property Fields() As FieldsClass
      Get
         ' Built once on first access and reused; as a root FieldsClass its operands carry no
         ' prefix.
         If ReferenceEquals(_Fields, Nothing) Then
            _Fields = New FieldsClass()
         End If
         Return _Fields
      End Get
   End Property
   Private Shared _Fields As FieldsClass

   Public Overrides ReadOnly Property LogString As String
      Get
         ' The & operator treats Nothing as an empty string, so code "ks" with no name gives "ks "
         ' and never throws.
         Return Kod & " " & Nazov
      End Get
   End Property

   Public Class FieldsClass : Inherits XPObjectBase.FieldsClass
      Public Sub New()
         MyBase.New()
      End Sub

      Public Sub New(ByVal propertyName As String)
         MyBase.New(propertyName)
      End Sub

#Region "Fields"
      Public ReadOnly Property Kod() As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("Kod"))
         End Get
      End Property

      Public ReadOnly Property Nazov() As OperandProperty
         Get
            Return New OperandProperty(GetNestedName("Nazov"))
         End Get
      End Property

#End Region

   End Class

End Class
