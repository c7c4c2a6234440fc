' Builds purchase documents from scanned receipts. The user picks a document type from those whose
' movement type code is 102, then enters or scans a receipt ID. On Enter, the ID is normalised and
' fetched asynchronously through the receipt API client, and the result is stored in Blocek and
' shown in the memo. The create button checks the inputs, and Generuj then builds a tDokladPE with
' its items and organisation in the form's single unit of work and commits it. Afterwards the new
' document can be opened in an editor, the owning panel's grid is refreshed, and the form resets
' for the next scan.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormSkenovanieBlockovFenrevel

    ''' <summary>
    ''' Character pairs applied in order to the entered ID before lookup: each first character is
    ''' replaced by the second, so "+ľš" becomes "123" and "=" or "/" becomes "-". No target
    ''' character is also a source, so the order of the pairs does not change the result.
    ''' </summary>
    Private ZnakyZamena As (Char, Char)() = {("+"c, "1"c), ("ľ"c, "2"c), ("š"c, "3"c), ("č"c, "4"c), ("ť"c, "5"c), ("ž"c, "6"c), ("ý"c, "7"c), ("á"c, "8"c), ("í"c, "9"c), ("é"c, "0"c), ("="c, "-"c), ("/"c, "-"c)}

    ''' <summary>
    ''' Last successfully loaded receipt, or Nothing when none is loaded or the last load failed;
    ''' Validacia and Generuj depend on it.
    ''' </summary>
    Private Blocek As ReceiptData

    Private ReadOnly EKasaClient As FinancnaSpravaEkasaApiClient
    Private ReadOnly Panel As uPanelGrid
    ''' <summary>
    ''' One unit of work shared by the lookup binding, the duplicate check and document creation for
    ''' the whole life of the form, so the document type objects and created objects all belong to
    ''' it.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New()
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
        ' Pridajte kód inicializácie po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' Only this constructor sets Panel, Uow and the API client; the parameterless one leaves them
    ''' unset.
    ''' </summary>
    Public Sub New(pPanel As uPanelGrid)
        MyBase.New(pPanel.oAplikaciaWin)
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
        ' Pridajte kód inicializácie po volaní InitializeComponent().
        Panel = pPanel
        Uow = New UnitOfWorkEcoSun(ADE)
        Me.Icon = Me.Panel.FindForm().Icon
        EKasaClient = New FinancnaSpravaEkasaApiClient
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Offers as document types only those whose movement type has code 102, displayed by Kod
        ' and Nazov.
        Dim colJobTitle = New XPCollectionSun(Uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 102"))
        SpolFun.BindXpoLookup(BLookUpEditDokladTyp, "Kod", colJobTitle, Nothing, New String() {"Kod", "Nazov"})
    End Sub

#Region "Pomocne funkcie"

    ''' <summary>
    ''' Moves focus to the receipt ID box when a document type is already selected on load.
    ''' </summary>
    Private Sub DesignInicializacia()
        If DataSpolFun.MaHodnotu(BLookUpEditDokladTyp.EditValue) Then
            BTextEditBlocekID.Select()
        End If
    End Sub

    ''' <summary>
    ''' Clears the loaded receipt and both text fields so the next scan starts fresh, whether or not
    ''' the previous save succeeded.
    ''' </summary>
    Private Sub SkenovanieNove()
        Blocek = Nothing
        BMemoEditBlocekObsah.EditValue = String.Empty
        BTextEditBlocekID.EditValue = String.Empty
        BTextEditBlocekID.Select()
    End Sub

    ''' <summary>
    ''' Checks in order: a document type is chosen, it has a scanning card with a catalogue item,
    ''' and a receipt is loaded. It stops at the first failure and focuses the relevant control.
    ''' </summary>
    Private Function Validacia() As Boolean
        Dim vDokladTyp = TryCast(BLookUpEditDokladTyp.EditValue, tDokladTyp)
        If vDokladTyp Is Nothing Then
            Info.Vystraha("Typ dokladu musí byť zadaný!")
            BLookUpEditDokladTyp.Select()
            Return False
        ElseIf vDokladTyp.KartaSkenovanieBlockov?.Katalog Is Nothing Then
            Info.Vystraha("Typ dokladu nemá zadanú kartu pre skenovanie bločkov!")
            BLookUpEditDokladTyp.Select()
            Return False
        ElseIf Blocek Is Nothing Then
            Info.Vystraha("Bloček nie je načítaný!")
            BTextEditBlocekID.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the committed document, or Nothing with the reason in pChyba. The reason can be a
    ''' missing receipt ID or company ID, an existing document with the same receipt ID, validation
    ''' messages, or a commit exception.
    ''' </summary>
    Private Function Generuj(ByRef pChyba As String) As tDokladPE

        pChyba = String.Empty
        ' Radio value 1 means one summary item per VAT rate; any other value means one item per
        ' receipt line.
        Dim vSumarne = CInt(BRadioGroupPolozkyTyp.EditValue) = 1
        Dim vDokladTyp = CType(BLookUpEditDokladTyp.EditValue, tDokladTyp)

        If String.IsNullOrEmpty(Blocek?.ReceiptId) Then
            pChyba = "Bloček nie je správne načítaný (chýba ID)!"
            Return Nothing
        ElseIf String.IsNullOrEmpty(Blocek?.Ico) Then
            pChyba = "Bloček nie je správne načítaný (chýba IČO)!"
            Return Nothing
        End If

        ' Duplicate guard: a receipt ID can produce only one document.
        Dim vDoklad = Uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{NameOf(tDokladPE.IdBlocku)} = ?", Blocek.ReceiptId))

        ' Doklad už existuje.
        If vDoklad IsNot Nothing Then
            pChyba = "Doklad už existuje!"
            Return Nothing
        End If

        vDoklad = New tDokladPE(Uow)
        With vDoklad
            .IdBlocku = Blocek.ReceiptId
            .FA = True
            .DL = False
            .Typ = vDokladTyp
            ' Reuses the organisation with the receipt's company ID or creates one in the same
            ' unit of work, so it is committed together with the document.
            .Organizacia = Generuj_VratOrganizacia()
            .FakturacnaAdresa = .Organizacia.FakturacnaAdresa
            .DphVypocet = eDphVypocet.Evidencny
            ' All four document dates come from the receipt issue date, parsed with the current
            ' culture.
            .Datum = Date.Parse(Blocek.IssueDate)
            .DatumDanPln = .Datum
            .DatumP = .Datum
            .DatumV = .Datum
            .VS = Blocek.ReceiptNumber.ToString()

            ' Pre doklad PE sa vypĺňa len IČ DPH vydavateľa.
            .ICDPH = If(Not .Organizacia Is Nothing AndAlso .Organizacia.ICDPHAll.Count > 0, .Organizacia.ICDPHAll(0).IcDPH, String.Empty)

            ' Jednotlivé položky.
            If Not vSumarne Then
                For Each vPolozkaData In Blocek.Items
                    Dim vCenaVeDph = vPolozkaData.Price
                    ' The net price is derived from the gross line price and that line's VAT rate.
                    Dim vCenaBezDph = vCenaVeDph.DajCenaBezDph(vPolozkaData.VatRate)
                    Dim vSadzbaDph = Generuj_VratSadzbaDPH(vPolozkaData.VatRate)
                    Dim vPoznamka = vPolozkaData.Name
                    vDoklad.Polozky.Add(Generuj_VratPolozku(vDokladTyp, vCenaVeDph, vCenaBezDph, vSadzbaDph, vPoznamka))
                Next
            Else
                ' Iba sumárna po jednotlivých sadzbách.
                Dim vQuery = Blocek.Items.GroupBy(Function(i) i.VatRate)
                Dim vOrder = vQuery.OrderByDescending(Function(g) g.Key)
                For Each vGroup In vOrder
                    ' Sumácia jedna skupina.
                    Dim vCenaVeDph As Decimal = vGroup.Sum(Function(i) i.Price)
                    Dim vCenaBezDph = vCenaVeDph.DajCenaBezDph(vGroup.Key)
                    Dim vSadzbaDph = Generuj_VratSadzbaDPH(vGroup.Key)
                    ' A summary item takes the name of the first line in its group as its note.
                    Dim vPoznamka = vGroup.Select(Function(i) i.Name).FirstOrDefault()
                    vDoklad.Polozky.Add(Generuj_VratPolozku(vDokladTyp, vCenaVeDph, vCenaBezDph, vSadzbaDph, vPoznamka))
                Next
            End If

            ' Validacia.
            If Not Uow.Validacia() Then
                ' Validation covers every object pending in the shared unit of work, and all of
                ' its messages are joined one per line.
                pChyba = String.Join(vbCrLf, Uow.ZoznamValidacnychSprav)
                Return Nothing
            End If

            ' A commit failure is returned as text rather than thrown, so the click handler can
            ' show it.
            Try
                Uow.CommitChanges()
            Catch ex As Exception
                pChyba = ex.Message
                Return Nothing
            End Try

        End With

        Return vDoklad

    End Function

    ''' <summary>
    ''' Creates one item against the document type's scanning card and copies the unit and deduction
    ''' settings from its catalogue entry.
    ''' </summary>
    Private Function Generuj_VratPolozku(pDokladTyp As tDokladTyp, pCenaDph As Decimal, pCenaBezDph As Decimal, pDphSadzba As tDphSadzba, pPoznamka As String) As tPolFS

        Dim vPolozka As New tPolFS(Uow)
        With vPolozka
            .SkladKarta = pDokladTyp.KartaSkenovanieBlockov
            .Katalog = pDokladTyp.KartaSkenovanieBlockov.Katalog
            .MJ = .SkladKarta.Katalog.MJ
            ' Amounts are stored as absolute values, and the sign moves to Prijem: a gross price
            ' of -4.50 gives CenaDph 4.50 and Prijem -1.
            .CenaBezDph = Math.Abs(pCenaBezDph)
            .CenaDph = Math.Abs(pCenaDph)
            .DphSadzba = pDphSadzba
            .PoznamkaText = pPoznamka
            .Prijem = If(pCenaDph >= 0, 1, -1)
            .Prijem_mj = .Prijem
            ' Rate type 300 takes the document type's zero-rate supply setting; every other rate
            ' takes the base/reduced one. Either may be Nothing.
            .DphPlnenie = If(.DphSadzba.TypDph = 300, pDokladTyp.DphPlnenieNulova?.PlnenieDph, pDokladTyp.DphPlnenieZakladZnizen?.PlnenieDph)
            .Koeficient = .Katalog.Koeficient
            .PomernyOdpocet = .Katalog.PomernyOdpocet
            .PomernyOdpocetZaklad = .Katalog.PomernyOdpocetZaklad
            .BezKrateniaZakladu = .Katalog.BezKrateniaZakladu
        End With

        Return vPolozka
    End Function

    ''' <summary>
    ''' Finds the VAT rate whose percentage equals the receipt rate exactly; returns Nothing when
    ''' none matches.
    ''' </summary>
    Private Function Generuj_VratSadzbaDPH(pPercento As Decimal) As tDphSadzba
        Return Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", pPercento))
    End Function

    Private Function Generuj_VratOrganizacia() As tOrganizacia
        Dim vObj = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", Blocek.Ico))
        If vObj Is Nothing Then
            vObj = New tOrganizacia(Uow)
            With vObj
                .Nazov = Blocek.Organization.Name
                .ICO = Blocek.Organization.Ico
                .ICDPH = Blocek.Organization.IcDph
                .DIC = Blocek.Organization.Dic
                ' The address is created linked to the new organisation; it is not kept in a
                ' variable.
                With New tAdresa(Uow)
                    .Organizacia = vObj
                    .Ulica = Blocek.Organization.StreetName
                    .Supisne = Blocek.Organization.BuildingNumber
                    .Mesto = Blocek.Organization.Municipality
                    .PSC = Blocek.Organization.PostalCode
                End With
            End With
        End If
        Return vObj
    End Function

#End Region

#Region "Blocek"

    Private Sub BlocekNacitaj()
        Dim vHodnota As String = Nothing
        If DataSpolFun.MaHodnotu(BTextEditBlocekID.EditValue) Then
            vHodnota = BTextEditBlocekID.EditValue.ToString()
        End If
        ' An empty or blank ID box does nothing.
        If vHodnota.IsEmpty Then
            Exit Sub
        End If
        vHodnota = BlocekNacitaj_UlohyPred(vHodnota)
        ' The fetch runs asynchronously, and its continuation runs on the UI synchronisation
        ' context so that it can update the controls.
        EKasaClient.DajPrijmovyDoklad(vHodnota).ContinueWith(Sub(task) BlocekNacitaj_UlohyPo(task.Result), TaskScheduler.FromCurrentSynchronizationContext())
    End Sub

    Private Function BlocekNacitaj_UlohyPred(pHodnota As String) As String
        If pHodnota.IsEmpty Then
            Return String.Empty
        End If
        ' Nahradzka niektorych znakov.
        Dim vHodnota As String = pHodnota
        ' Each replacement runs over the whole string, so every occurrence of a character is
        ' replaced.
        For Each vZnak In ZnakyZamena
            vHodnota = vHodnota.Replace(vZnak.Item1, vZnak.Item2)
        Next
        ' Hodnota zmenená, treba ju nastaviť vo formulári.
        BTextEditBlocekID.EditValue = vHodnota
        Return vHodnota
    End Function

    ''' <summary>
    ''' Clears the previous receipt first, so a failed lookup never leaves an older receipt
    ''' available for creation.
    ''' </summary>
    Private Sub BlocekNacitaj_UlohyPo(pVysledok As DataResult(Of ReceiptData))
        Blocek = Nothing
        If pVysledok.HaveData Then
            Blocek = pVysledok.Data
            BMemoEditBlocekObsah.EditValue = Blocek.ToString()
            BSimpleButtonVytvorit.Select()
        Else
            ' Shows the service's error text, or a generic message when it gives none, and selects
            ' the ID for rescanning.
            BMemoEditBlocekObsah.EditValue = If(String.IsNullOrEmpty(pVysledok.ErrorMessage), "Neplatný bloček!", pVysledok.ErrorMessage)
            BTextEditBlocekID.SelectAll()
        End If
    End Sub

#End Region

#Region "Pomocne funkcie pre doklad"

    ''' <summary>
    ''' Reloads the saved document by Oid in a separate unit of work that the editor commits itself.
    ''' The document must already be committed, which Generuj guarantees, and the unit of work is
    ''' disposed after the dialog closes.
    ''' </summary>
    Private Sub OtvorEditPE(pDoklad As tDokladPE)
        Using vDbEditUow = New UnitOfWorkEcoSun(ADE)
            Dim vParam = New EditDetailParametre With {
                  .EditObject = vDbEditUow.FindObjectByOid(Of tDokladPE)(pDoklad.Oid),
                  .AplikaciaWin = AplikaciaWin,
                  .EditMod = EditMod.Edit,
                  .EditObjectType = GetType(tDokladPE),
                  .Commit = True,
                  .Uow = vDbEditUow,
                  .UseMyUow = True
            }
            Dim vEdit = New EditPE(vParam)
            vEdit.ShowDialog(Me)
        End Using
    End Sub

#End Region

#Region "Udalostne metody"

    Private Sub FormSkenovanieBlockovFenrevel_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        DesignInicializacia()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter in the active ID editor starts the lookup. The message passed on to the base class
        ' is then replaced with an empty one.
        If keyData = Keys.Enter AndAlso BTextEditBlocekID.IsEditorActive Then
            Call BlocekNacitaj()
            ' Správu sme spracovali, upravíme preto hodnotu.
            msg = New Message()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' A document is created only after validation passes. The grid is refreshed only on success,
    ''' and the form resets after every attempt that reaches Generuj.
    ''' </summary>
    Private Sub BSimpleButtonVytvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVytvorit.Click
        Dim vChyba = String.Empty
        If Not Validacia() Then
            Exit Sub
        End If
        Dim vDoklad As tDokladPE = Generuj(vChyba)
        If vDoklad IsNot Nothing Then
            If BCheckEditDokladOtvorit.Checked Then
                Call OtvorEditPE(vDoklad)
            End If
            Panel.RefreshGrid()
        Else
            Info.Vystraha("Uloženie dokladu zlyhalo!", vChyba)
        End If
        Call SkenovanieNove()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BTextEditBlocekID_Enter(sender As Object, e As EventArgs) Handles BTextEditBlocekID.Enter
        BTextEditBlocekID.SelectAll()
    End Sub

#End Region

End Class
End Namespace
