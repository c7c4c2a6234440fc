' Edits a family-member record (tPamRodina) that belongs to a parent tPamKmen, binding each editor
' to a property of EditObject. The parameterized constructor must run InitializeComponent before
' InitProperties, because the binding code touches designer-created controls. On load and whenever
' the person-type editor loses focus, NastavPolozkyPreDieta enables or clears the tax-bonus
' fields. Leaving the personal-ID field stores the trimmed text and may fill an empty birth date
' from it.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class EditRodinnyPrislusnik

#Region "Konstruktory"
    Public Sub New()
        ' Toto volanie je vyžadované dizajnerom.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Only this constructor performs binding. The parameterless one just builds the controls.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované dizajnerom.
        InitializeComponent()

        ' Pridajte jakékoľvek inicializácie po volaní InitializeComponent().
        InitProperties()
    End Sub
#End Region

#Region "Inicializacne procedury"
    Private Sub InitProperties()
        BEnumGridLookUpEditTypPrislusnika.SetParams(Me, "TypOsoby", GetType(enumTypOsoby), False)

        ' Each lookup collection is created on the form's EditUnitOfWork, the same unit of work
        ' that is passed for the edited object.
        BindXpoLookup(BLookUpEditTitulPred, "Titul", New XPCollectionSun(EditUnitOfWork, GetType(tTitul)), "TitulPred!", New String() {"Titul", "TitulKod"})
        BindXpoLookup(BLookUpEditTitulZa, "TitulZa", New XPCollectionSun(EditUnitOfWork, GetType(tTitulZa)), "TitulZa!", New String() {"TitulZa", "TitulZaKod"})

        BindXpoCheckEdit(BCheckEditDanovyBonus, "DanovyBonus")
        BindXpoCheckEdit(BCheckEditVyzivovanaOsoba, "VyzivovanaOsoba")
        BindXpoCheckEdit(BCheckEditZdravotnePostihnutie, "ZdravotnePostihnutie")
        BindXpoCheckEdit(BCheckEditObedyZadarmo, "PoberaObedyZadarmo")

        BindXpoDateEdit(BDateEditDatumNarodenia, "DatumNarodenia")
        BindXpoDateEdit(bDateEditDanovyBonusOd, "BonusOd")
        BindXpoDateEdit(bDateEditDanovyBonusDo, "BonusDo")
        BindXpoDateEdit(BDateEditDatumZvyseniaDovolenky, "DatumZvyseniaDovolenky")

        BindXpoTextEdit(BTextEditMeno, "Meno")
        BindXpoTextEdit(BTextEditPriezvisko, "Priezvisko")
        BindXpoTextEdit(BTextEditRodnePriezvisko, "RodnePriezvisko")
        BindXpoTextEdit(BTextEditRodneCislo, "RodneCislo")

        ' For a new record with an empty surname, the parent's surname is copied into both the
        ' editor and the object, so the screen and the data match immediately.
        If ParentObject IsNot Nothing Then
            If EditMod = EditMod.Novy Then
                If EditObject IsNot Nothing Then
                    If String.IsNullOrEmpty(CType(EditObject, tPamRodina).Priezvisko) Then
                        BTextEditPriezvisko.EditValue = CType(ParentObject, tPamKmen).Priezvisko
                        CType(EditObject, tPamRodina).Priezvisko = CType(ParentObject, tPamKmen).Priezvisko
                    End If
                End If
            End If
        End If

        ' This expects the label panel to contain at least one child control. The first child
        ' shows the parent's full name.
        If ParentObject IsNot Nothing Then UPanelEditLabel1.Controls(0).Text = CType(ParentObject, tPamKmen).CeleMenoBezFunkcie

        ' Applies the child-specific enabling on load, so it matches a stored type. If the type is
        ' empty, the controls keep their designer state.
        If BEnumGridLookUpEditTypPrislusnika.EditValue IsNot Nothing AndAlso Not String.IsNullOrEmpty(BEnumGridLookUpEditTypPrislusnika.EditValue.ToString()) Then
            NastavPolozkyPreDieta()
        End If


    End Sub
#End Region

#Region "udalosti"
    Private Sub BTextEditRodneCislo_LostFocus(sender As Object, e As EventArgs) Handles BTextEditRodneCislo.LostFocus
        ' A null value becomes an empty string before trimming.
        Dim RC As String = If(BTextEditRodneCislo.EditValue, "").ToString().Trim()
        Dim DatumNarodenia As Date = PomocneFunkcie.DatumNarodeniaZRodnehoCisla(RC)
        CType(EditObject, tPamRodina).RodneCislo = RC
        If DatumNarodenia <> Nothing Then
            ' A birth date that is already set is never overwritten. Changing the ID later leaves
            ' the earlier date in place.
            If CType(EditObject, tPamRodina).DatumNarodenia = Nothing Then
                BDateEditDatumNarodenia.EditValue = DatumNarodenia
                CType(EditObject, tPamRodina).DatumNarodenia = DatumNarodenia
                BDateEditDatumNarodenia.Refresh()
            End If
        End If
    End Sub

    Private Sub BEnumGridLookUpEditTypPrislusnika_LostFocus(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditTypPrislusnika.LostFocus
        If BEnumGridLookUpEditTypPrislusnika.EditValue IsNot Nothing AndAlso Not String.IsNullOrEmpty(BEnumGridLookUpEditTypPrislusnika.EditValue.ToString()) Then
            NastavPolozkyPreDieta()
        End If


    End Sub

    Private Sub NastavPolozkyPreDieta()
        ' For Dieta the editors are only enabled, and earlier values are not restored. Any other
        ' type clears DanovyBonus, BonusOd and BonusDo on the object and disables the editors.
        If CType(BEnumGridLookUpEditTypPrislusnika.EditValue, enumTypOsoby) = enumTypOsoby.Dieta Then
            BCheckEditDanovyBonus.Enabled = True
            bDateEditDanovyBonusOd.Enabled = True
            bDateEditDanovyBonusDo.Enabled = True
        Else
            CType(EditObject, tPamRodina).DanovyBonus = False
            CType(EditObject, tPamRodina).BonusOd = Nothing
            CType(EditObject, tPamRodina).BonusDo = Nothing
            BCheckEditDanovyBonus.Enabled = False
            bDateEditDanovyBonusOd.Enabled = False
            bDateEditDanovyBonusDo.Enabled = False
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
#End Region

End Class
End Namespace
