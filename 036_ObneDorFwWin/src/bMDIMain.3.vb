Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Snap.Core.API
Imports DevExpress.Snap.Core.Native.Data.Parser
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.Export
Imports DevExpress.Pdf

Partial Public Class bMDIMain
    Inherits ObneDor.Fw.Win.bXtraForm

    Public WithEvents BarSYSTEMVyvojarGodMode As DevExpress.XtraBars.BarButtonItem
    Public WithEvents TreeMdiList As DevExpress.XtraTreeList.TreeList
    Public WithEvents BNavBarControl1 As bNavBarControl

    Public Overridable ReadOnly Property ResManager As System.Resources.ResourceManager
        Get
            Return My.Resources.ResourceManager
        End Get
    End Property

    ''' <summary>
    ''' The modifier mask is tested bitwise, so Ctrl still counts when Shift or Alt is also held.
    ''' </summary>
    Public Shared Function JeStlacenyCTRL() As Boolean
        'Ctrl + kláves
        Return (Control.ModifierKeys And Keys.Control) = Keys.Control
    End Function

    ''' <summary>
    ''' This resets the error state. ZoznamChyb starts with an empty line so that appended errors
    ''' begin on their own line.
    ''' </summary>
    Public Overridable Sub ValidaciPredZobrazenimMainOkna()
        Problem = False
        ZoznamChyb = New Text.StringBuilder
        ZoznamChyb.AppendLine()
    End Sub

    ''' <summary>True when the demo notice is not to be shown (e.g. the program ends to run an update's setup).</summary>
    Public Shared NeChcemDemoInfo As Boolean

    Overridable Sub DemoInfo(ByVal nieOkno As Boolean, ByVal zKliku As Boolean)

    End Sub


    Overridable Function NastavOkna(
                  ByVal lOkno As Okno) As Boolean

        Return False
    End Function

    Private Sub xtraTabbedMdiManager1_MouseDown(sender As Object, e As MouseEventArgs)
    End Sub

    Public Overridable Function dajHlavneMenu() As DevExpress.XtraBars.Bar
        Return Nothing
    End Function

    Public Shared Okna As DictionaryOkna(Of String, Okno)


    Overridable Sub SetBarVisibility(Optional ByRef lBar1 As DevExpress.XtraBars.BarButtonItem = Nothing, Optional ByRef lBar2 As DevExpress.XtraBars.BarButtonItem = Nothing, Optional ByVal lVisible As Boolean = False)

    End Sub

    Overridable Sub SetApplyUserPremissions(Optional ByRef lBar1 As DevExpress.XtraBars.BarButtonItem = Nothing, Optional ByRef lBar2 As DevExpress.XtraBars.BarButtonItem = Nothing)

    End Sub

    Overridable Sub WebKontrolaLicencie(ByVal nekontrolujDatum As Boolean)
    End Sub

    Sub MdiChildRefreshGrid(ByVal pOkno As bXtraForm)
        ' The grid is refreshed only after the form has finished loading.
        If pOkno?.LayNew?.MainPanelGrid IsNot Nothing AndAlso pOkno.Loaded = True Then pOkno.LayNew.MainPanelGrid.RefreshGrid()
        pOkno?.RefreshPoAktivacii()
    End Sub

    Sub ClickSpustFavMenu(ByVal lLink As TreeStruct)
        Dim lRozlozenie As String
        lRozlozenie = ""
        Dim lAplikWin As AplikaciaWin
        lAplikWin = AplikaciaWin
        If Not AplikaciaWin.ROT.Aplikacia.Equals(lLink.TypApp) Then
            Dim lMenuModulu As DevExpress.XtraBars.BarCheckItem
            lMenuModulu = DajMenuModulu(lLink.TypApp)
            If lMenuModulu IsNot Nothing Then
                ' The key is year, period text and the module's numeric value joined by
                ' semicolons, so one AplikaciaWin is cached per module, year and period. It must
                ' match the key GenerujAppWin is asked to build.
                Dim lKey As String = $"{AplikaciaWin.ROT.AppRok.Rok};{AplikaciaWin.ROT.ObdobieStr};{CInt(lLink.TypApp)}"
                If AplikaciaWin.oAplikaciaMain.ApWinDict.ContainsKey(lKey) Then
                    lAplikWin = AplikaciaWin.oAplikaciaMain.ApWinDict.Item(lKey)
                Else
                    ' If the generated window is still not in ApWinDict afterwards, lAplikWin
                    ' stays the current AplikaciaWin and the screen opens in the current module.
                    AplikaciaWin.SpolocneAppWin.GenerujAppWin(lKey, True)
                    If AplikaciaWin.oAplikaciaMain.ApWinDict.ContainsKey(lKey) Then
                        lAplikWin = AplikaciaWin.oAplikaciaMain.ApWinDict.Item(lKey)
                    End If

                End If
            End If
        End If

        Dim bPrepniViaPrimitiveTabs As Boolean = False
        Dim lOkno As Okno = Nothing
        If Okna.ContainsKey(lLink.Key) Then
            lOkno = Okna(lLink.Key)
        Else
            ' A link whose key is not in Okna does nothing, and no splash has been shown yet.
            Exit Sub
        End If

        ' When this returns True, the rest of the method is skipped and no new document is built.
        bPrepniViaPrimitiveTabs = PreverExistenciuOkna(lLink, lAplikWin, bPrepniViaPrimitiveTabs, lOkno)


        If bPrepniViaPrimitiveTabs = False Then
            ' Any earlier splash is closed first. bolWaitSplash lets DocumentActivated close the
            ' new one once the document is shown.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            SpolFun.WaitForStartApp(True, $"{lOkno.FormCaption}", My.Resources.Otváram_okno, Me, Nothing, False)
            bolWaitSplash = True

            Dim lParamArray As Object() = {lAplikWin}

            Dim lform As bXtraForm = Nothing
            If lLink.Typ = etypStruct.Zaznam Then
                lform = SpustiMenuZaznam(lLink, lAplikWin)
                If lform IsNot Nothing Then
                    lform.OidZdroja = lLink.OidZdroj.ToString()
                End If
            Else
                lform = bMDIMain.Okno.CreateForm(lLink.Key, lParamArray)
            End If

            If lform IsNot Nothing Then
                ' Only Administracia, Vyhladavanie and Zostava force a layout by caption. For
                ' other types the empty string clears a forced layout left on the AplikaciaWin by
                ' an earlier opening.
                If lLink.Typ = etypStruct.Administracia Or lLink.Typ = etypStruct.Vyhladavanie Or lLink.Typ = etypStruct.Zostava Then lRozlozenie = lLink.Caption
                lform.AplikaciaWin.VynuteneRozlozenie = lRozlozenie

                SuspendControlDrawing.SuspendDrawing(Me)

                Dim lFloato As DevExpress.XtraBars.Docking2010.Views.Tabbed.FloatDocumentContainerDocument = Nothing
                Dim jeFloat As Boolean

                jeFloat = False
                Dim floatCount As Integer = -1
                If TabbedViewMain.ActiveDocument IsNot Nothing Then
                    ' With the right-click menu setting off, a right click does not float the new
                    ' tab. It only marks robiVymenuOkna.
                    If AplikaciaData.NastaveniaFw.Uzivatel.RightClickMenu = False Then
                        If MouseRight = True Then
                            MouseRight = False
                            robiVymenuOkna = True
                        End If
                    End If
                End If

                Dim id As String = System.Guid.NewGuid().ToString()
                Dim bAdoc As DevExpress.XtraBars.Docking2010.Views.BaseDocument
                ' The form is only parked in Tag under a fresh GUID. QueryControl hands it to the
                ' document and clears Tag when the tab first needs its control.
                bAdoc = TabbedViewMain.AddDocument(lform.Text, id)
                bAdoc.Tag = lform
                bAdoc.ControlName = id
                bAdoc.Image = (Okno.GetFormImageByFormName(lform.Name))
                bAdoc.Footer = DajPopisFormulara(lform.AplikaciaWin)
                ' Activation raises DocumentActivated, which closes the splash opened above.
                TabbedViewMain.Controller.Activate(bAdoc)

                If AplikaciaData.NastaveniaFw.Uzivatel.RightClickMenu = True Then
                    If MouseRight = True Then

                        MouseRight = False
                        TabbedViewMain.Controller.Float(bAdoc)
                    Else
                        ' The new document is already active, so one other document is closed per
                        ' opening. This keeps the count at 20 once the limit is reached. Exit For
                        ' stops the loop right after the collection changes.
                        If TabbedViewMain.Documents.Count > 20 Then
                            For Each doc In TabbedViewMain.Documents
                                If doc.Equals(TabbedViewMain.ActiveDocument) Then
                                Else
                                    TabbedViewMain.Controller.Close(doc)
                                    TabbedViewMain.Controller.RemoveDocument(doc)
                                    Exit For
                                End If

                            Next
                        End If
                    End If
                End If

                SuspendControlDrawing.ResumeDrawing(Me)
            Else
                ' No form could be created, so the splash is closed here because no activation
                ' will follow.
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                SpustiRychluVolbu(lLink.Key, lAplikWin)
            End If


        End If
    End Sub


    ''' <summary>
    ''' The base returns Nothing, so menu records open no form unless a derived class supplies one.
    ''' </summary>
    Public Overridable Function SpustiVolbuMenuZaznam(ltMenuZaznam As tMenuZaznam, lAplikaciaWin As AplikaciaWin) As bXtraForm
        Return Nothing
    End Function
    Private Function SpustiMenuZaznam(lLink As TreeStruct, lAplikaciaWin As AplikaciaWin) As bXtraForm
        Dim lform As bXtraForm
        lform = Nothing

        lform = NajdiMenuZaznam(lLink.OidZdroj.ToString(), lAplikaciaWin)

        Return lform
    End Function
    Private Function NajdiMenuZaznam(ByVal oidZdroja As String, ByVal lAplikaciaWin As AplikaciaWin) As bXtraForm
        Dim lform As bXtraForm = Nothing
        Using lUnit As UnitOfWorkSun = New UnitOfWorkSun(lAplikaciaWin.AplikaciaData)
            ' Guid.Parse throws on text that is not a GUID. A missing record gives Nothing.
            Dim ltMenuZaznam As tMenuZaznam = CType(lUnit.FindObject(Of tMenuZaznam)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(ltMenuZaznam.Oid)}= ? ", System.Guid.Parse(oidZdroja))), tMenuZaznam)

            If ltMenuZaznam IsNot Nothing Then
                ' Objects loaded through lUnit belong to a session that is disposed when this
                ' method returns.
                lform = SpustiVolbuMenuZaznam(ltMenuZaznam, lAplikaciaWin)
            End If
        End Using
        Return lform
    End Function
    Sub dajBlankDocument()
        ' If a floating document is active, it is closed instead of showing the blank document.
        If Me.TabbedViewMain.ActiveFloatDocument IsNot Nothing Then
            If Me.TabbedViewMain.ActiveFloatDocument.IsFloating = True Then
                Me.TabbedViewMain.Controller.Close(Me.TabbedViewMain.ActiveFloatDocument)
                Exit Sub
            End If
        End If
        ' Only one blank document is kept and reused.
        If Me.BlankDocument Is Nothing Then
            Dim id As String = System.Guid.NewGuid().ToString()
            Dim lform As New BlankForm
            Me.BlankDocument = TabbedViewMain.AddDocument(lform.Text, id)
            Me.BlankDocument.Tag = lform
            Me.BlankDocument.ControlName = id
            TabbedViewMain.Controller.Activate(Me.BlankDocument)
        Else
            TabbedViewMain.Controller.Activate(Me.BlankDocument)
        End If
    End Sub

    Private Function spustizFakeOkna(lbDocumentEmpty As bDocumentEmpty) As bXtraForm
        Dim lform As bXtraForm

        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        SpolFun.WaitForStartApp(True, $"{lbDocumentEmpty.NadpisOkna}", My.Resources.Otváram_okno, Me, Nothing, False)
        bolWaitSplash = True
        Dim rot As String
        rot = lbDocumentEmpty.Rot
        Dim lAplikacnyWIn As AplikaciaWin
        ' The module is resolved from the Rot text stored in the placeholder and falls back to the
        ' current AplikaciaWin.
        lAplikacnyWIn = AplikaciaWin.SpolocneAppWin.DajAPPWIN(rot, AplikaciaWin)
        Dim lParamArray As Object()
        Dim strData As String = Nothing
        If lAplikacnyWIn Is Nothing Then lAplikacnyWIn = AplikaciaWin
        lParamArray = {lAplikacnyWIn}
        If lbDocumentEmpty.PomParam IsNot Nothing Then
            lParamArray.Add(New FormParam(eAplikaciaTyp.Nedefinovane, lbDocumentEmpty.PomParam))
            strData = lbDocumentEmpty.PomParam
        End If

        lAplikacnyWIn.VynuteneRozlozenie = lbDocumentEmpty.RozlozenieOkna

        lform = Nothing

        ' Without a source record, the form is created by name, and an unknown name falls back to
        ' FormNedefinovaneOkno. With a source record, the forced layout is cleared and the menu
        ' record decides the form.
        If lbDocumentEmpty.OidZdroja.IsEmpty Then
            lform = CType(bMDIMain.Okno.CreateFormByFormName(lbDocumentEmpty.Name, lParamArray, strData), bXtraForm)

            If IsNothing(lform) Then
                lform = DirectCast(Activator.CreateInstance(GetType(FormNedefinovaneOkno), lParamArray), bXtraForm)
            End If

        Else
            lAplikacnyWIn.VynuteneRozlozenie = ""
            lform = NajdiMenuZaznam(lbDocumentEmpty.OidZdroja, lAplikacnyWIn)
            If lform IsNot Nothing Then lform.OidZdroja = lbDocumentEmpty.OidZdroja
        End If

        Return lform
    End Function
    ''' <summary>
    ''' Raised when a document first needs its control. Tag is cleared after the hand-over so the
    ''' form is not handed over twice.
    ''' </summary>
    Private Sub TabbedViewMain_QueryControl(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs) Handles TabbedViewMain.QueryControl
        zamenaFakeokna = True
        If TypeOf e.Document.Tag Is bDocumentEmpty Then
            Dim lbDocumentEmpty As bDocumentEmpty = e.Document.Tag
            ' A placeholder named BlankForm gets a fresh BlankForm without a splash.
            If lbDocumentEmpty.Name = "BlankForm" Then
                Dim MyControl As BlankForm = New BlankForm()
                e.Control = MyControl
            Else
                Dim lform As bXtraForm = spustizFakeOkna(lbDocumentEmpty)
                ' Tag is cleared even when no form was built, so the placeholder is not rebuilt.
                e.Document.Tag = Nothing

                e.Control = lform
                If lform IsNot Nothing Then
                    e.Document.Footer = DajPopisFormulara(lform?.AplikaciaWin)
                End If

            End If
        Else
            If TypeOf e.Document.Tag Is BlankForm Then
                e.Control = e.Document.Tag
                e.Document.Tag = Nothing
            Else
                If TypeOf e.Document.Tag Is bXtraForm Then
                    e.Control = e.Document.Tag
                    e.Document.Footer = DajPopisFormulara(CType(e.Document.Tag, bXtraForm).AplikaciaWin)
                    e.Document.Tag = Nothing
                Else
                    ' Any other Tag yields a blank form, and this document becomes BlankDocument.
                    e.Document.Tag = Nothing
                    Dim MyControl As BlankForm = New BlankForm()
                    e.Control = MyControl
                    Me.BlankDocument = e.Document

                End If
            End If

        End If


    End Sub

    Function DajPopisFormulara(laplikwin As AplikaciaWin) As String

        ' The result is the module, two spaces, then year/period. A Nothing argument throws, which
        ' is why the caller above checks lform first.
        Return $"{laplikwin.ROT.Aplikacia}  {laplikwin.ROT.AppRok.Rok}/{laplikwin.ROT.ObdobieStr}"
    End Function
    Private Sub TabbedView1_DocumentActivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs) Handles TabbedViewMain.DocumentActivated
        DocumentActivated(e)
        activateDocument = e.Document

        If bolWaitSplash = True Then
            bolWaitSplash = False

            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End If
    End Sub

End Class
