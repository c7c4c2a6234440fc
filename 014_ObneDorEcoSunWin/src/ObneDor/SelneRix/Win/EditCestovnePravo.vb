' Edits one tCestovnePravo record, filling gaps from a parent tVycisleniePravo (pomOdkaz) and then
' binding each editor to a property of editPravo through the base form's BindXpo helpers. On load
' it reads a per-user XML file holding the last fuel price with VAT and the last vehicle Oid, and
' on close it writes them back, so those two values carry over between sessions. A popup menu on
' BSimpleButtonCesty lists distinct route texts built from an XPView over tCestovnePravo rows and
' from the parent's Cestovne collection. Several change handlers commit control values into the
' bound object at once.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports Google.Apis.Calendar.v3
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Base.Subory
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Utils.Menu
Imports ObneDor.SelneRix.Data.Esw

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class EditCestovnePravo
    Inherits _frmEditDetail

    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BCalcEditCenaPalivaSDph As bCalcEdit
    Friend WithEvents BLookUpEditSadzbaDPHPalivo As bLookUpEdit
    Friend WithEvents LayoutControlItem27 As bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup

    ''' <summary>
    ''' Filled by dajXpView; set to Nothing when its query throws, which CreatePopupMenu checks
    ''' before its first pass.
    ''' </summary>
    Public XpView1 As XPView
    ''' <summary>
    ''' Source of the default Stupen and VAT rates and of the Cestovne list shown in the popup;
    ''' InitProperties sets it before InitPanels builds the menu that reads it.
    ''' </summary>
    Public pomOdkaz As tVycisleniePravo = Nothing

    ''' <summary>
    ''' Replaced by NacitajObj with the deserialized file, or Nothing when no file exists; UlozObj
    ''' creates a new instance in that case.
    ''' </summary>
    Public LparamCestovnehoPravo As NastavenieCestovnehoPravo

    ''' <summary>
    ''' File name only; dajAdresarUserOkna supplies the folder, so each form name and login gets its
    ''' own copy.
    ''' </summary>
    Public SuborPreOdkladanie As String = "PomOdloz.mem"
    ''' <summary>
    ''' Declared without an As clause, so it is typed Object and its members are reached by late
    ''' binding; the click handler casts it to IDXDropDownControl to show it.
    ''' </summary>
    Private BPopupMenu2 = New DevExpress.Utils.Menu.DXPopupMenu

    ''' <summary>
    ''' Builds the controls only; InitProperties does not run, so no defaults or bindings are set
    ''' up.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitProperties has to follow InitializeComponent because it binds the controls created
    ''' there.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()

        ' Only a NewDefault record gets the current date; other modes keep the stored value.
        If EditMod = EditMod.NewDefault Then
            editPravo.Datum = Now
        End If
        ' A linked Vycislenie takes precedence; otherwise ParentObject is converted to
        ' tVycisleniePravo, and the later reads of pomOdkaz assume one of the two is set.
        If editPravo.Vycislenie IsNot Nothing Then
            pomOdkaz = editPravo.Vycislenie
        Else
            pomOdkaz = ParentObject
        End If

        ' Defaults are written before binding so the editors show them instead of empty values.
        If editPravo.Stupen Is Nothing Then
            editPravo.Stupen = pomOdkaz.Stupen
        End If

        If editPravo.UlohaVezba IsNot Nothing Then
            BLinkLabelUloha.Text = editPravo.UlohaVezba.LogString
        End If

        BindXpoDateEdit(BDateEditDatum, NameOf(editPravo.Datum))
        BindXpoTextEdit(BTextEditPopis, NameOf(editPravo.Popis))

        BindXpoTextEdit(BCalcEditCenaPaliva, tCestovnePravo.Fields.PalivoCenaVyska.PropertyName)
        BindXpoTextEdit(BCalcEditCenaPalivaSDph, tCestovnePravo.Fields.PalivoCenaVyskaSDph.PropertyName)

        BindXpoTextEdit(BCalcEditPocZacKm, NameOf(editPravo.PzPolhodin))
        BindXpoTextEdit(BCalcEditPocKm, NameOf(editPravo.PocetKm))

        ' The vehicle and both city lookups each get their own server-mode source in
        ' EditUnitOfWork, so chosen objects belong to the same session as editPravo.
        BindXpoGridLookup(BGridLookUpEditXnoUkon, NameOf(editPravo.VozidloNazov), New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tMotoroveVozidlo)), "Vozidlo!", New String() {NameOf(editPravo.VozidloNazov)}, 0)
        BindXpoGridLookup(BLookUpEditXnoNastupSC, tMesto.Fields.MestoNazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tMesto)), "PrikazZaciatokMiesto!", New String() {tMesto.Fields.MestoNazov.PropertyName}, 0)
        BindXpoGridLookup(BLookUpEditXpcUkoncenieSC, tMesto.Fields.MestoNazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tMesto)), "PrikazKoniecMiesto!", New String() {tMesto.Fields.MestoNazov.PropertyName}, 0)

        BindXpoLookup(BLookUpEditXpcStupen, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)), NameOf(editPravo.Stupen) & "!", New String() {"Nazov"})

        BindXpoTextEdit(BCalcEditZakNah1Km, NameOf(editPravo.ZakNahr1kmDec))
        BindXpoTextEdit(BCalcEditKazPolhod, NameOf(editPravo.RezijnyPausalDec))
        BindXpoTextEdit(BCalcEditPriemSpotreba, NameOf(editPravo.VozidloSpotrebaPriemer))

        BindXpoCheckEdit(BCheckEditNepocitat, NameOf(editPravo.Nepocitat))
        BindXpoCheckEdit(BCheckEditaSpet, NameOf(editPravo.aSpet))

        BindXpoTextEdit(BCalcEditNahrCestAdv, NameOf(editPravo.NahrCestAdv))
        BindXpoTextEdit(BCalcEditNahrCestAdvSDph, NameOf(editPravo.NahrCestAdvSDph))
        BindXpoTextEdit(BCalcEditNahrStratCasAdv, NameOf(editPravo.NahrStratCasAdv))
        BindXpoTextEdit(BCalcEditNahrStratCasAdvSDph, NameOf(editPravo.NahrStratCasAdvSDph))

        ' One collection of rates valid right now (PlatnostOd <= now <= PlatnostDo, both
        ' inclusive) feeds all three VAT lookups, so a rate outside that window is not among the
        ' choices.
        Dim xpcDphSadzby = New XPCollection(EditUnitOfWork, GetType(tDphSadzba), CriteriaOperator.Parse("PlatnostOd <= ? and PlatnostDo >= ? ", Now, Now))

        ' All three rates fall back to the same pomOdkaz.DphSadzba when unset.
        If editPravo.DphSadzba Is Nothing Then editPravo.DphSadzba = pomOdkaz.DphSadzba

        BindXpoLookup(BLookUpEditSadzbaDPHCest, NameOf(editPravo.DphSadzba.Percento), xpcDphSadzby, "DPHSadzba!", New String() {"Percento"})

        If editPravo.DphSadzba2 Is Nothing Then editPravo.DphSadzba2 = pomOdkaz.DphSadzba
        BindXpoLookup(BLookUpEditSadzbaDPHCas, NameOf(editPravo.DphSadzba2.Percento), xpcDphSadzby, "DPHSadzba2!", New String() {"Percento"})

        If editPravo.DphSadzbaPaliva Is Nothing Then editPravo.DphSadzbaPaliva = pomOdkaz.DphSadzba
        BindXpoLookup(BLookUpEditSadzbaDPHPalivo, NameOf(editPravo.DphSadzbaPaliva.Percento), xpcDphSadzby, NameOf(editPravo.DphSadzbaPaliva) & "!", New String() {"Percento"})

        InitPanels()
    End Sub


    ''' <summary>
    ''' The popup menu is rebuilt before the base panels are initialised.
    ''' </summary>
    Public Overrides Sub InitPanels()
        CreatePopupMenu()
        MyBase.InitPanels()
    End Sub

    Private Sub frmEditAdresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In the designer the database and file work below is skipped.
        If Systemove.IsDesignMode Then Exit Sub

        LoadInitControls()

        ' The caption is the table name that AplikaciaData returns for tCestovnePravo.
        Text = AplikaciaData.NazovTabulky(EditUnitOfWork, GetType(tCestovnePravo))

        LparamCestovnehoPravo = New NastavenieCestovnehoPravo

        NacitajObj()
    End Sub

    Public Sub LoadInitControls()
        BDateEditDatum.Select()
    End Sub

    ''' <summary>
    ''' EditObject cast to tCestovnePravo; the bindings and handlers all go through this.
    ''' </summary>
    Public ReadOnly Property editPravo As tCestovnePravo
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' EndCurrentEdit pushes the new value into the bound object immediately rather than when focus
    ''' leaves the editor.
    ''' </summary>
    Private Sub BGridLookUpEditXnoUkon_EditValueChanged_1(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoUkon.EditValueChanged
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Right-click browses the grid of tZNahrada1KmPravo records; left-click opens the record in
    ''' ZakNahr1Km in Browse mode, and does nothing when none is linked.
    ''' </summary>
    Private Sub BSimpleButtonZNahrada1Km_MouseDown(sender As Object, e As MouseEventArgs) Handles BSimpleButtonZNahrada1Km.MouseDown
        If e.Button = MouseButtons.Right Then
            AplikaciaWin.ZobrazGridZaTypTabuly(AplikaciaWin, GetType(tZNahrada1KmPravo), EditMod.Browse, Nothing)
        ElseIf e.Button = MouseButtons.Left Then
            If editPravo.ZakNahr1Km IsNot Nothing Then
                AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.ZakNahr1Km, Nothing, AplikaciaWin, oPomocnyObjekt, EditMod.Browse, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the button above, for tRezijnyPausalPravo and the linked RezijnyPausal.
    ''' </summary>
    Private Sub BSimpleButtonRezijnyPausal_MouseDown(sender As Object, e As MouseEventArgs) Handles BSimpleButtonRezijnyPausal.MouseDown
        If e.Button = MouseButtons.Right Then
            AplikaciaWin.ZobrazGridZaTypTabuly(AplikaciaWin, GetType(tRezijnyPausalPravo), EditMod.Browse, Nothing)
        ElseIf e.Button = MouseButtons.Left Then
            If editPravo.RezijnyPausal IsNot Nothing Then
                AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.RezijnyPausal, Nothing, AplikaciaWin, oPomocnyObjekt, EditMod.Browse, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
            End If
        End If
    End Sub

    Private Sub BLookUpEditXnoNastupSC_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoNastupSC.EditValueChanged
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub

    Private Sub BLookUpEditXpcUkoncenieSC_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcUkoncenieSC.EditValueChanged
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Shared by both distance buttons: right-click browses tVzdialenosti, left-click opens the
    ''' linked Vzdialenost when there is one.
    ''' </summary>
    Private Sub BSimpleButton2_MouseDown(sender As Object, e As MouseEventArgs) Handles BSimpleButtonZM.MouseDown, BSimpleButtonDM.MouseDown
        If e.Button = MouseButtons.Right Then
            AplikaciaWin.ZobrazGridZaTypTabuly(AplikaciaWin, GetType(tVzdialenosti), EditMod.Browse, Nothing)
        ElseIf e.Button = MouseButtons.Left Then
            If editPravo.Vzdialenost IsNot Nothing Then
                AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.Vzdialenost, Nothing, AplikaciaWin, oPomocnyObjekt, EditMod.Browse, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
            End If
        End If
    End Sub

    Private Sub BCheckEditaSpet_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditaSpet.CheckedChanged
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub


    ''' <summary>
    ''' Restores the saved fuel price into both the editor and the object, and re-selects the last
    ''' vehicle by parsing OidAuta as a Guid and looking it up in EditUnitOfWork; Guid.Parse throws
    ''' if the stored text is not a GUID.
    ''' </summary>
    Private Sub NacitajObj()

        LparamCestovnehoPravo = DirectCast(Nacitaj(SuborPreOdkladanie, GetType(NastavenieCestovnehoPravo)), NastavenieCestovnehoPravo)
        If LparamCestovnehoPravo IsNot Nothing Then
            BCalcEditCenaPalivaSDph.EditValue = LparamCestovnehoPravo.CenaPaliva
            editPravo.PalivoCenaVyskaSDph = LparamCestovnehoPravo.CenaPaliva

            If LparamCestovnehoPravo.OidAuta IsNot Nothing Then
                Dim uid As Guid = Guid.Parse(LparamCestovnehoPravo.OidAuta)
                BGridLookUpEditXnoUkon.EditValue = DirectCast(EditUnitOfWork.GetObjectByKey(GetType(tMotoroveVozidlo), uid), tMotoroveVozidlo)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Path is the user folder plus the file name; returns Nothing when the file is absent, which
    ''' NacitajObj treats as nothing saved.
    ''' </summary>
    Private Function Nacitaj(lSubor As String, typus As Type) As Object

        Dim lCesta As String = dajAdresarUserOkna() & lSubor
        Dim vratObj As Object = Nothing

        If Not My.Computer.FileSystem.FileExists(lCesta) Then Return Nothing

        Dim lSer As New Xml.Serialization.XmlSerializer(typus)
        Dim lStream As New FileStream(lCesta, FileMode.Open, FileAccess.Read)

        Dim lReader As New Xml.XmlTextReader(lStream)
        ' With no resolver, the reader fetches no external entities or DTDs while parsing the
        ' file.
        lReader.XmlResolver = Nothing
        vratObj = Nothing

        vratObj = DirectCast(lSer.Deserialize(lReader), NastavenieCestovnehoPravo)
        lReader.Close()
        lStream.Close()


        lStream.Dispose()
        lStream = Nothing
        Return vratObj
    End Function

    ''' <summary>
    ''' Runs on every close, whether or not the record itself was saved.
    ''' </summary>
    Private Sub EditCestovnePravo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        UlozObj()
    End Sub

    ''' <summary>
    ''' Keeps the previous price when the calc edit is empty (it then holds DBNull), and stores the
    ''' vehicle as its Oid string, which NacitajObj reads back with Guid.Parse.
    ''' </summary>
    Private Sub UlozObj()
        If LparamCestovnehoPravo Is Nothing Then LparamCestovnehoPravo = New NastavenieCestovnehoPravo

        If Not BCalcEditCenaPalivaSDph.EditValue.Equals(DBNull.Value) Then
            LparamCestovnehoPravo.CenaPaliva = DirectCast(BCalcEditCenaPalivaSDph.EditValue, Decimal)
        End If

        If BGridLookUpEditXnoUkon.EditValue IsNot Nothing Then
            If Not BGridLookUpEditXnoUkon.EditValue.Equals(DBNull.Value) Then
                LparamCestovnehoPravo.OidAuta = CType(BGridLookUpEditXnoUkon.EditValue, tMotoroveVozidlo).Oid.ToString
            End If
        End If

        Uloz(SuborPreOdkladanie, LparamCestovnehoPravo, GetType(NastavenieCestovnehoPravo))
    End Sub

    ''' <summary>
    ''' Both Nacitaj and Uloz append the file name to this, so reading and writing use the same path
    ''' built from the form Name and the current login.
    ''' </summary>
    Private Function dajAdresarUserOkna() As String
        Return AddBs(AplikaciaData.Cesty.UsersDir(Name, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False))
    End Function

    ''' <summary>
    ''' Creates the folder when missing; a read-only file produces a warning and the write is
    ''' skipped, otherwise FileMode.Create truncates and overwrites it.
    ''' </summary>
    Private Sub Uloz(lSubor As String, objektUlozenia As Object, typus As Type)
        Dim lNactSuborInfo As New FileInfo(dajAdresarUserOkna() & lSubor)

        If Not My.Computer.FileSystem.DirectoryExists(lNactSuborInfo.DirectoryName) Then
            My.Computer.FileSystem.CreateDirectory(lNactSuborInfo.DirectoryName)
        End If
        Select Case JeSuborReadOnly(lNactSuborInfo.FullName)
            Case eTypReadOnly.IsReadOnly
                Info.Vystraha(MLString.ml_string(2569, "Súbor je zamknutý : ") & vbNewLine & lNactSuborInfo.Name)
                Exit Sub
        End Select


        Dim lSer As New Xml.Serialization.XmlSerializer(typus)
        Dim lStream As New FileStream(lNactSuborInfo.FullName, FileMode.Create)
        Dim lWriter As New Xml.XmlTextWriter(lStream, Nothing)
        lSer.Serialize(lWriter, objektUlozenia)

        lWriter.Close()
        lStream.Close()


        lStream.Dispose()
        lStream = Nothing
    End Sub


    ''' <summary>
    ''' Projects every tCestovnePravo row, with no filter, to start and end city names and Oids,
    ''' aSpet and PocetKm; reading Count forces the query to run here, so any failure leaves XpView1
    ''' Nothing instead of surfacing later.
    ''' </summary>
    Public Function dajXpView() As DevExpress.Xpo.XPView

        XpView1 = New DevExpress.Xpo.XPView(EditUnitOfWork, GetType(tCestovnePravo))
        XpView1.Properties.AddRange(New ViewProperty() {
                                       New ViewProperty("Zmesta", SortDirection.None, "[PrikazZaciatokMiesto.MestoNazov]", True, True),
                                       New ViewProperty("ZmestaOid", SortDirection.None, "[PrikazZaciatokMiesto.Oid]", False, True),
                                       New ViewProperty("DoMesta", SortDirection.None, "[PrikazKoniecMiesto.MestoNazov]", True, True),
                                       New ViewProperty("DoMestaOid", SortDirection.None, "[PrikazKoniecMiesto.Oid]", False, True),
                                       New ViewProperty("Aspet", SortDirection.None, "[aSpet]", True, True),
                                       New ViewProperty("PocetKm", SortDirection.None, "[PocetKm]", True, True)
                                       })
        Try
            Dim x As Integer = XpView1.Count
        Catch ex As Exception
            XpView1 = Nothing
        End Try


        Return XpView1
    End Function


    ''' <summary>
    ''' Clears the menu and fills it in two passes; the dictionary keyed by the label text keeps
    ''' each text once across both passes.
    ''' </summary>
    Private Sub CreatePopupMenu()

        BPopupMenu2.items.clear

        dajXpView()

        Dim mi As DevExpress.Utils.Menu.DXMenuItem
        Dim retazec As String = String.Empty

        Dim zoznamVarieble As New Dictionary(Of String, Integer)
        Dim pocitadlo As Integer = 0

        If XpView1 IsNot Nothing Then

            For i As Integer = 0 To XpView1.Count - 1
                Dim ViewRec As ViewRecord = XpView1(i)

                ' Example: Zmesta "A", DoMesta "B", PocetKm 12.5, Aspet True gives "z A do B, 12.5
                ' km a späť", with the decimal formatted by the current culture.
                retazec = String.Format("z {0} do {1}, {2} km {3}", DirectCast(ViewRec("Zmesta"), String), DirectCast(ViewRec("DoMesta"), String), DirectCast(ViewRec("PocetKm"), Decimal).ToString, IIf(DirectCast(ViewRec("Aspet"), Boolean), "a späť", String.Empty).ToString)

                If zoznamVarieble.ContainsKey(retazec) Then Continue For

                pocitadlo = pocitadlo + 1
                zoznamVarieble.Add(retazec, pocitadlo)

                mi = New DevExpress.Utils.Menu.DXMenuItem(retazec, AddressOf OnItemClick)
                ' First-pass items carry the row index in XpView1 as Tag, while second-pass items
                ' carry the tCestovnePravo object itself.
                mi.Tag = i
                BPopupMenu2.Items.Add(mi)
            Next

        End If

        Dim startGroup As Boolean = False
        Dim nadzena As Boolean = False

        ' Second pass adds the parent's own records whose Oid is not Guid.Empty; a missing city
        ' becomes an empty string in the text.
        For Each itemP As tCestovnePravo In pomOdkaz.Cestovne
            If Not itemP.Oid.Equals(Guid.Empty) Then
                Dim prvyVozidlo = String.Empty
                Dim druheVozidlo = String.Empty
                If Not IsNothing(itemP.PrikazZaciatokMiesto) Then
                    prvyVozidlo = itemP.PrikazZaciatokMiesto.MestoNazov
                End If
                If Not IsNothing(itemP.PrikazKoniecMiesto) Then
                    druheVozidlo = itemP.PrikazKoniecMiesto.MestoNazov
                End If
                retazec = String.Format("z {0} do {1}, {2} km {3}", prvyVozidlo, druheVozidlo, itemP.PocetKm, IIf(itemP.aSpet, "a späť", String.Empty).ToString)


                nadzena = False

                ' A route already listed by the first pass gives the same text and is skipped, so
                ' only new texts are added.
                If zoznamVarieble.ContainsKey(retazec) Then nadzena = True
                If nadzena = False Then
                    pocitadlo = pocitadlo + 1
                    zoznamVarieble.Add(retazec, pocitadlo)

                    mi = New DevExpress.Utils.Menu.DXMenuItem(retazec, AddressOf OnItemClick)
                    mi.Tag = itemP
                    ' Only the first item added here gets BeginGroup, separating this pass's
                    ' entries from the earlier ones.
                    If startGroup = False Then
                        startGroup = True
                        mi.BeginGroup = True
                    End If
                    BPopupMenu2.Items.Add(mi)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Shows the menu at point 0,0 relative to BSimpleButtonCesty, using BarManagerEdit as the
    ''' manager.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCesty.Click

        ' Show the popup menu.
        DirectCast(BPopupMenu2, DevExpress.Utils.Menu.IDXDropDownControl).Show(BarManagerEdit, BSimpleButtonCesty, New Point)

    End Sub

End Class
End Namespace
