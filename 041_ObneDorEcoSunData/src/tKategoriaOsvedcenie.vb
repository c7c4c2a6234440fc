' Defines a lookup entity for certificate categories, each with a name and a link to a certificate
' type. A validator is attached when the entity is constructed. TypOsvedcenia forms one end of an
' XPO association with tTypOsvedcenie.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Kategória osvedčenia", "Kategórie osvedčení"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ines)>
Public Class tKategoriaOsvedcenie
  Inherits XpoEcoSun

  Private _nazov As String
  Private _typOsvedcenia As tTypOsvedcenie

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
    ' The validator is built from the session's AplikaciaData and registered through
    ' ValidatorGlobal.PridajValidator, and the returned instance is passed to InitValidator.
    InitValidator(ValidatorGlobal.PridajValidator(New tKategoriaOsvedcenieValidator(session.AplikaciaData)))
  End Sub


  <DXDisplayName(GetType(tKategoriaOsvedcenie), "EcoSunDataRes", "Nazov", "Názov")>
  Public Property Nazov As String
    Get
      Return _nazov
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Nazov", _nazov, value)
    End Set
  End Property

  <DXDisplayName(GetType(tKategoriaOsvedcenie), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return Nazov
    End Get
  End Property

  ''' <summary>
  ''' XPO pairs this reference with the tTypOsvedcenie member that carries the same association
  ''' name.
  ''' </summary>
  <DXDisplayName(GetType(tTypOsvedcenie), "EcoSunDataRes", "TypOsvedcenia", "Typ osvedčenia"), Association("TypOsvedcenia-KategorieOsvedcenia")>
  Public Property TypOsvedcenia As tTypOsvedcenie
    Get
      Return _typOsvedcenia
    End Get
    Set(value As tTypOsvedcenie)
      SetPropertyValue(Of tTypOsvedcenie)("TypOsvedcenia", _typOsvedcenia, value)
    End Set
  End Property

End Class
