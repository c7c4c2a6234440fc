' A persistent item type derived from tPol that belongs to one tDokladPDF through the DokladPDF
' association. Assigning DokladPDF also copies the document into one of two private persistent
' fields, chosen by its runtime type. DokladPDFV and DokladPDFD read those fields back through
' persistent aliases. The inherited accessors DokladFenrevel and DokladFenrevelShop both route to
' DokladPDF, so every view of the parent document reads the same reference.
Imports ObneDor.Fw
Imports ObneDor.Fw.Data

<Aplikacia(Base.eAplikaciaTyp.EcoSun), NazovTabulky("Položka PDF", "Položky PDF")>
Public Class tPolPDF
  Inherits tPol

  <DevExpress.Xpo.Persistent("DokladPDFV")>
  Private _DokladPDFV As tDokladPDFV
  <DevExpress.Xpo.Persistent("DokladPDFD")>
  Private _DokladPDFD As tDokladPDFD

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Does nothing, and ObalPolozkaBase always returns Nothing, so this item never reports a base
  ''' item through these members.
  ''' </summary>
  Public Overrides Sub SetObalPolozkaBase(lObalPolozkaBase As tPol)
    'viem datovo mat obsluzene obal polozky v Pdf
  End Sub

  Public Overrides ReadOnly Property ObalPolozkaBase() As tPol
    Get
      Return Nothing
    End Get
  End Property

  <DXDisplayName(GetType(tPolPDF), "EcoSunDataRes", "ColnySadzobnik"), Prepojenie("", False, 0, False, False)>
  <HromadnaZmenaPovolena()>
  Public Property ColnySadzobnik As tColnySadzobnik

  <XE.Association("polPDF-dokladPDF"), XmlMapper.XmlMapperKey(XmlMapper.eXmlMap.ID, "positions"), Prepojenie("", False, 0, True, True)>
  Public Property DokladPDF() As tDokladPDF
    Get
      Return GetPropertyValue(Of tDokladPDF)(NameOf(DokladPDF))
    End Get
    Set(ByVal value As tDokladPDF)
      SetPropertyValue(Of tDokladPDF)(NameOf(DokladPDF), value)


      ' Skipped while XPO is loading the object, because the typed fields then receive their own
      ' stored values. A Nothing value leaves both typed fields unchanged.
      If Not IsLoading AndAlso value IsNot Nothing Then
        If TypeOf value Is tDokladPDFV Then
          _DokladPDFV = value
        End If
        If TypeOf value Is tDokladPDFD Then
          _DokladPDFD = value
        End If
      End If
    End Set
  End Property

  <XE.PersistentAlias("_DokladPDFV")>
  Public ReadOnly Property DokladPDFV As tDokladPDFV
    Get
      Return EvaluateAlias("DokladPDFV")
    End Get
  End Property

  <XE.PersistentAlias("_DokladPDFD")>
  Public ReadOnly Property DokladPDFD As tDokladPDFD
    Get
      Return EvaluateAlias("DokladPDFD")
    End Get
  End Property

  Public Overrides Sub SetDokladFenrevel(lDokladFenrevel As tDoklad)
    ' For a non-null argument that is not a tDokladPDF, CType throws InvalidCastException.
    SetDokladValue(NameOf(DokladFenrevel), DokladPDF, CType(lDokladFenrevel, tDokladPDF))
  End Sub

  Public Overrides ReadOnly Property DokladFenrevel As tDoklad
    Get
      Return DokladPDF
    End Get
  End Property

  Public Overrides Sub SetDokladFenrevelShop(lDokladFenrevelShop As tDokladFenrevelShop)
    SetDokladValue(NameOf(DokladFenrevelShop), DokladPDF, CType(lDokladFenrevelShop, tDokladPDF))
  End Sub

  Public Overrides ReadOnly Property DokladFenrevelShop() As tDokladFenrevelShop
    Get
      Return DokladPDF
    End Get
  End Property

End Class
