' Keeps per-visitor state for the web application in the ASP.NET session. One SessionEcoSun is
' created on first use of Aktualna and then reused, and it builds the user, the data layer, the
' skin and font preferences and a cached mobile-browser check only when they are first read. Skiny
' stores skin and font choices as list positions and saves or loads them through NastaveniaWeb, in
' a per-user, per-device XML file under App_Data, only for a logged-in user. Spolfun finds the
' grid edit-form container that encloses a control. SpravaAspGridColumns rebuilds a grid's columns
' from a stored column list for a persistent type.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering

Namespace EcoSun.Web
  Public Class SessionEcoSun
    ''' <summary>
    ''' Session key under which the single instance is stored; only Aktualna reads and writes it.
    ''' </summary>
    Private Const constSessionEcoSun = "__SessionEcoSun__"

    ''' <summary>
    ''' Private, so Aktualna is the only place an instance is created.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Aktualna As SessionEcoSun
      Get
        ' Nothing on a session's first request; the new object is stored, so later requests in the
        ' same session get the same instance. Needs a current HttpContext with session state.
        Dim lSession As SessionEcoSun = System.Web.HttpContext.Current.Session(constSessionEcoSun)
        If lSession Is Nothing Then
          lSession = New SessionEcoSun
          System.Web.HttpContext.Current.Session(constSessionEcoSun) = lSession
        End If
        Return lSession
      End Get
    End Property

    Private _uzivatelWeb As UzivatelWeb
    Public ReadOnly Property UzivatelWeb As UzivatelWeb
      Get
        ' Created on first access and kept for the rest of the session.
        If _uzivatelWeb Is Nothing Then _uzivatelWeb = New UzivatelWeb
        Return _uzivatelWeb
      End Get

    End Property

    Private _aplikaciaData As AplikaciaDataEcosun

    ''' <summary>
    ''' Shared, so it holds one value for the whole application, not per session; each session that
    ''' builds its data layer overwrites it.
    ''' </summary>
    Public Shared NazovDatabazy As String = ""

    ''' <summary>
    ''' Vracia Dátový layer. Výhoda je v tom, že rovnaký dátový layer je v rámci celého session, takže Spájanie vnútorných kolekcií nemá ak to riešiť
    ''' </summary>
    ''' <value>
    ''' </value>
    Public ReadOnly Property AplikaciaData As AplikaciaDataEcosun
      Get
        ' Built once per session from the application root (MapPath("~")) and a new
        ' SpolocneAppDataEcoSun, then given the WebXpoHelper data layer as default before it is
        ' returned.
        If _aplikaciaData Is Nothing Then
          _aplikaciaData = New AplikaciaDataEcosun(eAplikaciaTyp.VenueOrganizerWeb, System.Web.HttpContext.Current.Server.MapPath("~"), New SpolocneAppDataEcoSun)
          _aplikaciaData.NastavDefaultDataLayerSun(WebXpoHelper.DataLayer(_aplikaciaData))
          Dim loInicialized As Boolean = _aplikaciaData.Nastavenia.IsInicialized
          NazovDatabazy = WebXpoHelper.NazovDatabazy
        End If
        Return _aplikaciaData
      End Get
    End Property

    Private _skin As Skiny
    Public ReadOnly Property Skin As Skiny
      Get
        If _skin Is Nothing Then _skin = New Skiny
        Return _skin
      End Get

    End Property

    Private _jeMobilnyBrowser As Boolean
    ''' <summary>
    ''' A separate flag is needed because False is a valid cached result; without it a desktop
    ''' browser would be re-detected on every read.
    ''' </summary>
    Private _jeMobilnyBrowserNacitane As Boolean = False
    Public ReadOnly Property JeMobilnyBrowser As Boolean
      Get
        If Not _jeMobilnyBrowserNacitane Then
          ' Detection uses the request current at first access and the result is kept for the
          ' session.
          _jeMobilnyBrowser = JeMobilnyBrowserFunc()
          _jeMobilnyBrowserNacitane = True
        End If
        Return _jeMobilnyBrowser
      End Get
    End Property


    Private _IP As String
    Public Property IP() As String
      Get
        Return _IP
      End Get
      Set(ByVal value As String)
        _IP = value
      End Set
    End Property

    Private _demo As Boolean
    Public Property Demo() As Boolean
      Get
        Return _demo
      End Get
      Set(ByVal value As Boolean)
        _demo = value
      End Set
    End Property


    Private _pravnik As Boolean
    Public Property Pravnik() As Boolean
      Get
        Return _pravnik
      End Get
      Set(ByVal value As Boolean)
        _pravnik = value
      End Set
    End Property

    ''' <summary>
    ''' Picks NovyText when Pravnik is True, otherwise OriginalText; e.g. ("A", "B") gives "B" in a
    ''' Pravnik session and "A" otherwise.
    ''' </summary>
    Public Function DajTextPravnik(OriginalText As String, NovyText As String) As String

      If Pravnik Then
        Return NovyText
      Else
        Return OriginalText
      End If

    End Function


    'Na základe http requestu zistí, či ide o mobilné zariadenie, alebo nie
    'http://detectmobilebrowsers.com/
    Private Function JeMobilnyBrowserFunc() As Boolean
      ' Returns True on the first check that matches: browser capabilities, a WAP profile header,
      ' an Accept header containing "wap", then the user-agent list.
      Dim loContext As System.Web.HttpContext = System.Web.HttpContext.Current

      If loContext.Request.Browser.IsMobileDevice() Then
        Return True
      End If
      If Not loContext.Request.ServerVariables("HTTP_X_WAP_PROFILE") Is Nothing Then
        Return True
      End If


      If Not loContext.Request.ServerVariables("HTTP_ACCEPT") Is Nothing AndAlso loContext.Request.ServerVariables("HTTP_ACCEPT").ToLower().Contains("wap") Then
        Return True
      End If
      If Not loContext.Request.ServerVariables("HTTP_USER_AGENT") Is Nothing Then
        ' New String(65) gives 66 slots, indices 0 to 65, all filled below.
        Dim uaList As String() = New String(65) {}
        uaList(0) = "midp"
        uaList(1) = "j2me"
        uaList(2) = "avant"
        uaList(3) = "docomo"
        uaList(4) = "novarra"
        uaList(5) = "palmos"
        uaList(6) = "palmsource"
        uaList(7) = "240x320"
        uaList(8) = "opwv"
        uaList(9) = "chtml"
        uaList(10) = "pda"
        uaList(11) = "windows ce"
        uaList(12) = "mmp/"
        uaList(13) = "blackberry"
        uaList(14) = "mib/"
        uaList(15) = "symbian"
        uaList(16) = "wireless"
        uaList(17) = "nokia"
        uaList(18) = "hand"
        uaList(19) = "mobi"
        uaList(20) = "phone"
        uaList(21) = "cdm"
        uaList(22) = "up.b"
        uaList(23) = "audio"
        uaList(24) = "SIE-"
        uaList(25) = "SEC-"
        uaList(26) = "samsung"
        uaList(27) = "HTC"
        uaList(28) = "mot-"
        uaList(29) = "mitsu"
        uaList(30) = "sagem"
        uaList(31) = "sony"
        uaList(32) = "alcatel"
        uaList(33) = "lg"
        uaList(34) = "eric"
        uaList(35) = "vx"
        uaList(36) = "NEC"
        uaList(37) = "philips"
        uaList(38) = "mmm"
        uaList(39) = "xx"
        uaList(40) = "panasonic"
        uaList(41) = "sharp"
        uaList(42) = "wap"
        uaList(43) = "sch"
        uaList(44) = "rover"
        uaList(45) = "pocket"
        uaList(46) = "benq"
        uaList(47) = "java"
        uaList(48) = "pt"
        uaList(49) = "pg"
        uaList(50) = "vox"
        uaList(51) = "amoi"
        uaList(52) = "bird"
        uaList(53) = "compal"
        uaList(54) = "kg"
        uaList(55) = "voda"
        uaList(56) = "sany"
        uaList(57) = "kdd"
        uaList(58) = "dbt"
        uaList(59) = "sendo"
        uaList(60) = "sgh"
        uaList(61) = "gradi"
        uaList(62) = "jb"
        uaList(63) = "dddi"
        uaList(64) = "moto"
        uaList(65) = "iphone"

        ' Both sides are lowercased, so entries such as "HTC" match regardless of case. Each entry
        ' is a substring test anywhere in the agent, so a short entry such as "lg" matches any
        ' agent containing those two letters.
        For Each agent As String In uaList
          If loContext.Request.ServerVariables("HTTP_USER_AGENT").ToLower().Contains(agent.ToLower()) Then
            Return True
          End If
        Next
      End If
      ' Reached when no check matched or no user agent was sent.
      Return False
    End Function

  End Class

  ''' <summary>
  ''' Skin and font choices are stored as positions in fixed name lists; the Nazov properties
  ''' convert names to and from those positions.
  ''' </summary>
  Public Class Skiny
    Private _skinIndex As Integer

    ''' <summary>
    ''' Rebuilt on every read. A skin index is its position here, so reordering or inserting entries
    ''' changes which skin a saved index refers to.
    ''' </summary>
    Public ReadOnly Property SkinZoznam As List(Of String)
      Get
        Dim loList As New List(Of String)
        loList.Add("Aqua")
        loList.Add("BlackGlass")
        loList.Add("DevEx")
        loList.Add("Glass")
        loList.Add("Office2003Blue")
        loList.Add("Office2003Olive")
        loList.Add("Office2003Silver")
        loList.Add("Office2010Black")
        loList.Add("Office2010Blue")
        loList.Add("Office2010Silver")
        loList.Add("PlasticBlue")
        loList.Add("RedWine")
        loList.Add("SoftOrange")
        loList.Add("Youthful")

        Return loList
      End Get
    End Property

    ''' <summary>
    ''' The setter uses IndexOf, so an unknown name stores -1. After that, the getter throws
    ''' ArgumentOutOfRangeException from the list indexer.
    ''' </summary>
    Public Property SkinNazov As String
      Get
        Return SkinVratNazov(SkinIndex)
      End Get
      Set(ByVal value As String)
        _skinIndex = SkinVratIndex(value)
      End Set
    End Property

    ''' <summary>
    ''' Not range-checked; a value outside 0 to 13 makes SkinNazov throw.
    ''' </summary>
    Public Property SkinIndex As Integer
      Get
        Return _skinIndex
      End Get
      Set(value As Integer)
        _skinIndex = value
      End Set
    End Property


    Private _fontIndex As Integer

    ''' <summary>
    ''' Index 0 is small, 1 normal and 2 large, matching JeMalePismo, JeBeznePismo and JeVelkePismo.
    ''' </summary>
    Public ReadOnly Property FontZoznam As List(Of String)
      Get
        Dim loList As New List(Of String)
        loList.Add("Malé")
        loList.Add("Bežné")
        loList.Add("Veľké")

        Return loList
      End Get
    End Property

    Public Property FontNazov As String
      Get
        Return FontVratNazov(FontIndex)
      End Get
      Set(ByVal value As String)
        _fontIndex = FontVratIndex(value)
      End Set
    End Property


    ''' <summary>
    ''' Not range-checked; a value other than 0, 1 or 2 makes all three Je...Pismo properties False
    ''' and makes FontNazov throw.
    ''' </summary>
    Public Property FontIndex As Integer
      Get
        Return _fontIndex
      End Get
      Set(value As Integer)
        _fontIndex = value
      End Set
    End Property

    Public ReadOnly Property JeMalePismo As Boolean
      Get
        Return FontIndex = 0
      End Get
    End Property

    Public ReadOnly Property JeBeznePismo As Boolean
      Get
        Return FontIndex = 1
      End Get
    End Property

    Public ReadOnly Property JeVelkePismo As Boolean
      Get
        Return FontIndex = 2
      End Get
    End Property

    ''' <summary>
    ''' Builds ~/App_Data/&lt;user Oid&gt;/&lt;Standard or Mobil&gt;/UserSettings.xml, so one user
    ''' keeps separate settings for desktop and mobile browsers. Callers check JePrihlaseny before
    ''' calling it.
    ''' </summary>
    Private Function VratSubor() As String
      Dim lZariadenie As String = "Standard"
      If SessionEcoSun.Aktualna.JeMobilnyBrowser Then lZariadenie = "Mobil"
      Return System.Web.HttpContext.Current.Server.MapPath(String.Format("~/App_Data/{0}/{1}/UserSettings.xml", SessionEcoSun.Aktualna.UzivatelWeb.Uzivatel.Oid, lZariadenie))

    End Function

    Private Function SkinVratIndex(Nazov As String) As Integer
      Return SkinZoznam.IndexOf(Nazov)
    End Function

    Private Function SkinVratNazov(Index As Integer) As String

      Return SkinZoznam(Index)
    End Function

    Private Function FontVratIndex(Nazov As String) As Integer
      Return FontZoznam.IndexOf(Nazov)
    End Function

    Private Function FontVratNazov(Index As Integer) As String
      Return FontZoznam(Index)
    End Function

    ''' <summary>
    ''' Does nothing for a visitor who is not logged in; otherwise copies the current indices into a
    ''' NastaveniaWeb pointed at the per-user file.
    ''' </summary>
    Public Sub Ulozit()
      Dim loNast As New NastaveniaWeb
      If Not SessionEcoSun.Aktualna.UzivatelWeb.JePrihlaseny Then
        Exit Sub
      End If
      loNast.Subor = VratSubor()
      loNast.SkinIndex = SkinIndex
      loNast.FontIndex = FontIndex

      loNast.Uloz()

    End Sub

    ''' <summary>
    ''' Leaves the current indices unchanged for a visitor who is not logged in.
    ''' </summary>
    Public Sub Nacitaj()
      Dim loNast As New NastaveniaWeb
      If Not SessionEcoSun.Aktualna.UzivatelWeb.JePrihlaseny Then
        Exit Sub
      End If
      loNast.Subor = VratSubor()
      ' The file path is set before loading; the loaded values then replace both current indices.
      loNast.Nacitaj()
      _skinIndex = loNast.SkinIndex
      _fontIndex = loNast.FontIndex
      ' When the loaded settings report defaults and the browser is mobile, the font is raised to
      ' 2 (large); e.g. desktop keeps 1 while a phone gets 2. `And` evaluates both sides.
      If loNast.JeDefaultHodnota And SessionEcoSun.Aktualna.JeMobilnyBrowser Then _fontIndex = 2

    End Sub

    ''' <summary>
    ''' Starts from the control's own size, which is kept for the normal font. Small gives 6 and
    ''' large gives 12 through the Integer-to-FontUnit conversion.
    ''' </summary>
    Public Function FontVelkost(Prvok As System.Web.UI.WebControls.WebControl) As System.Web.UI.WebControls.FontUnit
      Dim lEndFont As System.Web.UI.WebControls.FontUnit
      lEndFont = Prvok.Font.Size

      If JeMalePismo Then
        lEndFont = 6
      End If

      If JeVelkePismo Then
        lEndFont = 12
      End If
      Return lEndFont
    End Function

  End Class

  Public Class Spolfun
    ''' <summary>
    ''' Walks up NamingContainer recursively until it reaches a grid edit-form template container.
    ''' At the top the container is Nothing, and the next call returns Nothing.
    ''' </summary>
    Public Shared Function GetEditContainer(ctrl As System.Web.UI.Control) As DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer
      If ctrl Is Nothing Then
        Return Nothing
      End If
      Dim container As System.Web.UI.Control = ctrl.NamingContainer
      If TypeOf container Is DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer Then
        Return TryCast(container, DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer)
      End If
      Return GetEditContainer(container)
    End Function

  End Class


  Public Class SpravaAspGridColumns
    Dim PocetVisible As Integer = 0
    Dim oAplikaciaData As AplikaciaData


    ''' <summary>
    ''' Clears the grid, then adds columns from the first tZoznamStlpcov whose Tabulka equals the
    ''' type's full name and whose Prednastaveny is 0. If there is no such record, or it has no
    ''' columns, the grid stays empty.
    ''' </summary>
    Sub SetAspGridColumns(ByRef View As bASPxGridView, TypNacitavanehoObjektu As Type, lAplikaciaData As AplikaciaData, nazovokna As String)
      'Vystavi AspGrid

      Dim loClassInfo As DevExpress.Xpo.Metadata.XPClassInfo
      Dim lListColumnName As String = ""
      Dim lMaSumary As Boolean = False
      oAplikaciaData = lAplikaciaData
      Dim lDictionary = oAplikaciaData.DictionarySun
      loClassInfo = lDictionary.GetClassInfo(TypNacitavanehoObjektu)
      'Vyčistenie gridu
      View.Columns.Clear()
      Dim loZoznamColumns As tZoznamStlpcov
      ' The unit of work stays open while AddColumn reads the column records and is disposed after
      ' the loop.
      Using loSess As New UnitOfWorkSun(lAplikaciaData)
        loZoznamColumns = loSess.FindObject(Of tZoznamStlpcov)(CriteriaOperator.Parse("[Tabulka] = ?  and [Prednastaveny] = 0", TypNacitavanehoObjektu.FullName.ToString))
        If Not loZoznamColumns Is Nothing Then
          If loZoznamColumns.Stlpce.Count <> 0 Then
            Dim jeCustomStlpec As Boolean
            loZoznamColumns.Stlpce.Load()
            Dim jestring As Boolean = False
            For Each itmX As tStlpec In loZoznamColumns.Stlpce
              jeCustomStlpec = False
              ' A column is used when it has an expression, or when PreverStlpce accepts its path
              ' against the class metadata. jestring is passed to PreverStlpce and then to
              ' AddColumn.
              If Not itmX.ExpresionVyraz Is Nothing And Not String.IsNullOrEmpty(itmX.ExpresionVyraz) Then
                jeCustomStlpec = True
              Else
                If GlobalData.PreverStlpce(loClassInfo, itmX.Stlpec, jestring, Nothing, Nothing) Then
                  jeCustomStlpec = True
                End If
              End If
              If jeCustomStlpec Then
                Call AddColumn(View, itmX, lMaSumary, jestring)
              End If
            Next
          End If
          End If
      End Using

    End Sub
    ''' <summary>
    ''' Builds a 30-wide read-only hyperlink column on Oid at position 1 that calls the client
    ''' OpenWindow with the grid's cpEditPage. Dragging it is disabled.
    ''' </summary>
    Private Shared Sub PridajPrvyStlpecOprava(ByRef View As bASPxGridView)

      Dim loHyperLink As New DevExpress.Web.ASPxGridView.GridViewDataHyperLinkColumn
      loHyperLink.FieldName = "Oid"
      loHyperLink.ReadOnly = True
      loHyperLink.VisibleIndex = 1
      loHyperLink.Width = 30
      Dim JS As String = ""
      JS = "OpenWindow(grid.cpEditPage,0);"
      loHyperLink.PropertiesHyperLinkEdit.NavigateUrlFormatString = "javascript:" & JS
      'grid.cpEditPage je adresa stranky s parameterom (v session)
      If True Then
        loHyperLink.PropertiesHyperLinkEdit.ImageUrl = "~/images/MenuBar_Open.png"
        loHyperLink.PropertiesHyperLinkEdit.Text = "Detail"
        loHyperLink.ToolTip = "Detail záznamu"
        loHyperLink.Caption = "Oprava"
      End If

      loHyperLink.Settings.AllowDragDrop = DevExpress.Utils.DefaultBoolean.False

      View.Columns.Add(loHyperLink)
    End Sub

    ''' <summary>
    ''' The grid is cleared before the loop, so the lookup only finds a column added earlier in the
    ''' same run. A repeated name then updates that column's caption and adds no second column.
    ''' </summary>
    Private Sub AddColumn(ByVal View As bASPxGridView, ByVal alTStlpec As tStlpec, ByRef lMaSumary As Boolean, jestring As Boolean)

      Dim jeZoznamstlpec As Boolean = False
      Dim loGrdCol As DevExpress.Web.ASPxGridView.GridViewDataColumn = Nothing
      'hladanie existujuceho stlpca
      Dim lEcoGrc As DevExpress.Web.ASPxGridView.GridViewDataColumn
      For Each lEcoGrc In View.Columns
        ' The field name is matched without regard to case.
        If lEcoGrc.FieldName.ToUpper.Equals(alTStlpec.Stlpec.ToUpper) Then
          loGrdCol = lEcoGrc
          jeZoznamstlpec = True
          Exit For
        End If
      Next

      If Not jeZoznamstlpec Then
        If alTStlpec.GridLink = False Then
          loGrdCol = New DevExpress.Web.ASPxGridView.GridViewDataColumn  ' vytvorenie podľa aspx dizajnéra
        ElseIf alTStlpec.GridLink = True Then
          loGrdCol = New DevExpress.Web.ASPxGridView.GridViewDataHyperLinkColumn
          ' For a dotted path, the link opens the parent object by rejoining all segments but the
          ' last; e.g. "Organizacia.Adresa.Mesto" gives OpenOtherWindow('Organizacia.Adresa').
          Dim CestySplit As String() = alTStlpec.Stlpec.Split(CChar("."))
          If CestySplit.Length > 1 Then
            'Montáž cesty pre LinkColumn
            Dim lCesta As String = ""
            For i As Integer = 0 To CestySplit.Length - 2
              lCesta = lCesta & (IIf(String.IsNullOrEmpty(lCesta), "", ".")).ToString & CestySplit(i)
            Next
            CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataHyperLinkColumn).PropertiesHyperLinkEdit.NavigateUrlFormatString = String.Format("javascript:OpenOtherWindow('{0}');", lCesta)
            CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataHyperLinkColumn).PropertiesHyperLinkEdit.Style.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(View)
          Else
            ' A single-segment path links to the grid's own edit page instead.
            CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataHyperLinkColumn).PropertiesHyperLinkEdit.NavigateUrlFormatString = "javascript:OpenWindow(grid.cpEditPage,0);"
            CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataHyperLinkColumn).PropertiesHyperLinkEdit.Style.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(View)
          End If
        Else
          loGrdCol = New DevExpress.Web.ASPxGridView.GridViewDataColumn
        End If

        ' These fixed names, compared in upper case, replace whatever column was built above.
        ' NAZOVSUBORU becomes a link calling OpenPriloha, and PRILOHA and SPRAVA become check
        ' columns with 16x16 images and texts for both states.
        If alTStlpec.Stlpec.ToUpper = "NAZOVSUBORU" Then
          loGrdCol = New DevExpress.Web.ASPxGridView.GridViewDataHyperLinkColumn
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataHyperLinkColumn).PropertiesHyperLinkEdit.NavigateUrlFormatString = "javascript:OpenPriloha();"
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataHyperLinkColumn).PropertiesHyperLinkEdit.Style.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(View)
        End If
        If alTStlpec.Stlpec.ToUpper = "PRILOHA" Then
          loGrdCol = New DevExpress.Web.ASPxGridView.GridViewDataCheckColumn
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageChecked.Width = 16
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageChecked.Height = 16
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageChecked.Url = "~/Images/Paper_Clip.png"
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageUnchecked.Width = 16
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageUnchecked.Height = 16
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageUnchecked.Url = "~/Images/None_Clip.png"
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayTextChecked = "Má prílohu"
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayTextUnchecked = "Nemá prílohu"
        End If
        If alTStlpec.Stlpec.ToUpper = "SPRAVA" Then
          loGrdCol = New DevExpress.Web.ASPxGridView.GridViewDataCheckColumn
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageChecked.Width = 16
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageChecked.Height = 16
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageChecked.Url = "~/Images/Sprava16x16.png"
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageUnchecked.Width = 16
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageUnchecked.Height = 16
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayImageUnchecked.Url = "~/Images/Ziadna_Sprava.png"
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayTextChecked = "Má správu"
          CType(loGrdCol, DevExpress.Web.ASPxGridView.GridViewDataCheckColumn).PropertiesCheckEdit.DisplayTextUnchecked = "Nemá správu"
        End If
      End If
      ' A filled GridCaptionVL wins. Otherwise the caption follows the application language, and
      ' it is left unset for a language other than Slovak or English.
      If Not String.IsNullOrEmpty(alTStlpec.GridCaptionVL) Then
        loGrdCol.Caption = alTStlpec.GridCaptionVL
      Else
        If oAplikaciaData.SpolocneAppBase.SkratkaJazyka = eTypJazyka.Slovenský Then
          loGrdCol.Caption = alTStlpec.GridCaptionSK
        ElseIf oAplikaciaData.SpolocneAppBase.SkratkaJazyka = eTypJazyka.Anglicky Then
          loGrdCol.Caption = alTStlpec.GridCaptionEN
        End If
      End If

      ' A column found by the lookup keeps its FieldName.
      If Not jeZoznamstlpec Then
        loGrdCol.FieldName = alTStlpec.Stlpec
      End If

      ' An expression makes the column's value come from ExpresionVyraz. Setting jeZoznamstlpec
      ' here also means the Add at the end is skipped for this column.
      If Not alTStlpec.ExpresionVyraz Is Nothing And Not String.IsNullOrEmpty(alTStlpec.ExpresionVyraz) Then
        loGrdCol.UnboundType = DevExpress.Data.UnboundColumnType.Bound
        loGrdCol.UnboundExpression = alTStlpec.ExpresionVyraz
        jeZoznamstlpec = True
      End If

      If alTStlpec.Stlpec.ToUpper = "NAZOVSUBORU" Then
        loGrdCol.Visible = True
      End If

      ' Text columns use a substring match in the auto-filter row.
      If jestring Then
        loGrdCol.Settings.AutoFilterCondition = DevExpress.Web.ASPxGridView.AutoFilterCondition.Contains

      End If
      ' A VisibleIndex of -1 gives the column no visible position. It is set on every column,
      ' after the NAZOVSUBORU Visible assignment above.
      loGrdCol.VisibleIndex = -1
      If Not jeZoznamstlpec Then
        View.Columns.Add(loGrdCol)
      End If

    End Sub
  End Class
End Namespace
