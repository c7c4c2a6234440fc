' Edit form for a mobile device record. The parameterised constructor binds editors to the
' device's properties and, through dotted paths, to the linked mobile application. It also shows
' the device's operations in a read-only child grid. On first open it marks the device as no
' longer new and commits at once. The user can send a test notification with editable, timestamped
' text.
Imports ObneDor.Fw.Data

Public Class EditMobilneZariadenie
    Inherits _frmEditDetail

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Only this constructor calls InitProperties, and it does so after InitializeComponent because
    ''' the bindings need the designer-created controls.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditIMEI, "IMEI")
        Me.BindXpoTextEdit(BTextEditPopisZariad, "PopisZariadenia")
        Me.BindXpoTextEdit(BTextEditTypMZtyp, "MobilZariadenieTyp")
        Me.BindXpoTextEdit(BTextEditDatPoslPrist, "DatumZapisu")
        Me.BindXpoTextEdit(BTextEditUzivatelID, "UzivatelID")

        Me.BindImageComboBoxEditEnum(BLookUpEditPristup, GetType(enumPovolenieMobilZar), "PovolenyTyp")
        Me.BindImageComboBoxEditEnum(BLookUpEditStavPrihlas, GetType(enumStavPrihlasenia), "StavPrihlasenia")

        BTextEdit2.Text = My.Resources.Testovacia_správa & Now.ToString()

        Me.BindImageComboBoxEditEnum(BLookUpEditStavMZ, GetType(enumStavMobilZar), "StavZariadenia")
        ' The lookup lists tMobilnaAplikacia records from the form's EditUnitOfWork, and the
        ' oMobilnaAplikacia paths bound below show the selected application's fields.
        Me.BindXpoLookup(BLookUpEditTitul, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tMobilnaAplikacia)), "oMobilnaAplikacia!", New String() {"MobilnaAplikacia", "Nazov", "Popis", "Verzia", "Zakazana"})

        ' PovolitEditTlacitka(False) right after this leaves the child grid of MobilneOperacie
        ' view-only.
        UPanelGrid1MobilOperacie.InitAsChildEdit(EditObject, "MobilneOperacie", Nothing, AplikaciaWin)
        UPanelGrid1MobilOperacie.PovolitEditTlacitka(False)

        Me.BindImageComboBoxEditEnum(BLookUpEditDruhOs, GetType(EnumDruhMobilneAplikacie), "oMobilnaAplikacia.DruhOs")

        Me.BindXpoTextEdit(BTextEditNazov, "oMobilnaAplikacia.Nazov")
        Me.BindXpoTextEdit(BTextEditPopis, "oMobilnaAplikacia.Popis")
        Me.BindXpoTextEdit(BTextEditVerzia, "oMobilnaAplikacia.Verzia")
        Me.BindImageComboBoxEditEnum(BLookUpEditMobilnaAplikacia, GetType(EnumMobilneAplikacie), "eMobilnaAplikacia")
        Me.BindXpoCheckEdit(BCheckEditZakazat, "oMobilnaAplikacia.Zakazana")

        ' The flag is cleared and committed during form setup, not on save, so BCheckEdit1 shows
        ' the device as new only on the first open.
        If CType(EditObject, tMobilneZariadenia).JeNoveZariadenie = True Then
            BCheckEdit1.Checked = True
            CType(EditObject, tMobilneZariadenia).JeNoveZariadenie = False
            EditUnitOfWork.CommitChanges()
        End If

    End Sub

    Private Sub EditMobilneZariadenie_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click
        Dim sotest As New SendMobilNotify
        If Not String.IsNullOrEmpty(BTextEdit2.Text) Then
            ' Passes the message text and the device's Oid as a string.
            sotest.StartAsyncOperationTestNotifi(BTextEdit2.Text, CType(EditObject, tMobilneZariadenia).Oid.ToString, AplikaciaData)
        Else
            Info.Oznam(My.Resources.Zadajte_text_správy)
            BTextEdit2.Select()
        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        ' Rebuilds the default message with the current time.
        BTextEdit2.Text = My.Resources.Testovacia_správa & Now.ToString()
    End Sub
End Class
