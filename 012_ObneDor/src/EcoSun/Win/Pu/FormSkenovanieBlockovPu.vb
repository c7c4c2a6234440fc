' Lets the user pick a tPokladna, enter or scan a receipt ID, fetch that receipt through apiClient
' and turn it into a tPokladnicnyDoklad. The editors are bound to a private Data object, so the
' code reads and writes the form through formData rather than through the controls. Pressing Enter
' in the ID editor starts an asynchronous fetch. Its result comes back on the UI thread, is stored
' in nacitanyBlocek and is shown as text. The OK button is enabled when both a receipt and a
' register are present, and creating the document resets the fields for the next receipt.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class FormSkenovanieBlockovPu
    ''' <summary>
    ''' Only Sumarny makes the OK handler pass True as the summary flag to VytvorPokladnicnyDoklad;
    ''' the other value passes False.
    ''' </summary>
    Private Enum TypPokladnicnehoDokladu
        <Description("Sumárny PD")> Sumarny
        <Description("Položkový PD")> Polozkovy
    End Enum

    ''' <summary>
    ''' Binding source for the form's editors. Only BlocekId and BlocekText raise PropertyChanged,
    ''' so only changes to those two made from code reach their editors; the auto-properties never
    ''' notify.
    ''' </summary>
    Private Class Data
        Implements System.ComponentModel.INotifyPropertyChanged
        Public Property Pokladna As tPokladna

        Dim _blocekId As String
        Dim _blocekText As String
        ''' <summary>
        ''' Pairs of (found, replacement) characters applied in order to every assigned ID. Twelve
        ''' characters are mapped to digits or to "-"; all other characters pass through unchanged.
        ''' </summary>
        Dim allReplaceData As (Char, Char)() = {("+"C, "1"C), ("ľ"C, "2"C), ("š"C, "3"C),
                                                ("č"C, "4"C), ("ť"C, "5"C), ("ž"C, "6"C),
                                                ("ý"C, "7"C), ("á"C, "8"C), ("í"C, "9"C),
                                                ("é"C, "0"C), ("="C, "-"C), ("/"C, "-"C)}

        Public Property BlocekId As String
            Get
                Return _blocekId
            End Get
            Set(value As String)
                ' Each pair replaces all occurrences of its first character. For example, "+ľš=á"
                ' becomes "123-8" and "é/ž" becomes "0-6".
                For Each replaceData In allReplaceData
                    value = value.Replace(replaceData.Item1, replaceData.Item2)
                Next
                _blocekId = value
                NotifyPropertyChanged()
            End Set
        End Property

        ''' <summary>
        ''' Holds either the fetched receipt's ToString text or an error message, and is cleared
        ''' after a document is created.
        ''' </summary>
        Public Property BlocekText As String
            Get
                Return _blocekText
            End Get
            Set(value As String)
                _blocekText = value
                NotifyPropertyChanged()
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        Public Property TypPokladnicnehoDokladu As TypPokladnicnehoDokladu
        Public Property ZalozitOrganizaciu As Boolean
        Public Property OtvoritVytvorenyPokladnicnyDoklad As Boolean
        ''' <summary>
        ''' CallerMemberName supplies the calling property's name, so the setter of BlocekId raises
        ''' the event for "BlocekId" without passing the name.
        ''' </summary>
        Private Sub NotifyPropertyChanged(<CallerMemberName> Optional propertyName As String = Nothing)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    Private ReadOnly apiClient As New FinancnaSpravaEkasaApiClient()

    Private ReadOnly dataPanelGrid As ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' This single unit of work backs the register lookup, the document creation and the optional
    ''' edit dialog, which is opened with UseMyUow.
    ''' </summary>
    Private ReadOnly uow As UnitOfWorkEcoSun

    Private ReadOnly formData As New Data
    ''' <summary>
    ''' Gate for Enter-driven loads; it is False while a fetch is running, so repeated Enter presses
    ''' don't start parallel requests.
    ''' </summary>
    Dim mozemNacitatBlocek As Boolean = True
    ''' <summary>
    ''' The last successfully fetched receipt, or Nothing after a failed fetch or after a document
    ''' is created; OK needs it to be non-Nothing.
    ''' </summary>
    Dim nacitanyBlocek As ReceiptData = Nothing

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, panelGrid As ObneDor.Fw.Win.uPanelGrid)

        ' Toto volanie je vyžadované Návrhárom.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        dataPanelGrid = panelGrid
        uow = New UnitOfWorkEcoSun(AplikaciaData)

        ' The register lookup lists the tPokladna objects from uow with "Nazov" as the display
        ' member, and its selection is written to formData.Pokladna.
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditPokladna, "Nazov", New XPCollectionSun(uow, GetType(tPokladna)), NameOf(formData.Pokladna), {"Nazov"}, formData, 0)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditBlocekID, NameOf(formData.BlocekId), formData, Nothing, True)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BMemoEditBlocek, NameOf(formData.BlocekText), formData, Nothing, True)

        ObneDor.Fw.Win.SpolFun.BindRadioGroupWithEnum(BRadioGroupTypPD, GetType(TypPokladnicnehoDokladu), NameOf(formData.TypPokladnicnehoDokladu), formData)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditZalozitOrganizaciu, NameOf(formData.ZalozitOrganizaciu), formData)

        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditOtvoritPD, NameOf(formData.OtvoritVytvorenyPokladnicnyDoklad), formData)
    End Sub

    Private Sub OnFormShown(sender As Object, e As EventArgs) Handles MyBase.Shown
        BTextEditBlocekID.Focus()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Despite the variable names, the key tested is Enter (Keys.Return), not Escape.
        Dim keypressedEsc As Boolean = (keyData = Keys.Return)
        Dim keypressedEscWithClodEditorControl As Boolean = keypressedEsc And BTextEditBlocekID.IsEditorActive And mozemNacitatBlocek


        If keypressedEscWithClodEditorControl Then
            NacitajBlocek()
            ' The message is reset to its default before it goes to the base handler, once this
            ' form has handled the Enter press itself.
            msg = Nothing
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub NastavStatusPreVytvoritPD()
        ' Ignores the loading flag. It runs after a register change and after a document is
        ' created.
        BSimpleButtonOK.Enabled = nacitanyBlocek IsNot Nothing AndAlso formData.Pokladna IsNot Nothing
    End Sub

    Private Sub OnPokladnaEditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditPokladna.EditValueChanged
        NastavStatusPreVytvoritPD()
    End Sub

    ''' <summary>
    ''' Besides the receipt and register checks, OK stays disabled while a load is running.
    ''' </summary>
    Private Sub NastavNacitavamStatus(nacitavam As Boolean)
        mozemNacitatBlocek = Not nacitavam
        BSimpleButtonOK.Enabled = Not nacitavam AndAlso nacitanyBlocek IsNot Nothing AndAlso formData.Pokladna IsNot Nothing
    End Sub

    ''' <summary>
    ''' Runs as the fetch continuation on the UI thread. Success stores the receipt; failure clears
    ''' it so that OK cannot use a stale receipt.
    ''' </summary>
    Private Sub PridajPrijmovyDoklad(result As DataResult(Of ReceiptData))
        If result.HaveData Then
            nacitanyBlocek = result.Data
            formData.BlocekText = nacitanyBlocek.ToString()
        Else
            nacitanyBlocek = Nothing
            ' Falls back to the fixed text "Neplatný bloček!" when the result carries a null or
            ' empty error message.
            formData.BlocekText = If(String.IsNullOrEmpty(result.ErrorMessage), "Neplatný bloček!", result.ErrorMessage)
        End If

        NastavNacitavamStatus(False)
    End Sub

    Private Sub NacitajBlocek()
        ' Blocks further loads and disables OK before the request starts; either
        ' PridajPrijmovyDoklad or the empty-ID branch lifts the block again.
        NastavNacitavamStatus(True)
        Dim blocekID As String = formData.BlocekId
        If Not String.IsNullOrEmpty(blocekID) Then
            ' FromCurrentSynchronizationContext schedules the continuation on the UI thread that
            ' started the load, so PridajPrijmovyDoklad can update bound data and controls.
            apiClient.DajPrijmovyDoklad(blocekID).ContinueWith(
                Sub(task)
                    PridajPrijmovyDoklad(task.Result)
                End Sub,
                TaskScheduler.FromCurrentSynchronizationContext()
            )
        Else
            ' With an empty ID no request is made, so the block is lifted at once.
            NastavNacitavamStatus(False)
        End If
    End Sub

    Private Async Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        Dim pokladna As tPokladna = formData.Pokladna

        ' The summary flag is True only when the radio group is set to Sumarny; ZalozitOrganizaciu
        ' is passed through unchanged.
        Dim result = Await PokladnicnyDokladExtensions.VytvorPokladnicnyDoklad(uow, nacitanyBlocek, pokladna, formData.TypPokladnicnehoDokladu = TypPokladnicnehoDokladu.Sumarny, formData.ZalozitOrganizaciu)
        If result.HaveData Then
            dataPanelGrid.RefreshGrid()

            ' The created document opens in OpravaZaznamu mode with Commit set, sharing this
            ' form's uow.
            If formData.OtvoritVytvorenyPokladnicnyDoklad Then
                Dim lEditDetailParametre As New EditDetailParametre
                lEditDetailParametre.EditObject = result.Data
                lEditDetailParametre.AplikaciaWin = AplikaciaWin
                lEditDetailParametre.EditMod = EditMod.OpravaZaznamu
                lEditDetailParametre.EditObjectType = GetType(tPokladnicnyDoklad)
                lEditDetailParametre.Commit = True
                lEditDetailParametre.Uow = uow
                lEditDetailParametre.UseMyUow = True
                Dim formEdit As EditPokladnicnyDokladBase
                ' Foreign-currency registers (Devizova) use the EditPokladnicnyDokladCM editor;
                ' all others use EditPokladnicnyDoklad.
                If Not pokladna.Devizova Then
                    formEdit = New EditPokladnicnyDoklad(lEditDetailParametre, False)
                Else
                    formEdit = New EditPokladnicnyDokladCM(lEditDetailParametre, False)
                End If
                formEdit.ShowDialogSun(Me)
            End If
        Else
            Info.Vystraha(result.ErrorMessage)
        End If

        ' The reset runs after both success and failure. Clearing nacitanyBlocek disables OK, and
        ' focus returns to the ID editor for the next scan.
        formData.BlocekId = String.Empty
        formData.BlocekText = String.Empty
        nacitanyBlocek = Nothing
        NastavStatusPreVytvoritPD()
        BTextEditBlocekID.Focus()
    End Sub
End Class
End Namespace
