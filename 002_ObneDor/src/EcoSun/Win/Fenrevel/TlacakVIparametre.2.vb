' Edits the printing settings for one kind of stock document (issue slip, loan, return slip or
' receipt) and saves them when the page is left. The constructor that takes parameters calls
' Inicializacia, which uses GetIndex to pick the parameter object and relabel the page. It then
' binds the controls two-way to that object and shows or hides items based on the document index
' and global flags. LostPage commits the object's session, and the iTlacDokladu properties read
' the copy settings straight from the same object.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout


Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakVIparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu


    ''' <summary>
    ''' Inicializacia is not called here, so no parameter object is chosen and no control is bound.
    ''' </summary>
    Public Sub New()
        kdeUmiestniPodpisNaDoklade = "Podpis"

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, _
                   ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, _
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        ' The base constructor runs first; InitializeComponent must come before Inicializacia
        ' because Inicializacia binds and hides the controls the designer creates.
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        kdeUmiestniPodpisNaDoklade = "Podpis"
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TypParametrov = eGroupNastavenieTlace.Doklady
        Inicializacia()

    End Sub
    ''' <summary>
    ''' Always returns True, so this page never blocks leaving it on validation grounds.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
    Private Sub Inicializacia()

        Dim XPCS As XPServerCollectionSourceSun


        ' The document index picks the parameter object and the caption. For example, index 243
        ' gets the issue-slip parameters, and "F1" in the item caption becomes "D". Any index not
        ' listed falls to the receipt branch.
        Select Case GetIndex()

            Case 101, 243, 1013
                ParaTlaDoklo = oAplikaciaWin.AplikaciaData.Nastavenia.NastFenrevelTlacParam.ParamTlacDokladVI
                zmenKlavesu(LayoutControlItem8, "F1", "D")
                zmenKlavesu(LayoutControlItem13, "F2", "Alt + D")
                EmptySpaceItem4.Text = "Výdajka"
            Case 1031
                ParaTlaDoklo = oAplikaciaWin.AplikaciaData.Nastavenia.NastFenrevelTlacParam.ParamTlacDokladVIZaozicky
                zmenKlavesu(LayoutControlItem8, "F1", "Z")
                LayoutControlItem5.Visibility = Utils.LayoutVisibility.Never
                EmptySpaceItem4.Text = "Zápožička"

            Case 241
                ParaTlaDoklo = oAplikaciaWin.AplikaciaData.Nastavenia.NastFenrevelTlacParam.ParamTlacDokladVIVratenka
                zmenKlavesu(LayoutControlItem8, "F1", "T")
                LayoutControlItem5.Visibility = Utils.LayoutVisibility.Never
                EmptySpaceItem4.Text = "Vrátenka"
            Case Else
                EmptySpaceItem4.Text = "Príjemka"
                ParaTlaDoklo = oAplikaciaWin.AplikaciaData.Nastavenia.NastFenrevelTlacParam.ParamTlacDokladPI
                ' The replacement text includes literal quote marks, so "F1" becomes "D" with the
                ' quotes shown, unlike the issue-slip branch.
                zmenKlavesu(LayoutControlItem8, "F1", """D""")
                zmenKlavesu(LayoutControlItem13, "F2", "Alt + D")

        End Select
        ' Later lines use this unit of work for the postfix lookup and for CommitChanges in
        ' LostPage, so edits to ParaTlaDoklo are saved through its own session.
        Uow = ParaTlaDoklo.Session ' jednoduchší prístup k UOW
        ' OnPropertyChanged writes each edit into the object at once, not only on validation, so
        ' the object holds the edited values when LostPage runs.
        BSpinEditPocKopii.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "PocetKopiiTlacenychDokladov", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        SetParams(BImageComboBoxSposobTlacPoVyst, ParaTlaDoklo, "CoTlacDokladPoVystaveni", GetType(eTypCoTlacak))
        SetParams(BImageComboBoxCoTlacPriKlavese, ParaTlaDoklo, "CoTlacDokladPoKlavese", GetType(eTypCoTlacak))
        SetParams(BImageComboBoxCoTlacPriAltKlavese, ParaTlaDoklo, "CoTlacDokladPoAltKlavese", GetType(eTypCoTlacak))
        CheckEditTlacCisloTov.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacCisloTovaru", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditNeVrchTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "VrchnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditNeSpodTextDokl.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "SpodnaPoznamkaDokladu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditnetlacPoznPolozky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "PoznamkaPolozky", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacEANPoloziek.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitEANPolozka", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacVC.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacVyrobneCisla", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTalcObrazKarty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitObrazokKarty", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitNazov2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitNazov2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitNazov3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitNazov3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitCeny.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitCenyPoloziek", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitPoradie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitPoradie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitZakazky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitZakazky", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacPredajCeny.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitPredajCeny", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitSarze.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitSarze", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditRozpisVedlMJ.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "RozpisVedlajsejMJ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditZjednotitKopie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "ZjednotitKopie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BindXpoCheckEdit(BCheckEditTlacitHmotnost, "TlacitHmotnost", ParaTlaDoklo)
        SetParams(BImageComboBoxEditCenovaHladina, ParaTlaDoklo, "TlacitCenovaHladina", GetType(eCenoveHladiny))
        SetParams(BImageComboBoxEditZdanenie, ParaTlaDoklo, "TlacitBezDphSDph", GetType(eBezDphSDPH))
        ' This runs after SetParams has filled the price-level combo, so there are items to remove
        ' and a default to choose from.
        NastavZoznamHladin()

        ' The lookup lists tPostfixObrazky records from the same session and shows their Text and
        ' Popis columns.
        XPCS = New XPServerCollectionSourceSun(Uow, GetType(tPostfixObrazky))
        BindXpoGridLookup(BGridLookUpEditPostfix, "Text", XPCS, "PostfixObrazku!", New String() {"Text", "Popis"}, ParaTlaDoklo)
        BindXpoTextEdit(BTextEditKoncovka, "KoncovkaObrazkuSuboru", ParaTlaDoklo)
        CheckEditTriedVzostupne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TriedenieVzostupne", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        SetParams(BImageComboBoxEditTriedPoloziek, ParaTlaDoklo, "TriedeniePoloziek", GetType(eTriedeniePolozieDokladu))
        ' Only indexes 101, 1013 and 241 show the accounting-rule option and the alcohol-quantity
        ' group. For example, 243 uses the same issue-slip parameters but has both hidden.
        If {101, 1013, 241}.Contains(GetIndex) = True Then
            ' Názov dokladu IndexEcosunInterny
            BCheckEditUctovnyPredpis.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "TlacitUctovnyPredpis", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            SetVisibility({BLayoutControlItemTlacitUctoPredpis}, True)
            Base_RadioGroupMnozstvoAlkoholu_Inicializacia(layMnozstvoAlkoholu, BRadioGroupMnozstvoAlkoholu, ParaTlaDoklo)
        Else
            SetVisibility({BLayoutControlItemTlacitUctoPredpis, layMnozstvoAlkoholu}, False, False)
        End If


        ' With the serial-number module off, the stored value is cleared as well as the checkbox.
        ' This keeps a True left in the object from taking effect while the control is disabled.
        If Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyrCisla = False Then
            ParaTlaDoklo.TlacVyrobneCisla = False
            CheckEditTlacVC.Checked = False
            CheckEditTlacVC.Enabled = False
        End If

        ' The option to send the document for signature appears only when
        ' SkontrolujPripojenieWacom returns True.
        BLayoutControlItemOdoslatDokumentNaPodpis.Visibility = If(SkontrolujPripojenieWacom(), Utils.LayoutVisibility.Always, Utils.LayoutVisibility.Never)

        ' The carrier and tenant signature options are bound only in this branch. Otherwise they
        ' are hidden and stay unbound.
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Welbenex Then
            BLayoutControlItemPodpisDopravcu.Visibility = Utils.LayoutVisibility.Always
            BLayoutControlItemPodpisNajomcu.Visibility = Utils.LayoutVisibility.Always

            BCheckEditPodpisDopravcu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "HladajPodpisDopravcuNaDoklade", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
            BCheckEditPodpisNajomcu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ParaTlaDoklo, "HladajPodpisNajomcuNaDoklade", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Else

            BLayoutControlItemPodpisDopravcu.Visibility = Utils.LayoutVisibility.Never
            BLayoutControlItemPodpisNajomcu.Visibility = Utils.LayoutVisibility.Never

        End If

    End Sub
    ''' <summary>
    ''' Replaces every occurrence of v1 in the caption with v2, and leaves the caption unchanged if
    ''' v1 is absent. The parameter name does not tie it to LayoutControlItem8; any item can be
    ''' passed.
    ''' </summary>
    Private Sub zmenKlavesu(layoutControlItem8 As Fw.Win.bLayoutControlItem, v1 As String, v2 As String)
        layoutControlItem8.Text = layoutControlItem8.Text.Replace(v1, v2)
    End Sub

    Private Sub NastavZoznamHladin()
        Dim polePocetHodnot As Array = System.Enum.GetValues(GetType(eCenoveHladiny))
        ' Subtracting one gives the last index for the inclusive For loop. For example, 11 names
        ' give pocetHodnot 10, so indexes 0 to 10 are visited.
        Dim pocetHodnot As Integer = System.Enum.GetNames(GetType(eCenoveHladiny)).Length - 1 ' aby to nebolo 11 ale 10
        For index As Integer = 0 To pocetHodnot
            Dim Hodnota As Object = polePocetHodnot(index)
            ' Enum values of 0 or less, or above 8, are removed from the combo outright.
            If CInt(Hodnota) <= 0 OrElse CInt(Hodnota) > 8 Then
                BImageComboBoxEditCenovaHladina.OdstranItem(Hodnota)
            Else
                ' The member name is built from the loop index, not the enum value; for example,
                ' index 3 reads "CharakterCeny3". Levels whose price character is ZakonCeny are
                ' removed.
                Dim charakterCeny = oAplikaciaWin.AplikaciaData.Nastavenia.GlobalOasis.GetMemberValue(String.Format("CharakterCeny{0}", CStr(index)))
                If charakterCeny = eCharakterCeny.ZakonCeny Then
                    BImageComboBoxEditCenovaHladina.OdstranItem(Hodnota)
                End If
            End If
        Next
        ' If the bound value is empty after removals, the first remaining item is selected.
        ' FirstOrDefault gives Nothing when every item was removed.
        If Not DataSpolFun.MaHodnotu(BImageComboBoxEditCenovaHladina.EditValue) Then
            BImageComboBoxEditCenovaHladina.EditValue = BImageComboBoxEditCenovaHladina.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.ImageComboBoxItem)().FirstOrDefault()
        End If
    End Sub
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' The base group handling runs first, and only then is this item's content hidden.
        LayoutControlItem16.ContentVisible = False

    End Sub
    ''' <summary>
    ''' Commits only when the parameter object reports changes, then sets JeZiva to False. If no
    ''' parameter object was chosen, as after the parameterless constructor, nothing happens.
    ''' </summary>
    Public Overrides Sub LostPage()
        If ParaTlaDoklo Is Nothing = False Then
            If ParaTlaDoklo.MaZmeny = True Then
                Uow.CommitChanges()


            End If
            JeZiva = False
        End If
    End Sub
    ''' <summary>
    ''' Reads straight from ParaTlaDoklo, so it needs Inicializacia to have set the object.
    ''' </summary>
    Public ReadOnly Property PocetKopii As Int16 Implements iTlacDokladu.PocetKopii
        Get
            Return ParaTlaDoklo.PocetKopiiTlacenychDokladov
        End Get

    End Property
    Public ReadOnly Property ZjednotitKopie As Boolean Implements iTlacDokladu.ZjednotitKopie
        Get
            Return ParaTlaDoklo.ZjednotitKopie
        End Get
    End Property

    ''' <summary>
    ''' The price-level and taxation combos are usable only while selling prices are printed. The
    ''' error marker is recomputed afterwards so it matches the new enabled state.
    ''' </summary>
    Private Sub BCheckEditTlacPredajCeny_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacPredajCeny.CheckedChanged
        If BCheckEditTlacPredajCeny.Checked Then
            Me.BImageComboBoxEditCenovaHladina.Enabled = True
            Me.BImageComboBoxEditZdanenie.Enabled = True
        Else
            Me.BImageComboBoxEditCenovaHladina.Enabled = False
            Me.BImageComboBoxEditZdanenie.Enabled = False
        End If
        NastavErrorKruzokPriCenovejHladine()
    End Sub

    ''' <summary>
    ''' The marker is also refreshed whenever the chosen price level changes, not only when the
    ''' checkbox is toggled.
    ''' </summary>
    Private Sub BImageComboBoxEditCenovaHladina_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditCenovaHladina.EditValueChanged
        NastavErrorKruzokPriCenovejHladine()
    End Sub

End Class
End Namespace
