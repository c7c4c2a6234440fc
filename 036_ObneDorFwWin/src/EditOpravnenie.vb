''' <summary>
''' Edits a Data.tOpravnenie held in EditObject. The parameterized constructor binds text fields to
''' its owner login and its Typ fields, then binds the Pristup combo, dropping nedefinovany when the
''' owner is a tUzivatelSkupina. The current user's rights then set the combo read-only or disabled,
''' and Load picks a caption by owner type.
''' </summary>
Public Class EditOpravnenie
    Public Sub New()

        ' Tento hovor je vyžadován návrhářem.
        InitializeComponent()

        ' Přidejte jakoukoli inicializaci po volání InitializeComponent().

    End Sub
    ''' <summary>
    ''' Only this constructor calls InitProperties, so the parameterless one leaves controls
    ''' unbound.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()


    End Sub
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditUzivatel, "UzivatelBase.LoginMeno")
        BindXpoTextEdit(BTextEditTypPopis, "Typ.Popis")
        BindXpoTextEdit(BTextEditTypId, "Typ.Id")
        BindXpoTextEdit(BTextEditSkupina, "Typ.Skupina")

        ' With no UzivatelBase the Pristup combo stays unbound, yet ReadOnly and Enabled below are
        ' still set.
        If CType(EditObject, Data.tOpravnenie).UzivatelBase IsNot Nothing Then
            ' Exact type match, so a subclass of tUzivatelSkupina takes the Else branch.
            If CType(EditObject, Data.tOpravnenie).UzivatelBase.GetType Is GetType(Data.tUzivatelSkupina) Then
                BindImageComboBoxEditEnum(BLookUpEditPristup, GetType(Data.ePristup), "Pristup", False)
                BLookUpEditPristup.OdstranItem(New [Enum]() {Data.ePristup.nedefinovany})
            Else
                BindImageComboBoxEditEnum(BLookUpEditPristup, GetType(Data.ePristup), "Pristup", False)
            End If
        End If
        ' Set separately from Enabled below, so both restrictions can apply at once.
        If AplikaciaData.AktualnyUzivatel.Pristup("NastavitOpravnenia") = Data.ePristup.ziadny Then BLookUpEditPristup.Properties.ReadOnly = True
        If AplikaciaData.AktualnyUzivatel.LoginMeno = My.Resources.Administrátor Then
            BLookUpEditPristup.Enabled = True
        Else
            ' Or evaluates both sides, so Typ and Typ.Id must not be Nothing here.
            If CType(EditObject, Data.tOpravnenie).Typ.Id.Equals("IgnorovatOpravnenia") Or CType(EditObject, Data.tOpravnenie).Typ.Id.Equals("SpravaPouzivatelov") Then
                BLookUpEditPristup.Enabled = False
            Else
                BLookUpEditPristup.Enabled = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' With no UzivatelBase the caption keeps its designer text.
    ''' </summary>
    Private Sub EditOpravnenie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If CType(EditObject, Data.tOpravnenie).UzivatelBase IsNot Nothing Then
            If CType(EditObject, Data.tOpravnenie).UzivatelBase.GetType Is GetType(Data.tUzivatelSkupina) Then
                LayoutControlItem5.Text = My.Resources.Pridelené_skupine
            Else
                LayoutControlItem5.Text = My.Resources.Pridelené_používateľovi
            End If
        End If
    End Sub
End Class
