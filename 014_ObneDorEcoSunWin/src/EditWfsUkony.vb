' An edit form for one Data.tWfsUkon record. The constructor that takes parameters hands them to
' the base class, creates the controls and then binds the record's dates, flags, Schvalovatel,
' Stav, the reactions, Komentar and Mail to them, making most of them read-only. On load, a record
' whose Ukonceny flag is set also locks Reakcia and Komentar, and the form shows the workflow's
' attachments and header. Clicking LayoutControlItem10 sends the email to the Schvalovatel.
Imports ObneDor.Fw.Win

Public Class EditWfsUkony

#Region " Konstruktor "

    Public Sub New()
        InitializeComponent()   ' This call is required by the Windows Form Designer.

    End Sub

    ''' <summary>
    ''' Reads the base EditObject, so it only has a value after MyBase.New(EDP) has run.
    ''' </summary>
    Public ReadOnly Property WfsUkon As Data.tWfsUkon
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

#End Region

    Private Sub InitProperties()
        If Me.WfsUkon.Ukonceny Then
        End If
        Me.BindXpoDateEdit(Me.BDateEditDatum, "Vytvorene")
        Me.BindXpoDateEdit(Me.BDateEditDatumReakcie, "DatumSchvalenia")
        Me.BindXpoDateEdit(Me.BDateEditDatumPredpoklUkoncenia, "DatumPredpoklUkoncenia")
        Me.BindXpoDateEdit(Me.BDateEditDatumZopakovatVyzvu, "DatumZopakovatVyzvu")
        Me.BindXpoCheckEdit(Me.BCheckEditVidel, "Videne")
        Me.BindXpoCheckEdit(Me.BCheckEditRozhodnute, "Ukonceny")
        Me.BindXpoCheckEdit(Me.BCheckEditAutomat, "UkoncenyAutomatom")
        Me.BindXpoTextEdit(Me.BTextEditSchvalovatel, "Schvalovatel.CeleMeno")
        ' The null-conditional means a record without a Schvalovatel shows Nothing instead of
        ' raising an exception.
        BTextEditSchvalovatel.EditValue = WfsUkon.Schvalovatel?.CeleMeno
        Me.BTextEditSchvalovatel.SetParams(WfsUkon, "Schvalovatel")
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxStav, GetType(Data.eWfsStav), "Stav", False)
        ' Image names are matched to the enum values in order. The ReakciaAutomat combo below gets
        ' three names, while the Stav and Reakcia combos get four.
        Fw.Win.uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(Data.eWfsStav), Me.BImageComboBoxStav, New String() {"prior0", "Action_Grant", "Action_Deny", "pause"}, Nothing)

        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditReakciaAutomat, GetType(Data.eWfsReakcia), "ReakciaAutomat", False)
        Fw.Win.uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(Data.eWfsReakcia), Me.BImageComboBoxEditReakciaAutomat, New String() {"prior0", "Action_Grant", "Action_Deny"}, Nothing)

        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxReakcia, GetType(Data.eWfsReakcia), "Reakcia", False)
        Fw.Win.uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(Data.eWfsReakcia), Me.BImageComboBoxReakcia, New String() {"prior0", "Action_Grant", "Action_Deny", "pause"}, Nothing)

        Me.BindXpoTextEdit(Me.BMemoEditKomentar, "Komentar")

        Me.BindXpoTextEdit(Me.BTextEditMail, "Mail")

        OdoberPozdrzat()

        BDateEditDatum.ReadOnly = True
        BDateEditDatumReakcie.ReadOnly = True
        BDateEditDatumPredpoklUkoncenia.ReadOnly = True
        BDateEditDatumZopakovatVyzvu.ReadOnly = True
        BCheckEditVidel.ReadOnly = True
        BCheckEditRozhodnute.ReadOnly = True
        BTextEditSchvalovatel.ReadOnly = True
        BImageComboBoxStav.ReadOnly = True
        BImageComboBoxEditReakciaAutomat.ReadOnly = True

        ' Only Reakcia and Komentar stay editable here, and the Load handler may still lock them.
        BTextEditMail.ReadOnly = True
    End Sub
    ''' <summary>
    ''' With two or more Ukony in the same WfsKrok, the Pozdržal choice is removed from Reakcia.
    ''' With exactly one, it is kept.
    ''' </summary>
    Private Sub OdoberPozdrzat()
        If WfsUkon.WfsKrok.Ukony.Count > 1 Then
            BImageComboBoxReakcia.OdstranItem(Data.eWfsReakcia.Pozdržal)
        End If
    End Sub
    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The designer builds the form with the parameterless constructor, which sets no record,
        ' so the data steps are skipped there.
        If Me.DesignMode Then Exit Sub
        If WfsUkon.Ukonceny Then
            BImageComboBoxReakcia.ReadOnly = True
            BMemoEditKomentar.ReadOnly = True
        End If

        UPanelPdf1.ZapniPreNoveSchvalovanie(Me.WfsUkon.WfsKrok.Wfs.Prilohy, Nothing, False)

        lblHlavicka.Text = Me.WfsUkon.WfsKrok.Wfs.Hlavicka

        Me.ActiveControl = Me.BImageComboBoxReakcia
    End Sub

    Private Sub LayoutControlItem10_Click(sender As Object, e As EventArgs) Handles LayoutControlItem10.Click
        WfsUkon.PosliEmailSchvalovatelovi(True, WfsUkon.Post.Nazov, Nothing)
    End Sub
End Class
