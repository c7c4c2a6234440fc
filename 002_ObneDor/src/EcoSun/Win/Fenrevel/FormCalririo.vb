' Dialog that runs one Calririo shipping operation on documents taken from a grid panel: ordering,
' status reading, removal or label printing, chosen by the TypSluzbyCalririo given to the
' constructor. On Load it binds the selection combo and the courier lookup, builds a
' CalririoService and fetches couriers asynchronously into the lookup. Clicking OK resolves the
' courier, collects the documents through VratOznacene and hands them to the service. Afterwards
' the unit of work shared with the panel is committed (except for status reads) and the grid is
' refreshed. Progress and errors are shown in the Info list window.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Fenrevel.Calririo.API.Models
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormCalririo

    ''' <summary>
    ''' Taken from the panel, so the commit in CalririoOperacia saves the pending changes of that
    ''' same unit of work, and the grid reads the same objects.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Set only in NastavDatasourceKurierov, which starts at Load; SpustiPoKlikOk and
    ''' CalririoOperacia read it later.
    ''' </summary>
    Private service As CalririoService
    Private Kurier As CalririoCourier
    Private Panel As uPanelGrid ' uPanelGridVODok
    Private Typ As TypSluzbyCalririo


    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property


    ''' <summary>
    ''' The panel supplies the unit of work, the icon and the grid whose rows are processed. typ
    ''' fixes which operation the OK button runs for the whole life of the dialog.
    ''' </summary>
    Public Sub New(pAplikaciaWin As AplikaciaWin, panel As uPanelGrid, typ As TypSluzbyCalririo)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        Me.Uow = panel.Uow
        Me.Icon = panel.ParentForm.Icon
        Me.Panel = panel
        Me.Typ = typ
    End Sub

    Private Sub DokladPocetBalikov_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skip data binding when the form is opened in the designer.
        If Systemove.IsDesignMode Then Exit Sub

        InicializaciaData()
    End Sub

    Private Sub InicializaciaData()
        SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditVyber, GetType(eTypVyberu), ,, False)
        ' VratOznacene only tells ZaOznacenim apart from everything else, which it treats as the
        ' focused or selected grid rows, so the whole-screen and filtered-set choices are removed.
        Me.BImageComboBoxEditVyber.OdstranItem(eTypVyberu.VsetkyObrazovky, eTypVyberu.CeleMnozstvoFiltrovanehoVyberu, eTypVyberu.CeleMnozstvoRozsiahleFiltrovanehoVyberu) 'Odstrániť z výberu cvancíky
        BImageComboBoxEditVyber.EditValue = eTypVyberu.AktualnyRiadok

        ' Binds the lookup to the stored couriers first; NastavDatasourceKurierov may later
        ' replace the data source with the list returned by the service.
        SpolFun.BindXpoLookup(Me.BLookUpEditXpcSlužba, "Nazov", New XPServerCollectionSourceSun(Uow, GetType(CalririoCourier)), Nothing, New String() {"Nazov"})
        ' An Async Sub that is not awaited, so initialisation goes on and the courier list fills
        ' in once the call returns.
        NastavDatasourceKurierov()

        NastavNazovTlacidla()
    End Sub

    Private Sub NastavNazovTlacidla()
        ' Status reading and removal disable the courier lookup. SpustiPoKlikOk then keeps
        ' whatever Kurier holds, and CalririoOperacia passes the courier arguments only to
        ' ordering and label printing.
        Select Case Typ
            Case TypSluzbyCalririo.Objednaj
                BSimpleButtonOK.Text = "Objednať"
                Text = "Objednávka prepravy Calririo"
            Case TypSluzbyCalririo.NacitajStav
                BSimpleButtonOK.Text = "Načítať stav"
                BLookUpEditXpcSlužba.Enabled = False
                Text = "Načítanie stavov Calririo"
            Case TypSluzbyCalririo.Odstran
                BSimpleButtonOK.Text = "Odstrániť objednávku prepravy"
                BLookUpEditXpcSlužba.Enabled = False
                Text = "Zrušenie prepravy Calririo"
            Case TypSluzbyCalririo.VytlacStitok
                BSimpleButtonOK.Text = "Vytlačiť/uložiť štítok"
                Text = "Tlač štítkov Calririo"
        End Select
    End Sub

    Public Function VratOznacene() As XPCollectionSun
        ' Example: with 3 rows selected the collection gets those 3 rows; with none selected it
        ' gets just the focused row.
        Dim pocetriadkov As Integer = Panel.GridView.getSelectedRows.Length
        Dim pocetXXX As Integer
        Dim huf As XPCollectionSun 'Huf je skratka od VstupHodnotyNaFakturu
        If CType(BImageComboBoxEditVyber.EditValue, eTypVyberu) = eTypVyberu.ZaOznacenim Then
            ' In this mode the grid selection is ignored. Every object of the panel's type whose
            ' OznacX is "X" is loaded, so 5 marked rows give 5 documents even when 2 rows are
            ' selected.
            huf = New XPCollectionSun(Panel.Uow, Panel.ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
            pocetXXX = huf.Count 'Aj keď je vybraných viac záznamov pocetriadkov, rozhoduje pocetXXX ktorý je iní
            If pocetXXX > 0 Then
                pocetriadkov = pocetXXX
            Else

                ' Returning Nothing makes CalririoOperacia stop before it opens the progress
                ' window.
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Return Nothing
            End If
        Else
            ' Filled from the grid rows below rather than by criteria.
            huf = New XPCollectionSun(Panel.Uow, Panel.ObjectType, False)
            If pocetriadkov = 0 Then
                huf.Add(Panel.GridView.GetRow(Panel.GridView.FocusedRowHandle))
            Else
                Dim pole As Integer() = Panel.GridView.getSelectedRows
                pole.ToList.ForEach(Sub(i) huf.Add(Panel.GridView.GetRow(i)))
            End If
        End If
        Return huf
    End Function
#Disable Warning BC42105 ' Funkcia sa vyhodnocuje ako chýbajúca hodnota pre „Async“, pretože táto funkcia nie je asynchrónna
#Disable Warning BC42376 ' Pri funkcii „Async“ chýba operácia „Await“; spustí sa synchrónne
    ''' <summary>
    ''' CalririoOperacia is an Async Sub, so this returns True as soon as the operation starts.
    ''' The dialog then closes with OK while the work goes on, and the outcome is shown in the Info
    ''' list window. Kurier is a field, so if the lookup is empty it keeps the courier from an
    ''' earlier click.
    ''' </summary>
    Private Function SpustiPoKlikOk() As Boolean
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BLookUpEditXpcSlužba.EditValue) Then Kurier = CType(BLookUpEditXpcSlužba.EditValue, CalririoCourier)

        ' Ordering and removal need a courier unless the service reports it can run in demo mode.
        ' Status reading and labels go ahead with Kurier Nothing and pass Nothing for type and
        ' profile.
        If Kurier Is Nothing AndAlso Typ.In(TypSluzbyCalririo.Objednaj, TypSluzbyCalririo.Odstran) AndAlso Not service.CanExecuteDemo() Then
            Info.Zakaz("Vyberte kuriéra!")
            Return False
        End If

        CalririoOperacia(Kurier?.Typ, Kurier?.Profil)
        Return True
    End Function
#Enable Warning BC42376 ' Pri funkcii „Async“ chýba operácia „Await“; spustí sa synchrónne
#Enable Warning BC42105 ' Funkcia sa vyhodnocuje ako chýbajúca hodnota pre „Async“, pretože táto funkcia nie je asynchrónna
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Not SpustiPoKlikOk() Then Exit Sub 'Aby sa po kliku nezatvorilo okno
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Async Sub NastavDatasourceKurierov()
        ' With this flag on, the API key and the demo-URL choice come from the store of the first
        ' item of the panel's edited document, and that item is cast to tPolFS.
        If Me.ADE.SpolocneAppDataEcoSun.GLS Then
            Dim daks As Integer?
            Dim panelVo = TryCast(Panel, uPanelGridVe)
            If panelVo IsNot Nothing Then
                Dim pokusnyDoklad As tDokladVE = panelVo.EditDoklad
                daks = pokusnyDoklad?.Polozky?.Count

                ' daks is Nothing when there is no document or item list; comparing Nothing is not
                ' True, so the block is skipped.
                If daks > 0 Then
                    Dim d = CType(pokusnyDoklad.Polozky(0), tPolFS).SkladKarta?.Sklad?.CalririoAPIKey
                    ' The demo URL is used only when the store exists and its flag is True; a
                    ' Nothing flag counts as False.
                    Dim useDemoUrl As Boolean = CType(pokusnyDoklad.Polozky(0), tPolFS).SkladKarta?.Sklad IsNot Nothing AndAlso If(CType(pokusnyDoklad.Polozky(0), tPolFS).SkladKarta?.Sklad.CalririoUseDemoUrl, False)
                    service = New CalririoService(Me.ADE, d, useDemoUrl)
                End If
            End If
        Else
            service = New CalririoService(Me.ADE, Nothing)
        End If

        ' Item1 tells whether the courier call succeeded. On failure the lookup keeps the binding
        ' made in InicializaciaData.
        Dim result = Await service.CheckCouriers()
        If result.Item1 Then BLookUpEditXpcSlužba.Properties.DataSource = result.Item2
    End Sub

    Private Async Sub CalririoOperacia(courier_id As String, profile As String)
        ' Everything up to the first Await runs before the OK handler closes the dialog, so the
        ' selection is read and the progress window is opened while the form is still open.
        If service.CanExecute() Then
            Dim huf = VratOznacene() 'Výber objednávok
            If huf Is Nothing Then
                Exit Sub
            End If

            Info.ListInicializacia("Export objednávok do calririo API", "Priebeh spracovania:")
            With Info.OknoList
                .StartPosition = FormStartPosition.CenterScreen
                .ShowInTaskbar = True
            End With
            Info.ListShow(True)
            ' Lets the progress window paint before the service calls start.
            Application.DoEvents()

            Dim result As Boolean
            Select Case Typ
                Case TypSluzbyCalririo.Objednaj
                    ' Every case casts the rows to tDokladVE, so the panel's objects must be of
                    ' that type.
                    result = Await service.CreatePackages(huf.Cast(Of tDokladVE)().ToList, courier_id, profile)
                Case TypSluzbyCalririo.NacitajStav
                    result = Await service.CheckPackagesStatus(huf.Cast(Of tDokladVE)().ToList)
                Case TypSluzbyCalririo.Odstran
                    result = Await service.RemoveOrders(huf.Cast(Of tDokladVE)().ToList)
                Case TypSluzbyCalririo.VytlacStitok
                    If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CalririoTlacitStitkyNaJednuStranu Then
                        ' nový spôsob
                        result = Await service.CreateLabelsTogether(huf.Cast(Of tDokladVE)().ToList, courier_id, profile)
                    Else
                        ' pôvodný spôsob s neflaxibilnou veľkosťou strany
                        result = Await service.CreateLabels(huf.Cast(Of tDokladVE)().ToList, courier_id, profile)
                    End If
            End Select


            ' A status read commits nothing. The other operations save the pending changes of the
            ' shared unit of work, and the grid is refreshed either way.
            If Typ <> TypSluzbyCalririo.NacitajStav Then CType(Uow, UnitOfWorkSun).CommitChanges()
            Panel.RefreshGrid()
            ' A False result adds one critical line to the list, which is then shown as a dialog.
            If Not result Then Info.ListRiadokPridat(ErrorType.Critical, "Zvolená funkcia neprebehla. Výber objednávok nevyhovuje podmienkam pre jej spustenie.", "")
            Info.ListShowDialog(False)
        End If
    End Sub

End Class
End Namespace
