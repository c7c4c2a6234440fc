''' <summary>
''' Edit form for a tOpravnenieAgenda record. The constructor that takes EditDetailParametre binds
''' text editors to the owner's login and to the type's description and id. When UzivatelBase is
''' set, it also binds four enum combos for Citanie, Novy, Zmena and Vymaz, and a tUzivatelSkupina
''' owner gets OdstranItem calls on each. Users whose "NastavitOpravnenia" access is Zakazany get
''' all four combos read-only. On Load, a layout caption follows the same owner-type test.
''' </summary>
Public Class EditOpravnenieAgenda


    ''' <summary>
    ''' Skips InitProperties, so a form built this way has no bindings.
    ''' </summary>
    Sub New()

        InitializeComponent()

    End Sub

    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, since it binds and alters controls created there.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditUzivatel, "UzivatelBase.LoginMeno")
        BindXpoTextEdit(BTextEditTypPopis, "Typ.Popis")
        BindXpoTextEdit(BTextEditTypId, "Typ.Id")
        If DirectCast(EditObject, Data.tOpravnenieAgenda).UzivatelBase IsNot Nothing Then

            Dim enumUzivatelType As Type = GetType(ObneDor.Fw.Data.eOpravnenieAgendaUzivatel)
            ' Novy uses a different enum type from the other three fields.
            Dim enumUzivatelPZType As Type = GetType(ObneDor.Fw.Data.eOpravnenieAgendaUzivatelPZ)
            BindImageComboBoxEditEnum(BLookUpEditCitanie, enumUzivatelType, "Citanie", False)
            BindImageComboBoxEditEnum(BLookUpEditNovy, enumUzivatelPZType, "Novy", False)
            BindImageComboBoxEditEnum(BLookUpEditZmena, enumUzivatelType, "Zmena", False)
            BindImageComboBoxEditEnum(BLookUpEditVymaz, enumUzivatelType, "Vymaz", False)

            ' Exact type comparison, so a subclass of tUzivatelSkupina would not match.
            If DirectCast(EditObject, Data.tOpravnenieAgenda).UzivatelBase.GetType Is GetType(Data.tUzivatelSkupina) Then
                BLookUpEditCitanie.OdstranItem(CType(-1, Data.eOpravnenieAgendaUzivatel), CType(0, Data.eOpravnenieAgendaUzivatel))
                BLookUpEditZmena.OdstranItem(CType(-1, Data.eOpravnenieAgendaUzivatel), CType(0, Data.eOpravnenieAgendaUzivatel))
                BLookUpEditVymaz.OdstranItem(CType(-1, Data.eOpravnenieAgendaUzivatel), CType(0, Data.eOpravnenieAgendaUzivatel))

                BLookUpEditNovy.OdstranItem(CType(0, Data.eOpravnenieAgendaUzivatelPZ))
            End If
        End If
        ' Checked even without an owner, so the lock also covers unbound combos.
        If AplikaciaData.AktualnyUzivatel.Pristup("NastavitOpravnenia") = Data.ePristup.Zakazany Then
            BLookUpEditCitanie.Properties.ReadOnly = True
            BLookUpEditNovy.Properties.ReadOnly = True
            BLookUpEditZmena.Properties.ReadOnly = True
            BLookUpEditVymaz.Properties.ReadOnly = True
        End If
    End Sub

    Private Sub EditOpravnenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without an owner, LayoutControlItem5 keeps its designer caption.
        If DirectCast(EditObject, Data.tOpravnenieAgenda).UzivatelBase IsNot Nothing Then
            If DirectCast(EditObject, Data.tOpravnenieAgenda).UzivatelBase.GetType Is GetType(Data.tUzivatelSkupina) Then
                LayoutControlItem5.Text = My.Resources.Pridelené_skupine
            Else
                LayoutControlItem5.Text = My.Resources.Pridelené_používateľovi
            End If
        End If
    End Sub
End Class
