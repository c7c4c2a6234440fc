' Edits a communication-number record (tKomunikacneCislo) in a detail form, binding its number,
' description, number type, category and priority to controls. A type selector chooses whether the
' number belongs to an organization, a branch office or a person. Each change of the selector
' rebinds one grid lookup to the matching collection and record property. The constructor that
' takes EditDetailParametre runs InitProperties after InitializeComponent. On Load the selector
' receives AkyDruh, and its change handler does the first lookup binding.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditCisloPridel
    Inherits _frmEditDetail

    ''' <summary>
    ''' Enum values start at 1, and the DescriptionEN attributes give English captions for the
    ''' selector items.
    ''' </summary>
    Enum ePridelovaciTyp
        <DescriptionEN("To organization")>
        Organizácii = 1
        <DescriptionEN("To branch office")>
        Prevádzke = 2
        <DescriptionEN("To person")>
        Osobe = 3
    End Enum

    ''' <summary>
    ''' Current assignment target, which UpdateLookupEditDataSource reads to pick the collection and
    ''' record property for the grid lookup.
    ''' </summary>
    Dim AkyDruh As ePridelovaciTyp


    ''' <summary>
    ''' InitProperties is not called here, so with this constructor the controls stay unbound.
    ''' </summary>
    Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoLookup(BLookUpTypCisla, "Typ", New XPCollectionSun(EditUnitOfWork, GetType(tTypCisla)), "TypCisla!", {"Typ", "TypID"}, 1)

        ' Default target, which is pushed into the selector on Load.
        AkyDruh = ePridelovaciTyp.Organizácii

        BindXpoLookup(BLookUpKat1, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaTelZoznam)), "Kategoria!", {"Nazov"})

        BindImageComboBoxEditEnum(ImageComboBoxEditPriorita, GetType(EnumPriorita), Nothing, False)
        uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(EnumPriorita), ImageComboBoxEditPriorita, {"prior0", "prior1", "prior2"}, Nothing)

        ' Loads the stored priority, and assigning EditValue raises the change handler below,
        ' which writes the same value back.
        ImageComboBoxEditPriorita.EditValue = EditObject.GetMemberValue("Priorita")
    End Sub

    Private Sub ImageComboBoxEditPriorita_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ImageComboBoxEditPriorita.EditValueChanged
        ' Anything that is not an enum value, such as a cleared editor, stores Nothing as the
        ' priority.
        If TypeOf (ImageComboBoxEditPriorita.EditValue) Is [Enum] Then
            EditObject.SetMemberValue("Priorita", ImageComboBoxEditPriorita.EditValue)
        Else
            EditObject.SetMemberValue("Priorita", Nothing)
        End If

    End Sub

    Private Sub UpdateLookupEditDataSource()
        Dim tmpObj As tKomunikacneCislo
        tmpObj = CType(EditObject, tKomunikacneCislo)

        ' Removes the previous target's binding and columns before rebinding, so the control holds
        ' one binding at a time.
        BGridLookUpEditOrganizaciaPripad.DataBindings.Clear()
        BGridLookUpEditOrganizaciaPripad.Properties.View.Columns.Clear()

        ' All three links are cleared only for a new record, so switching the target leaves no
        ' reference from an earlier choice, while an existing record keeps its links.
        If EditMod = EditMod.NewMod Then
            tmpObj.Prevadzka = Nothing
            tmpObj.Osoba = Nothing
            tmpObj.Organizacia = Nothing
        End If

        Select Case AkyDruh
            Case ePridelovaciTyp.Organizácii
                BindXpoGridLookup(BGridLookUpEditOrganizaciaPripad, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tKomunikacneCislo.Fields.Organizacia.PropertyName & "!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.ICO.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
            Case ePridelovaciTyp.Prevádzke
                BindXpoGridLookup(BGridLookUpEditOrganizaciaPripad, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tKomunikacneCislo.Fields.Prevadzka.PropertyName & "!", {tPrevadzka.Fields.IdPrevadzky.PropertyName, tPrevadzka.Fields.Nazov.PropertyName, "Organizacia.Nazov"}, 0)
            Case ePridelovaciTyp.Osobe
                BindXpoGridLookup(BGridLookUpEditOrganizaciaPripad, tOsoba.Fields.CeleMeno.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba)), tKomunikacneCislo.Fields.Osoba.PropertyName & "!", {tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.Meno.PropertyName, "Organizacia.Nazov", "Prevadzka.Nazov"}, 0)
        End Select
    End Sub

    Private Sub frmEditCislo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadInitControls()
        ' The selector lists all three ePridelovaciTyp values, and setting EditValue afterward
        ' triggers BLookUpEditDruh_EditValueChanged.
        BLookUpEditDruh.Properties.DataSource = [Enum].GetValues(GetType(ePridelovaciTyp))
        BLookUpEditDruh.EditValue = AkyDruh
    End Sub

    Public Sub LoadInitControls()
        ' Focuses the number field and puts the caret at its start with nothing selected.
        BTextEditCislo.Select()
        BTextEditCislo.Select(0, 0)
    End Sub

    Private Sub BLookUpEditDruh_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDruh.EditValueChanged
        AkyDruh = BLookUpEditDruh.EditValue
        UpdateLookupEditDataSource()
    End Sub
End Class
