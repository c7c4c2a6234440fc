' Keeps a user's period-selection settings in a small XML file named after the caller and turns
' them into a from/to period range on a shared parameter object. Nacitaj opens the file through
' XPO and loads or creates a single tObdobiePU record, seeding it from the form's current
' application period. The form edits that record, NastavParametreObdobia copies the chosen range
' into oParamObjekt, and Uloz writes the record back. dispose releases the collection, unit of
' work and data layer; a later Nacitaj reopens the file.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
  ''' <summary>
  ''' One instance serves one form and one settings file; the data layer and unit of work are
  ''' created on first use, not in the constructor.
  ''' </summary>
  Public Class VyberObdobiePUHelper

    Private oForm As Fw.Win.bXtraForm  'zobrazi sa nan znova aktualny stav
    Private Poradie As Integer ' je to hodnota ktora vracia Vyber Systemovej PU
    Private nazovSuboru As String ' jedinecny nazov tabuliky XML napr VybPU, VybMaj a pod.
    Public otObdobiePU As tObdobiePU 'objekt ktory sa v formulari vyplna a z tohto sa menia parametre v Uow
    ''' <summary>
    ''' Opened lazily by InicializujData and disposed last, because the unit of work depends on it.
    ''' </summary>
    Private xmlDataLayer As DevExpress.Xpo.IDataLayer
    Private xmlUow As DevExpress.Xpo.UnitOfWork
    Private xpcoll As DevExpress.Xpo.XPCollection(Of tObdobiePU)
    ''' <summary>
    ''' Receives ObdobieOd and ObdobieDo in NastavParametreObdobia; if it is Nothing, that method
    ''' does nothing.
    ''' </summary>
    Public oParamObjekt As Fw.Data.ParametreObdobiaPreUow
    Private _dataSource As Object
    Public typZobrazenieDennika As Integer

    ''' <summary>
    ''' Creates each object only if it is missing, so repeated Nacitaj calls reuse the same file and
    ''' session.
    ''' </summary>
    Public Sub InicializujData()
      If xmlDataLayer Is Nothing Then
        xmlDataLayer = GetXmlDataLayer()
      End If
      If xmlUow Is Nothing Then
        xmlUow = New DevExpress.Xpo.UnitOfWork(xmlDataLayer)
      End If

    End Sub

    ''' <summary>
    ''' Only stores references; the XML file is not touched until Nacitaj.
    ''' </summary>
    Public Sub New(lform As bXtraForm, lParamObjekt As Fw.Data.ParametreObdobiaPreUow, lnazovSuboru As String)
      nazovSuboru = lnazovSuboru
      oForm = lform
      oParamObjekt = lParamObjekt
    End Sub

    ''' <summary>
    ''' Disposes in reverse order of creation and clears each field, so InicializujData can build
    ''' fresh ones afterwards.
    ''' </summary>
    Public Sub dispose()
      If xpcoll IsNot Nothing Then
        xpcoll.Dispose()
        xpcoll = Nothing
      End If

      If xmlUow IsNot Nothing Then
        xmlUow.Dispose()
        xmlUow = Nothing
      End If

      If xmlDataLayer IsNot Nothing Then
        xmlDataLayer.Dispose()
        xmlDataLayer = Nothing
      End If
    End Sub

    ''' <summary>
    ''' Needs a loaded record, which Nacitaj provides; until then otObdobiePU is Nothing and nothing
    ''' is written.
    ''' </summary>
    Public Sub NastavParametreObdobia()

      If oParamObjekt IsNot Nothing Then
        If otObdobiePU IsNot Nothing Then
          Dim tmp As tObdobiePU = otObdobiePU
          ' Picks the period pair by range type. For example, with ObdobieODDO, ObdobieOD "3" and
          ' ObdobieDO "6", the result is ObdobieOd = 3 and ObdobieDo = 6. CInt throws if the
          ' stored text is not numeric.
          If tmp.RozsahObdobi = tObdobiePU.eRozsahObdobi.AktualneObdobie Then
            oParamObjekt.ObdobieOd = CInt(tmp.AktObdobie)
            oParamObjekt.ObdobieDo = CInt(tmp.AktObdobie)
          ElseIf tmp.RozsahObdobi = tObdobiePU.eRozsahObdobi.VybraneObdobie Then
            oParamObjekt.ObdobieOd = CInt(tmp.VybrObdobie)
            oParamObjekt.ObdobieDo = CInt(tmp.VybrObdobie)
          ElseIf tmp.RozsahObdobi = tObdobiePU.eRozsahObdobi.ObdobieODDO Then
            oParamObjekt.ObdobieOd = CInt(tmp.ObdobieOD)
            oParamObjekt.ObdobieDo = CInt(tmp.ObdobieDO)
          End If
        End If
      End If

    End Sub

    Private Function FavoritesSubor() As String
      ' The file sits in the folder given by the form's LayNew.CestaZDatProstr, for example
      ' <folder>\VybPU.xml.
      Dim str As String = System.IO.Path.Combine(oForm.LayNew.CestaZDatProstr, String.Format("{0}.xml", Me.nazovSuboru))
      Return str
    End Function

    Private Function GetXmlDataLayer() As DevExpress.Xpo.IDataLayer
      ' DatabaseAndSchema lets XPO create the XML file and its schema when they do not exist yet.
      Dim retVal As DevExpress.Xpo.IDataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(String.Format("XpoProvider=XmlDataSet;Data Source={0}", FavoritesSubor()), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
      Return retVal
    End Function

    ''' <summary>
    ''' Requires Nacitaj or InicializujData first, since xmlUow is created there.
    ''' </summary>
    Public Sub Uloz()
      xmlUow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Loads the saved settings or builds defaults, then refreshes the current-period values that
    ''' are not stored in the file.
    ''' </summary>
    Public Sub Nacitaj()
      InicializujData()
      xpcoll = New DevExpress.Xpo.XPCollection(Of tObdobiePU)(xmlUow)
      ' Only the first stored record is used, so the file acts as a single settings row.
      If xpcoll.Count > 0 Then
        otObdobiePU = xpcoll(0)
      Else
        ' A new record is bound to xmlUow, so Uloz persists it. It starts on the current period,
        ' with the selected and from/to periods all equal to it.
        otObdobiePU = New tObdobiePU(xmlUow)
        otObdobiePU.RozsahObdobi = tObdobiePU.eRozsahObdobi.AktualneObdobie
        otObdobiePU.VybrObdobie = CStr(oForm.AplikaciaData.ROT.Obdobie)
        ' For a calendar year the year is Rok. Otherwise it is the year of the current period's
        ' start date, which can differ from the year the fiscal year is labelled with.
        If oForm.AplikaciaData.ROT.AppRok.JeKalendarny Then
          otObdobiePU.VybrRok = CInt(oForm.AplikaciaData.ROT.AppRok.Rok)
        Else
          otObdobiePU.VybrRok = oForm.AplikaciaData.ROT.AppRok.ZaciatokObdobia(oForm.AplikaciaData.ROT.Obdobie).Year
        End If
        otObdobiePU.ObdobieOD = CStr(oForm.AplikaciaData.ROT.Obdobie)
        otObdobiePU.ObdobieDO = CStr(oForm.AplikaciaData.ROT.Obdobie)
      End If
      ' Runs for loaded records too, because AktObdobie and AktRok are non-persistent and are
      ' always empty after loading.
      otObdobiePU.AktObdobie = CStr(oForm.AplikaciaData.ROT.Obdobie)
      If oForm.AplikaciaData.ROT.AppRok.JeKalendarny Then
        otObdobiePU.AktRok = CInt(oForm.AplikaciaData.ROT.AppRok.Rok)
      Else
        otObdobiePU.AktRok = oForm.AplikaciaData.ROT.AppRok.ZaciatokObdobia(oForm.AplikaciaData.ROT.Obdobie).Year
      End If
    End Sub
  End Class

  ''' <summary>
  ''' With deferred deletion off, deleting a record removes it from the XML instead of only marking
  ''' it.
  ''' </summary>
  <DevExpress.Xpo.DeferredDeletion(False)>
  Public Class tObdobiePU
    Inherits DevExpress.Xpo.XPObject

    ''' <summary>
    ''' XPO builds loaded instances through this session constructor.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
      MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The Description texts are display labels; the numeric values are what gets stored.
    ''' </summary>
    Public Enum eRozsahDokladov
      <System.ComponentModel.Description("Len zaúčtované doklady")>
      LenZauctovane = 1
      <System.ComponentModel.Description("Všetky doklady (aj nezaúčtované)")>
      VybraneObdobie = 0
    End Enum

    ''' <summary>
    ''' Drives which properties NastavParametreObdobia reads; 0 is the default for a fresh record.
    ''' </summary>
    Public Enum eRozsahObdobi
      <System.ComponentModel.Description("Aktuálne obdobie")>
      AktualneObdobie = 0
      <System.ComponentModel.Description("Vybrané obdobie")>
      VybraneObdobie = 1
      <System.ComponentModel.Description("Za obdobie OD-DO")>
      ObdobieODDO = 2
    End Enum

    Dim _RozsahDokladov As eRozsahDokladov
    Public Property RozsahDokladov() As eRozsahDokladov
      Get
        Return _RozsahDokladov
      End Get
      Set(ByVal value As eRozsahDokladov)
        _RozsahDokladov = value
      End Set
    End Property

    Dim _RozsahObdobi As eRozsahObdobi
    Public Property RozsahObdobi() As eRozsahObdobi
      Get
        Return _RozsahObdobi
      End Get
      Set(ByVal value As eRozsahObdobi)
        _RozsahObdobi = value
      End Set
    End Property

    Dim _ZobrazitLenVybranuMenu As Boolean
    Public Property ZobrazitLenVybranuMenu() As Boolean
      Get
        Return _ZobrazitLenVybranuMenu
      End Get
      Set(ByVal value As Boolean)
        _ZobrazitLenVybranuMenu = value
      End Set
    End Property

    Dim _VybranaMenaOid As Guid
    Public Property VybranaMenaOid() As Guid
      Get
        Return _VybranaMenaOid
      End Get
      Set(ByVal value As Guid)
        _VybranaMenaOid = value
      End Set
    End Property

    Dim _VybranaAgenda As ObneDor.EcoSun.Data.eDennikAgenda
    Public Property VybranaAgenda() As ObneDor.EcoSun.Data.eDennikAgenda
      Get
        Return _VybranaAgenda
      End Get
      Set(ByVal value As ObneDor.EcoSun.Data.eDennikAgenda)
        _VybranaAgenda = value
      End Set
    End Property

    Dim _ZobrazitLenVybranuAgendu As Boolean
    Public Property ZobrazitLenVybranuAgendu() As Boolean
      Get
        Return _ZobrazitLenVybranuAgendu
      End Get
      Set(ByVal value As Boolean)
        _ZobrazitLenVybranuAgendu = value
      End Set
    End Property

    Dim _LenUctysObratom As Boolean
    Public Property LenUctysObratom() As Boolean
      Get
        Return _LenUctysObratom
      End Get
      Set(ByVal value As Boolean)
        _LenUctysObratom = value
      End Set
    End Property

    Dim _ZapnutRozsZvyrZaznamov As Boolean
    Public Property ZapnutRozsZvyrZaznamov() As Boolean
      Get
        Return _ZapnutRozsZvyrZaznamov
      End Get
      Set(ByVal value As Boolean)
        _ZapnutRozsZvyrZaznamov = value
      End Set
    End Property

    Dim _ZobrazFormPriVstupe As Boolean
    Public Property ZobrazFormPriVstupe() As Boolean
      Get
        Return _ZobrazFormPriVstupe
      End Get
      Set(ByVal value As Boolean)
        _ZobrazFormPriVstupe = value
      End Set
    End Property

    ''' <summary>
    ''' Set only from the application year; NastavParametreObdobia ignores years and passes periods
    ''' only.
    ''' </summary>
    Dim _VybrRok As Integer
    Public Property VybrRok() As Integer
      Get
        Return _VybrRok
      End Get
      Set(ByVal value As Integer)
        _VybrRok = value
      End Set
    End Property

    ''' <summary>
    ''' Periods are stored as text and converted with CInt when parameters are set.
    ''' </summary>
    Dim _VybrObdobie As String
    Public Property VybrObdobie() As String
      Get
        Return _VybrObdobie
      End Get
      Set(ByVal value As String)
        _VybrObdobie = value
      End Set
    End Property

    Dim _AktRok As Integer
    ''' <summary>
    ''' Not saved, so Nacitaj must fill it on every load.
    ''' </summary>
    <DevExpress.Xpo.NonPersistent()>
    Public Property AktRok() As Integer
      Get
        Return _AktRok
      End Get
      Set(ByVal value As Integer)
        _AktRok = value
      End Set
    End Property

    Dim _AktObdobie As String
    <DevExpress.Xpo.NonPersistent()>
    Public Property AktObdobie() As String
      Get
        Return _AktObdobie
      End Get
      Set(ByVal value As String)
        _AktObdobie = value
      End Set
    End Property

    ''' <summary>
    ''' Used only in the ObdobieODDO case; the code does not check that OD is not later than DO.
    ''' </summary>
    Dim _ObdobieOD As String
    Public Property ObdobieOD() As String
      Get
        Return _ObdobieOD
      End Get
      Set(ByVal value As String)
        _ObdobieOD = value
      End Set
    End Property

    Dim _ObdobieDO As String
    Public Property ObdobieDO() As String
      Get
        Return _ObdobieDO
      End Get
      Set(ByVal value As String)
        _ObdobieDO = value
      End Set
    End Property

  End Class

End Namespace
