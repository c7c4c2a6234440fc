' Edits one payment order item in a detail form and binds its fields to editors through the base
' form's Bind helpers. The constructor casts the edited object once. InitProperties then limits
' the destination-account lookup to the accounts of the item's organization and fills the
' organization label. When the user picks an account, the change handler stores it, refreshes the
' bank and owner labels, and warns if the account is marked Neplatny. The UzNabehol flag stays
' False until Load, so value changes raised during binding are ignored.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public Class EditPrikazPol
    Inherits _frmEditDetail
   
    Private EditPrikazPoloHB As tPrikazPolozka 'aby som nemusel pretypovavat objekt v EditObject

    Dim lXPCollectionTypBH As XPCollectionSun
    Dim lXPCollectiontypfrx As XPCollectionSun
    Private lorganizacia As tOrganizacia = Nothing

    Dim _BankUctyOrg As XpViewSun
    Private EuroMena As tMena
    Private UzNabehol As Boolean = False

    Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        ' EditObject is read after the base constructor and cast once here, before InitProperties
        ' needs the typed field.
        EditPrikazPoloHB = CType(EditObject, tPrikazPolozka)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()

        _BankUctyOrg = New XpViewSun(EditUnitOfWork, GetType(tBankovyUcet))
        ' With no Saldo or no organization on it, the view gets no criteria and lorganizacia stays
        ' Nothing.
        If EditPrikazPoloHB.Saldo?.Organizacia IsNot Nothing Then
            lorganizacia = EditPrikazPoloHB.Saldo.Organizacia
            _BankUctyOrg.Criteria = CriteriaOperator.Parse("Organizacia = ? ", lorganizacia.Oid, False)
            BTextEdit1.EditValue = lorganizacia.Nazov & "  (" & lorganizacia.ICO & ")"
        End If

        Me.BindXpoCheckEdit(BCheckEditpresZadaneRucne, "ZadaneRucne")
        Me.BindXpoCheckEdit(BCheckEditNevyhovuje, "NeVyhovuje")
        Me.BindXpoTextEdit(BTextEditPopisChyby, "PopisChyby")
        Me.BindXpoTextEdit(BTextEditCislo, "Cislo")

        Me.BindXpoLookupView(BLookUpEditXpcBankUcet, "IBANNazov", _BankUctyOrg, "BankovyUcetKam!", {"IBANNazov", "NeplatnyUcet"}, 0)
        BLookUpEditXpcBankUcet.ParentObject = lorganizacia

        Me.BindXpoDateEdit(BDateEditDatum, "Datum")

        ' FindObject returns Nothing when no currency has the code "Eur".
        EuroMena = CType(EditUnitOfWork.FindObject(GetType(tMena), CriteriaOperator.Parse("KodMeny = ?", "Eur")), tMena)
        Me.BindXpoLookup(BLookUpEditXnoMena, "KodMeny", New XPCollectionSun(EditUnitOfWork, GetType(tMena)), "Mena!", {"KodMeny", "Nazov"})

        Me.BindXpoTextEdit(BTextEditSpecSym, "SpecifickySymbol")
        Me.BindXpoTextEdit(BTextEditKonstSym, "KonstantnySymbol")
        Me.BindXpoTextEdit(BTextEditVariatSym, "VariabilnySymbol")
        Me.BindXpoTextEdit(BCalcEditCiastka, "Ciastka")
        BCalcEditCiastka.NastavZaokruhlenie(eZaokruhlenie.cislo, "0.000000")
        Me.BindXpoTextEdit(BTextEditPopis, "Poznamka")
        Me.BindXpoTextEdit(BTextEditUcel, "Ucel")


        ' New items are marked as entered by hand, while existing items keep their stored flag.
        If EditMod = EditMod.Novy Then
            EditPrikazPoloHB.ZadaneRucne = True
        End If

    End Sub

    Private Sub BLookUpEditXpcBankUcet_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcBankUcet.EditValueChanged
        ' The flag is cleared while the handler runs so that assigning the account or refreshing
        ' labels cannot re-enter it. It is then set back to True.
        If UzNabehol Then
            UzNabehol = False
            If DataSpolFun.MaHodnotu(BLookUpEditXpcBankUcet.EditValueObject) Then
                If BLookUpEditXpcBankUcet.EditValue IsNot Nothing Then
                    EditPrikazPoloHB.BankovyUcetKam = CType(BLookUpEditXpcBankUcet.EditValueObject, tBankovyUcet)
                    ObnovBankUstav()
                    If EditPrikazPoloHB.BankovyUcetKam.Neplatny Then
                        Info.Vystraha(My.Resources.Pro_EditPrikazPol_PozorTentoUcetJeNeplatny)
                    End If
                End If
            End If
            UzNabehol = True
        End If
    End Sub

    Private Sub ObnovBankUstav()
        If EditPrikazPoloHB.BankovyUcetKam IsNot Nothing Then
            ' Because of the null-conditional, an account without a bank shows only " - ".
            BTextEditBanUstav.EditValue = EditPrikazPoloHB.BankovyUcetKam.BankUstav?.Nazov & " - " & EditPrikazPoloHB.BankovyUcetKam.BankUstav?.Kod
            ' The organization name and ICO are preferred, then Kmen's CeleMeno. With neither, the
            ' label keeps its previous text.
            If EditPrikazPoloHB.BankovyUcetKam.Organizacia IsNot Nothing Then
                BTextEdit1.EditValue = EditPrikazPoloHB.BankovyUcetKam.Organizacia.Nazov & "  (" & EditPrikazPoloHB.BankovyUcetKam.Organizacia.ICO & ")"
            ElseIf EditPrikazPoloHB.BankovyUcetKam.Kmen IsNot Nothing Then
                BTextEdit1.EditValue = EditPrikazPoloHB.BankovyUcetKam.Kmen.CeleMeno
            End If
        End If
    End Sub

    Private Sub EditPrikazHla_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub
        ' Enabling the flag only here means changes fired while the form is built are not treated
        ' as user picks. ObnovBankUstav then shows the labels for an account that was already
        ' stored.
        UzNabehol = True
        ObnovBankUstav()
    End Sub
End Class
