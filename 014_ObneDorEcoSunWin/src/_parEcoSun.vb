' Provides a base settings panel whose derived panels bind their editors to application settings
' objects and show, per control, whose settings they change. When loaded, it walks every nested
' child control and hooks each property grid. Grid properties that carry a
' DXLocalizedDescriptionAttribute are then wrapped so the grid shows that attribute's description.
' The ParamParEcoSun constructor supplies the licence object and the read-only flags, which
' Showujem and nastavViditelnost apply. OznacGlobalnePrvky sorts bound controls by the runtime
' type of their data source, then colors them and sets tooltips through NastavZobrazeniePrvku. The
' settings properties all go through ParentForm, so they need the control to be on a
' bXtraFormEcoSun.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.Reflection
Imports System.ComponentModel
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraEditors
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Internal
''' <summary>
''' Slúži ako jedna z častí formulára nastavení.
''' </summary>
''' <remarks></remarks>
Partial Public Class _parEcoSun : Inherits parParametreBase

    ''' <summary>
    ''' v editobject je objekt pre hlavnú tabuľku, ktorý sa needituje
    ''' </summary>
    ''' <remarks></remarks>
    Public Editobject As tLicencie = Nothing
    ''' <summary>
    ''' When True, nastavViditelnost still sets the enabled state and may force the field value, but
    ''' it adds no data binding to the check edit.
    ''' </summary>
    Public Nebinduj As Boolean = False
    ''' <summary>
    ''' Copied from the parameter object, then applied by nastavViditelnost as Properties.ReadOnly
    ''' to every check edit passed to it, whatever the licence result.
    ''' </summary>
    Public LicencieReadOnly As Boolean = False

    ''' <summary>
    ''' Parametrová trieda
    ''' </summary>
    ''' <remarks></remarks>
    Public oParamParEcoSun As ParamParEcoSun

    ''' <summary>
    ''' nastavViditelnost turns this value into a token with a trailing comma, such as "3,", and
    ''' looks for it in the licence lists.
    ''' </summary>
    Public aka_h As Integer = 0

    ''' <summary>
    ''' When True, Showujem disables the controls; it is set only from the parameter object.
    ''' </summary>
    Protected ReadOnlyMod As Boolean = False

    ''' <summary>
    ''' When False, nastavViditelnost disables every check edit and forces its bound field to False,
    ''' overriding the licence decision made before it.
    ''' </summary>
    Public akyChcekApplikacie As Boolean = False
    ''' <summary>
    ''' Určuje či sa spoločné nastavenia ešte dajú vypnúť, kus kódu.
    ''' </summary>
    ''' <remarks></remarks>
    Public ZakazaneSpolocne As Boolean

    ''' <summary>
    ''' Set only by the parameterized constructor; after the parameterless one it stays Nothing, and
    ''' NastaveniaLicencie returns it as is.
    ''' </summary>
    Dim _NastaveniaLicencie As tLicencie
    ''' <summary>
    ''' Leaves oParamParEcoSun, the licence object and both read-only flags at their default values.
    ''' </summary>
    Public Sub New()

        MyBase.new()

        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Hooks the grids before MyBase.OnLoad raises Load, so Load handlers already find every grid
    ''' hooked.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' Nastavuje popisy z resources
        NastavLokalizovanePopisy(Me)
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Walks depth-first through the whole control tree, not only direct children, so grids nested
    ''' in layout or group controls are also hooked.
    ''' </summary>
    Private Sub NastavLokalizovanePopisy(ByVal prvok As Control)
        ' Ak aktuálny prvok je property grid, potom mu nastavujem event CustomPropertyDescriptors

        Dim myPropertyGrid As PropertyGridControl = TryCast(prvok, PropertyGridControl)
        If myPropertyGrid IsNot Nothing Then
            ' Removing before adding keeps one handler per grid when OnLoad runs more than once;
            ' removing a handler that is not attached does nothing.
            RemoveHandler myPropertyGrid.CustomPropertyDescriptors, AddressOf LokalizovanePopisyPola
            AddHandler myPropertyGrid.CustomPropertyDescriptors, AddressOf LokalizovanePopisyPola
        End If

        ' Behám všetky ovládacie prvky podriadené pod aktuálnym, aj tie u seba podriaddené, rekurzívne
        For Each prv In prvok.Controls
            NastavLokalizovanePopisy(prv)
        Next
    End Sub

    ''' <summary>
    ''' Nastavujem lokalizovaný popis poliam objektov v property gride z resources.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub LokalizovanePopisyPola(sender As Object, e As CustomPropertyDescriptorsEventArgs)
        ' event CustomPropertyDescriptors vyžaduje aby sme vrátili nový zoznam properties s lokalizovanými popismi, získaný z resources

        If e.Properties Is Nothing Then Return
        ' Builds a new list in the original order, so row order in the grid stays the same; when
        ' e.Properties is Nothing the event is left untouched.
        Dim zoznam As New List(Of PropertyDescriptor)

        ' Pre každú PropertyDescriptor hodnotu, ktora ma namiesto obyčajého popisu zadáme LocalizedDescription, čo je cesta k resources
        For Each prop As PropertyDescriptor In e.Properties
            ' The attribute indexer gives Nothing when the property has no such attribute, so the
            ' TypeOf test below fails and the descriptor passes through unchanged.
            Dim aDescriptionAttribute As Object = prop.Attributes(GetType(DXLocalizedDescriptionAttribute))

            ' The second test stops a descriptor this handler already produced from being wrapped
            ' again when the event delivers it a second time.
            If TypeOf aDescriptionAttribute Is DXLocalizedDescriptionAttribute AndAlso Not TypeOf prop Is LokalizovanyPopisPropertyDescriptor Then
                zoznam.Add(New LokalizovanyPopisPropertyDescriptor(prop))
            Else
                ' Toto znamená že už je property descriptor lokalizovaný, alebo že neobsahuje lokalizovaný popis, takže ho môžeme pridať
                zoznam.Add(prop)
            End If
        Next
        ' Only replacing e.Properties makes the grid use the wrappers; changing the old collection
        ' would not.
        e.Properties = New System.ComponentModel.PropertyDescriptorCollection(zoznam.ToArray)
    End Sub

    ''' <summary>
    ''' Property grid descriptor ktorý si vie natiahnut popis z resources
    ''' </summary>
    Private Class LokalizovanyPopisPropertyDescriptor : Inherits PropertyDescriptor

        ''' <summary>
        ''' Wrapped descriptor; every member except Description forwards to it, so values, editors,
        ''' converters and read-only state stay as they were.
        ''' </summary>
        Private ReadOnly VnutornyDescriptor As PropertyDescriptor
        ''' <summary>
        ''' Read once in the constructor; Description returns its text.
        ''' </summary>
        Private ReadOnly LokalizovanyPopis As DXLocalizedDescriptionAttribute

        ''' <summary>
        ''' MyBase.New(propertyInfo) copies the name and attributes from the wrapped descriptor.
        ''' Callers must pass a descriptor that has a DXLocalizedDescriptionAttribute, because
        ''' Description reads LokalizovanyPopis without a check.
        ''' </summary>
        Public Sub New(propertyInfo As PropertyDescriptor)
            MyBase.New(propertyInfo)
            VnutornyDescriptor = propertyInfo
            LokalizovanyPopis = propertyInfo.Attributes(GetType(DXLocalizedDescriptionAttribute))
        End Sub

        ''' <summary>
        ''' This is the only override whose result differs from the wrapped descriptor's.
        ''' </summary>
        Public Overrides ReadOnly Property Description As String
            Get
                Return LokalizovanyPopis.Description
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType As Type
            Get
                Return VnutornyDescriptor.ComponentType
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return VnutornyDescriptor.IsReadOnly
            End Get
        End Property

        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return VnutornyDescriptor.PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property Converter As TypeConverter
            Get
                Return VnutornyDescriptor.Converter
            End Get
        End Property

        Public Overrides ReadOnly Property SupportsChangeEvents As Boolean
            Get
                Return VnutornyDescriptor.SupportsChangeEvents
            End Get
        End Property

        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            Return VnutornyDescriptor.CanResetValue(component)
        End Function

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return VnutornyDescriptor.GetValue(component)
        End Function

        Public Overrides Sub ResetValue(ByVal component As Object)
            VnutornyDescriptor.ResetValue(component)
        End Sub

        Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
            VnutornyDescriptor.SetValue(component, value)
        End Sub

        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return VnutornyDescriptor.ShouldSerializeValue(component)
        End Function

        Public Overrides Function GetEditor(ByVal editorBaseType As Type) As Object
            Return VnutornyDescriptor.GetEditor(editorBaseType)
        End Function

        ''' <summary>
        ''' Child properties come back as the wrapped descriptor gives them; this class does not
        ''' wrap them.
        ''' </summary>
        Public Overrides Function GetChildProperties(ByVal instance As Object, ByVal filter() As Attribute) As PropertyDescriptorCollection
            Return VnutornyDescriptor.GetChildProperties(instance, filter)
        End Function

        ''' <summary>
        ''' Change subscriptions are registered on the wrapped descriptor, so the wrapper and the
        ''' original share one list of handlers.
        ''' </summary>
        Public Overrides Sub AddValueChanged(ByVal component As Object, ByVal handler As EventHandler)
            VnutornyDescriptor.AddValueChanged(component, handler)
        End Sub

        Public Overrides Sub RemoveValueChanged(ByVal component As Object, ByVal handler As EventHandler)
            VnutornyDescriptor.RemoveValueChanged(component, handler)
        End Sub

    End Class

    ''' <summary>
    ''' With a parameter object, the licence and both read-only flags come from it. Without one,
    ''' only the licence is taken, from the parent form's application data, and the flags stay
    ''' False.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New()

        InitializeComponent()

        ' In design mode, setup stops after InitializeComponent, so application data is never
        ' touched.
        If Systemove.IsDesignMode Then Return

        oParamParEcoSun = lParamParEcoSun
        If lParamParEcoSun IsNot Nothing Then
            _NastaveniaLicencie = oParamParEcoSun.lNastaveniaLicencie
            ReadOnlyMod = oParamParEcoSun.ReadOnlyMod
            LicencieReadOnly = oParamParEcoSun.LicencieReadOnly
        Else
            _NastaveniaLicencie = ParentFormEcoSun.AplikaciaDataEcoSun.Licencie
        End If

    End Sub

    ''' <summary>
    ''' Looks only at direct children that are bLayoutControl and at their direct children. With
    ''' ReadOnlyMod False it changes nothing, and it never re-enables a control.
    ''' </summary>
    Overridable Sub Showujem()

        If ReadOnlyMod = True Then
            For Each prvok As Control In Me.Controls
                If TypeOf prvok Is bLayoutControl Then
                    For Each ovladacik As Control In CType(prvok, bLayoutControl).Controls
                        If TypeOf ovladacik Is bPropertyGridControl Then
                            ' Property grids are made non-editable but left enabled, unlike all
                            ' other controls, which are disabled.
                            CType(ovladacik, bPropertyGridControl).OptionsBehavior.Editable = False
                        Else
                            ovladacik.Enabled = False
                        End If

                    Next
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Naplní prvky ComboBoxu na základe typov Enum, pre needitovateľný param.
    ''' </summary>
    ''' <param name="Comboo">bImageComboBoxEdit v ktorom používateľ vyberá</param>
    ''' <param name="in_Me">Dátová trieda obsahujúca danú état</param>
    ''' <param name="in_ColumnToBind">Názov stĺpca </param>
    ''' <param name="in_Enum">Objekt typu Enum</param>
    Sub SetParams(ByRef Comboo As Fw.Win.bImageComboBoxEdit, in_Me As XPObjectObneDor, in_ColumnToBind As String, in_Enum As Type)

        SpolFun.BindImageComboBoxEditEnum(Comboo, in_Enum, in_ColumnToBind, in_Me, False)

    End Sub

    ''' <summary>
    ''' Sets a check edit's enabled state and value from the user's licence token, then binds and
    ''' locks it. Example: aka_h = 2, PovoleneLicencie "2,5", Individualne "". The token "2," is not
    ''' in ",", and if Nove24 is False the edit is disabled and its field set to True, because
    ''' "2,5," contains "2,".
    ''' </summary>
    Public Overridable Sub nastavViditelnost(bCheckEdit As bCheckEdit, lFieldName As String, PovoleneLicencie As String, Optional Individualne As String = "")
        Dim LicenciaPouzivatelaInter As String = aka_h.ToString + ","

        ' The appended comma means the last entry also ends in a comma: "1,3" becomes "1,3,", so
        ' the token "3," is found at the end too.
        PovoleneLicencie = PovoleneLicencie.Trim + ","

        Individualne = Individualne.Trim + ","

        ' Tag keeps the normalized list, including its trailing comma.
        bCheckEdit.Tag = PovoleneLicencie

        ' Uses And, so both sides are always evaluated. An individual match or Licencie.Nove24
        ' enables the edit; otherwise the field is forced to match the PovoleneLicencie result.
        If Not Individualne.Contains(LicenciaPouzivatelaInter) And Not Licencie.Nove24 Then
            '! Ak nie je povolená licencia - prvok zakážeme
            If PovoleneLicencie.Contains(LicenciaPouzivatelaInter) Then
                bCheckEdit.Enabled = False
                Editobject.SetMemberValue(lFieldName, True)
            Else
                bCheckEdit.Enabled = False
                Editobject.SetMemberValue(lFieldName, False)
            End If

        Else
            bCheckEdit.Enabled = True
        End If

        ' Comes after the licence branch, so it overrides even an individual match.
        If akyChcekApplikacie = False Then
            bCheckEdit.Enabled = False
            Editobject.SetMemberValue(lFieldName, False)
        End If
        ' Ak nie je zakázané bindovanie
        If Nebinduj = False Then
            ' Added after SetMemberValue, so the control opens showing the forced value. A second
            ' call for the same edit would add a second EditValue binding, which Windows Forms
            ' rejects.
            bCheckEdit.DataBindings.Add(New Binding("EditValue", Editobject, lFieldName, True))
        End If

        ' Applied on every path, after binding.
        CType(bCheckEdit, CheckEdit).Properties.ReadOnly = LicencieReadOnly


    End Sub

#Region "Props"

    ''' <summary>
    ''' Returns ParentForm as bXtraFormEcoSun; it is Nothing until the control sits on a form. ADE
    ''' and every Nastavenia* property except NastaveniaLicencie go through it.
    ''' </summary>
    ReadOnly Property ParentFormEcoSun() As bXtraFormEcoSun
        Get
            Return Me.ParentForm
        End Get
    End Property

    ReadOnly Property parentParamForm() As ParametreBase
        Get
            Return Me.ParentForm
        End Get
    End Property

    ReadOnly Property NastaveniaGlobal() As tNastaveniaEcoSunGlobal
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global
        End Get
    End Property
    ''' <summary>
    ''' The ADE parameter hides the ADE property inside this getter and is passed straight to
    ''' GlobalRocna.
    ''' </summary>
    ReadOnly Property NastaveniaGlobalRocne(ADE As AplikaciaDataEcosun) As tNastaveniaEcoSunGlobalRocna
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalRocna(ADE)
        End Get
    End Property
    ReadOnly Property NastaveniaPocitac() As tNastaveniaEcoSunPocitac
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Pocitac
        End Get
    End Property
    ReadOnly Property NastaveniaFwPocitac() As tNastaveniaPocitac
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.NastaveniaFw.Pocitac
        End Get
    End Property

    ''' <summary>
    ''' Returns the object captured in the constructor rather than reading the parent form each
    ''' time.
    ''' </summary>
    ReadOnly Property NastaveniaLicencie() As tLicencie
        Get
            Return _NastaveniaLicencie
        End Get
    End Property


    ReadOnly Property NastaveniaUzivatel() As tNastaveniaEcoSunUzivatel
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uzivatel
        End Get
    End Property

    ReadOnly Property NastaveniaPamGlobal() As tNastaveniaPamGlobal
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalPam
        End Get
    End Property
    ReadOnly Property NastaveniaPamUzivatel() As tNastaveniaPamUzivatel
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.UzivatelPam
        End Get
    End Property

    ReadOnly Property NastaveniaShopGlobal() As tNastaveniaShopGlobal
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalShop
        End Get
    End Property

    ReadOnly Property NastaveniaOasisGlobal() As tNastaveniaOasisGlobal
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalOasis
        End Get
    End Property
    ReadOnly Property NastaveniaOasisUzivatel() As tNastaveniaOasisUzivatel
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis
        End Get
    End Property

    ReadOnly Property NastaveniaPuGlobal() As tNastaveniaPuGlobal
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalPu
        End Get
    End Property

    ReadOnly Property NastaveniaJuGlobal() As tNastaveniaJuGlobal
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalJu
        End Get
    End Property
    ReadOnly Property NastaveniaShopUzivatel() As tNastaveniaShopUzivatel
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.UzivatelShop
        End Get
    End Property
    ReadOnly Property NastaveniaShopPocitac() As tNastaveniaShopPocitac
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.PocitacShop
        End Get
    End Property
    ReadOnly Property NastaveniaShopSkupina() As tNastaveniaShopSkupina
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.SkupinaShop
        End Get
    End Property
    ReadOnly Property NastaveniaMelvavelGlobal() As tNastaveniaMelvavelGlobal
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalMelvavel
        End Get
    End Property
    ReadOnly Property NastaveniaFwGlobal() As tNastaveniaGlobal
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.NastaveniaFw.Global
        End Get
    End Property
    ReadOnly Property NastaveniaFwUzivatel() As tNastaveniaUzivatel
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun.NastaveniaFw.Uzivatel
        End Get
    End Property

    ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return ParentFormEcoSun.AplikaciaDataEcoSun
        End Get
    End Property

    ''' <summary>
    ''' Metóda, ktorá overí zadané hodnoty parametrov podľa pravidiel J
    ''' </summary>
    ''' <returns>Vráti True/False</returns>
    ''' <remarks></remarks>
    Public Overridable Function Validator() As Boolean


    End Function

    ''' <summary>
    ''' A grid whose object is not global gets the user color on headers and values; there is no
    ''' group or computer case and no tooltip.
    ''' </summary>
    Public Overridable Sub OznacGlobalnePrvky(pg As bPropertyGridControl)
        If Not GlobalneNastavenie(pg) Then

            pg.Appearance.RowHeaderPanel.ForeColor = GetUserForeColor()
            pg.Appearance.RecordValue.ForeColor = GetUserForeColor()
        End If
    End Sub
    ''' <summary>
    ''' Looks at direct children that have at least one binding, a check the helpers below depend
    ''' on. It picks a display mode from the data source type, and yearly settings also get the year
    ''' added to the tooltip.
    ''' </summary>
    Public Overridable Sub OznacGlobalnePrvky(LayControl As bLayoutControl)

        If Systemove.IsDesignMode Then Return

        For Each prvok As Control In LayControl.Controls
            If prvok.DataBindings.Count > 0 Then
                If Not GlobalneNastavenie(prvok) Then
                    If SkupinaNastavenie(prvok) Then
                        NastavZobrazeniePrvku(prvok, eNastavenieParamPrvku.Skupina)

                    Else

                        NastavZobrazeniePrvku(prvok, eNastavenieParamPrvku.Pouzivatel)
                    End If
                Else


                    ' Hidden global controls are still colored and given tooltips below.
                    If ZakazaneSpolocne Then
                        prvok.Enabled = False
                        prvok.Visible = False
                    End If

                    ' Computer types are also in the global list, so they are told apart only
                    ' inside this branch.
                    If PocitacNastavenie(prvok) Then

                        NastavZobrazeniePrvku(prvok, eNastavenieParamPrvku.Pocitac)
                    Else
                        NastavZobrazeniePrvku(prvok, eNastavenieParamPrvku.Globalne)
                    End If

                End If

                ' Must run after NastavZobrazeniePrvku, which replaces the tooltip;
                ' NastavRokTooltip appends to it.
                If RocneNastavenie(prvok) Then
                    NastavRokTooltip(prvok)
                End If
            End If
        Next
    End Sub

    Private Sub NastavRokTooltip(prvok As Control)
        If TypeOf (prvok) Is BaseControl Then
            ' Inserts ADE.Rok into the resource format string, then appends the result to the
            ' existing tooltip.
            Dim sText As String = String.Format(My.Resources.NastaveniaparEcoSunPreRokB0B, ADE.Rok)
            CType(prvok, BaseControl).ToolTip &= sText
        End If
    End Sub

    ''' <summary>
    ''' Globalne sets only a tooltip and no color. Pouzivatel picks the group color when the
    ''' logged-in account is a tUzivatelSkupina. Skupina names the user's group only for a
    ''' tUzivatel, and otherwise leaves the tooltip empty.
    ''' </summary>
    Friend Sub NastavZobrazeniePrvku(prvok As Control, ako As eNastavenieParamPrvku)
        Dim tooltip As String = String.Empty
        Select Case ako

            Case eNastavenieParamPrvku.Globalne
                tooltip = My.Resources.NastaveniaparEcoSunNastaveniePlatiPreBVsetkychBPouzivatelov

            Case eNastavenieParamPrvku.Pouzivatel
                If TypeOf NastaveniaUzivatel.Uzivatel Is tUzivatelSkupina Then
                    SetForeColorSkupina(prvok)
                    tooltip = String.Format(My.Resources.NastaveniaparEcoSunNastaveniePlatiPreSkupinuB0B, NastaveniaUzivatel.Uzivatel.LoginMeno)
                Else
                    SetForeColorUser(prvok)
                    tooltip = String.Format(My.Resources.NastaveniaparEcoSunNastaveniePlatiPrePouzivatelaB0B, NastaveniaUzivatel.Uzivatel.LoginMeno)
                End If


            Case eNastavenieParamPrvku.Skupina
                SetForeColorUser(prvok)
                If TypeOf NastaveniaUzivatel.Uzivatel Is tUzivatel Then
                    tooltip = String.Format(My.Resources.NastaveniaparEcoSunNastaveniePlatiPreSkupinuB0B, CType(NastaveniaUzivatel.Uzivatel, tUzivatel).Skupina.LoginMeno)
                End If

            Case eNastavenieParamPrvku.Pocitac
                SetForeColorPC(prvok)
                ' A remote desktop session gets a different message; both messages show
                ' Systemove.VratPocitacID.
                If SystemInformation.TerminalServerSession Then
                    tooltip = String.Format(My.Resources.NastaveniaparEcoSunNastaveniePlatiPreTotoVzdialenePrihlasenieB0B, Systemove.VratPocitacID)
                Else
                    tooltip = String.Format(My.Resources.NastaveniaparEcoSunNastaveniePlatiPreTentoPocitacB0B, Systemove.VratPocitacID)
                End If
        End Select

        ' Other control types get only the color; the tooltip is set with HTML formatting enabled.
        If TypeOf prvok Is BaseControl Then
            CType(prvok, BaseControl).AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.True
            CType(prvok, BaseControl).ToolTip = tooltip
        End If
    End Sub

    ''' <summary>
    ''' Always uses the user color, whatever the row's setting type.
    ''' </summary>
    Sub SetForeColor(row As DevExpress.XtraVerticalGrid.Rows.EditorRow)
        Dim farba As System.Drawing.Color
        farba = GetUserForeColor()


        row.Appearance.ForeColor = farba
    End Sub
    Public Sub SetForeColorUser(prvok As Control)
        SetForeColor(prvok, GetUserForeColor())
    End Sub
    Public Sub SetForeColorSkupina(prvok As Control)
        SetForeColor(prvok, GetUserGroupForeColor())
    End Sub

    Public Sub SetForeColorPC(prvok As Control)

        SetForeColor(prvok, GetPcForeColor())
    End Sub

    ''' <summary>
    ''' Returns the first color when Systemove.TmavaFarba reports the panel's BackColor as dark,
    ''' else the second; the group and computer colors below follow the same pattern.
    ''' </summary>
    Function GetUserForeColor() As System.Drawing.Color

        If Systemove.TmavaFarba(BackColor) Then
            Return System.Drawing.Color.FromArgb(255, 181, 217, 255)
        Else
            Return System.Drawing.Color.FromArgb(13, 36, 107)
        End If
    End Function
    Private Function GetUserGroupForeColor() As System.Drawing.Color

        If Systemove.TmavaFarba(BackColor) Then
            Return System.Drawing.Color.FromArgb(181, 255, 217)
        Else
            Return System.Drawing.Color.FromArgb(13, 87, 36)
        End If
    End Function
    Function GetPcForeColor() As System.Drawing.Color

        If Systemove.TmavaFarba(BackColor) Then
            Return System.Drawing.Color.FromArgb(255, 217, 181)
        Else
            Return System.Drawing.Color.FromArgb(107, 36, 13)
        End If
    End Function

    ''' <summary>
    ''' Inside a LayoutControl, the caption of the layout item that holds the control is colored
    ''' too.
    ''' </summary>
    Private Sub SetForeColor(prvok As Control, farba As System.Drawing.Color)
        prvok.ForeColor = farba
        If TypeOf prvok.Parent Is DevExpress.XtraLayout.LayoutControl Then
            CType(prvok.Parent, DevExpress.XtraLayout.LayoutControl).GetItemByControl(prvok).AppearanceItemCaption.ForeColor = farba
        End If
    End Sub
    ''' <summary>
    ''' Gets the settings object from XpObject for grids, or else from the first binding's
    ''' DataSource. The ?. operators do not guard the index, so a control with no bindings must not
    ''' reach here, as OznacGlobalnePrvky ensures.
    ''' </summary>
    Private Function RocneNastavenie(prvok As Control) As Boolean
        ' Kontrola či je to globálne nastavenie
        Dim FwObjektParam As Object

        If TypeOf prvok Is bPropertyGridControl Then
            FwObjektParam = CType(prvok, bPropertyGridControl).XpObject
        Else
            FwObjektParam = prvok?.DataBindings?(0)?.DataSource
        End If


        If FwObjektParam Is Nothing Then
            Return False
        End If
        ' tNastaveniaEcoSunGlobalRocna and tNastaveniaShopGlobal are also global, so such a
        ' control is marked global and yearly.
        If (TypeOf FwObjektParam Is tNastaveniaEcoSunGlobalRocna) _
            Or (TypeOf FwObjektParam Is tNastaveniaShopGlobal) _
            Or (TypeOf FwObjektParam Is tNastaveniaShopSkupina) _
            Or (TypeOf FwObjektParam Is tNastaveniaOasisUzivatel) _
            Or (TypeOf FwObjektParam Is tNastaveniaShopUzivatel) Then
            Return True
        Else
            Return False
        End If

    End Function
    Private Function GlobalneNastavenie(prvok As Control) As Boolean
        ' Kontrola či je to globálne nastavenie
        Dim FwObjektParam As Object

        If TypeOf prvok Is bPropertyGridControl Then
            FwObjektParam = CType(prvok, bPropertyGridControl).XpObject
        Else
            FwObjektParam = prvok?.DataBindings?(0)?.DataSource
        End If


        If FwObjektParam Is Nothing Then
            Return False
        End If
        ' Because computer types count as global, PocitacNastavenie only matters inside the global
        ' branch.
        If (TypeOf FwObjektParam Is tNastaveniaGlobal) _
            Or (TypeOf FwObjektParam Is tNastaveniaEcoSunGlobal) _
            Or (TypeOf FwObjektParam Is tNastaveniaEcoSunGlobalRocna) _
            Or (TypeOf FwObjektParam Is tNastaveniaEcoSunGlobalParam) _
            Or (TypeOf FwObjektParam Is tNastaveniaOasisGlobal) _
            Or (TypeOf FwObjektParam Is tNastaveniaShopGlobal) _
            Or (TypeOf FwObjektParam Is tNastaveniaPuGlobal) _
            Or (TypeOf FwObjektParam Is tOrganizacia) _
            Or (TypeOf FwObjektParam Is tNastaveniaEcoSunPocitac) _
            Or (TypeOf FwObjektParam Is tNastaveniaPocitac) _
            Or (TypeOf FwObjektParam Is tNastaveniaShopPocitac) _
            Or (TypeOf FwObjektParam Is tNastaveniaPamGlobal) Then
            Return True
        Else
            Return False
        End If

    End Function
    Private Function PocitacNastavenie(prvok As Control) As Boolean
        ' Kontrola či je to nastavenie pre počítač
        Dim FwObjektParam As Object
        If TypeOf prvok Is bPropertyGridControl Then
            FwObjektParam = CType(prvok, bPropertyGridControl).XpObject
        Else
            FwObjektParam = prvok?.DataBindings?(0)?.DataSource
        End If


        If FwObjektParam Is Nothing Then
            Return False
        End If
        If (TypeOf FwObjektParam Is tNastaveniaEcoSunPocitac) _
            Or (TypeOf FwObjektParam Is tNastaveniaPocitac) _
            Or (TypeOf FwObjektParam Is tNastaveniaShopPocitac) Then
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' Only tNastaveniaShopSkupina counts as a group setting; it is checked only for controls that
    ''' are not global.
    ''' </summary>
    Private Function SkupinaNastavenie(prvok As Control) As Boolean
        'Kontrola či je to nastavenie pre PC
        Dim FwObjektParam As Object
        If TypeOf prvok Is bPropertyGridControl Then
            FwObjektParam = CType(prvok, bPropertyGridControl).XpObject
        Else
            FwObjektParam = prvok?.DataBindings?(0)?.DataSource
        End If


        If FwObjektParam Is Nothing Then
            Return False
        End If
        If (TypeOf FwObjektParam Is tNastaveniaShopSkupina) Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Returns a new combo box item on each call. With the text editor disabled, only listed items
    ''' can be picked, and they appear in the collection's order.
    ''' </summary>
    Protected Function DajComboBoxPreRowEdit(kolekcia As ICollection) As RepositoryItemComboBox
        Dim re As RepositoryItemComboBox = New RepositoryItemComboBox
        re.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        re.Items.AddRange(kolekcia)
        Return re
    End Function
#End Region

End Class
