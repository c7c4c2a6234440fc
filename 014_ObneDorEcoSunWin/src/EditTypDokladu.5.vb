' Configures the document-type edit form. The configuration covers restricting the layout for a
' limited licence, enabling the shop-order option for certain movement types, and filtering the
' number-series and approval lookups by the chosen movement type. The Load handler locks the type
' and code editors when the record is marked unchangeable or already used on a document. Each
' filter helper rewrites the Criteria of its shared view collection, so the lookups reflect the
' last movement type passed in.
Option Compare Text

Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports Ns=ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Win

Partial Public Class EditTypDokladu
    Inherits Fw.Win._frmEditDetail

    Private ColCiselnyRad As XpViewSun
    Private ColSchvalovanie As XpViewSun
    ' Declared besides only in ObneDor/SelneRix/Win/EditTypDokladu.vb, the repeat of this form's declarations.
    Private components As System.ComponentModel.IContainer
    Private ColProtiTyp2 As XPCollectionSun(Of tDokladTyp)

    Private Sub NastavMini(PovolVsetko As Boolean)
        Dim Visi = LayoutVisibility.Always
        ' Visi hides these items only when the Mini licence is active and PovolVsetko is False; a
        ' True argument shows everything regardless of licence.
        If Ns.Licencie.Mini And PovolVsetko = False Then Visi = LayoutVisibility.Never

        SimpleLabelItem2.Visibility = Visi
        LayoutControlItemMailDL.Visibility = Visi
        BLayoutControlItemReportDL.Visibility = Visi
        LayoutControlItemMailFA.Visibility = Visi
        BLayoutControlItemReportFA.Visibility = Visi
        EmptySpaceItem11.Visibility = Visi
        SimpleLabelItemOdosielatel.Visibility = Visi
        BLayoutControlItemMenoPreMail.Visibility = Visi
        BEmptySpaceItem5.Visibility = Visi
        BLayoutControlItemMailovaAdresa.Visibility = Visi
        EmptySpaceItem13.Visibility = Visi
        BLayoutControlItemPercentoSkonta.Visibility = Visi
        BLayoutControlItemPriUhradeXDni.Visibility = Visi
        BLayoutControlItemSkontoDatum.Visibility = Visi
        BEmptySpaceItem3.Visibility = Visi
        BEmptySpaceItem2.Visibility = Visi

        ' Not binds tighter than Or, so this is (Not Mini) Or PovolVsetko, the same rule as Visi.
        ' ContentVisible hides only the editor, keeping the item's caption in the layout.
        LayoutControlItemZamestnanec.ContentVisible = Not Ns.Licencie.Mini Or PovolVsetko
        LayoutControlItemOrganizacia.ContentVisible = Not Ns.Licencie.Mini Or PovolVsetko
        LayoutControlItemZariadenia.ContentVisible = Not Ns.Licencie.Mini Or PovolVsetko

        BLayoutControlItemBlockySkenovanie.Visibility = Visi
        layZaraditDoMajetku.Visibility = Visi
        layVyraditzMajetku.Visibility = Visi

    End Sub

    Private Sub NastavZakazcCezShop(in_Typ As tTypPohybu)
        If in_Typ Is Nothing Then
            BCheckEditZakazCezShop.Enabled = False
        Else
            Dim Kod As String = in_Typ.Kod.ToString
            ' Codes 202, 203 and 204 are excluded first, before the 2xx range test below could
            ' enable them.
            If ("|202|203|204|").Contains("|" & Kod & "|") Then
                BCheckEditZakazCezShop.Enabled = False
            ElseIf Kod.Substring(0, 1) = "2" And in_Typ.Kod < 250 Then
                BCheckEditZakazCezShop.Enabled = True
            Else
                BCheckEditZakazCezShop.Enabled = False

            End If

            ' The content visibility follows the enabled state only for a non-null type. A null
            ' type disables the check box but leaves its visibility unchanged.
            BLayoutControlZakazShop.ContentVisible = BCheckEditZakazCezShop.Enabled

        End If
    End Sub

    Public Overrides Sub InitPanels()
        BindXpoRtfPanel(RtFpanelSpodny, "TextSpodny")
        BindXpoRtfPanel(RtFpanelVrchny, "TextVrchny")
        BindXpoRtfPanel(RtFpanelText1, "Text1")
    End Sub

    Private Sub EditCiselnyRad_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            ' The Nemenit flag makes the editors read-only only in edit mode. Being used on a
            ' document, checked below, disables them in any mode.
            If EditMod = Fw.Win.EditMod.EmUpravy Then

                If EditObjectDokladTyp.Nemenit Then
                    BLookUpEditTypPohybu.ReadOnly = True
                    BTextEditKod.ReadOnly = True
                End If

            End If
            If UzJePouzityNaDoklade(EditObjectDokladTyp) Then
                BLookUpEditTypPohybu.Enabled = False
                BTextEditKod.Enabled = False
            End If

            If Not ADE.SpolocneAppData.Baz Then
                BLayoutControlGroupText1.Visibility = LayoutVisibility.Never
            End If

        End If
        ' This call runs outside the DesignMode check, so it also runs in the designer.
        NastavUctovaniePokladne()
    End Sub

    Private Sub BLookUpEditDruhDPH_EditValueChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub NastavCriteriaCiselnyRad(pDruh As tTypPohybu)
        If pDruh IsNot Nothing Then
            ' The lookup offers number series whose Tpoh matches the type's own Tpoh, plus series
            ' marked eTpoh.ALL.
            ColCiselnyRad.Criteria = CriteriaOperator.Parse(String.Format("({0} = ?) Or ({1} = ?)", "Tpoh", "Tpoh"), pDruh.Tpoh, eTpoh.ALL)

        Else
            ColCiselnyRad.Criteria = Nothing
        End If
    End Sub

    Private Sub NastavCriteriaSchvalovanie(pDruh As tTypPohybu)
        If pDruh IsNot Nothing Then

            ' Codes outside these ranges, such as 300, and any code other than 550 leave the
            ' previous Criteria in place rather than clearing it.
            If pDruh.Kod >= 100 And pDruh.Kod < 200 Then
                ColSchvalovanie.Criteria = CriteriaOperator.Parse(String.Format("{0}=?", "Agenda"), eWfsAgenda.DoklFaktura)

            ElseIf pDruh.Kod >= 200 And pDruh.Kod < 300 Then
                ColSchvalovanie.Criteria = CriteriaOperator.Parse(String.Format("{0}=?", "Agenda"), eWfsAgenda.DoklObjednavka)

            ElseIf pDruh.Kod >= 450 And pDruh.Kod < 500 Then
                ColSchvalovanie.Criteria = CriteriaOperator.Parse(String.Format("{0}=?", "Agenda"), eWfsAgenda.DoklZmluva)

            ElseIf pDruh.Kod = 550 Then
                ColSchvalovanie.Criteria = CriteriaOperator.Parse(String.Format("{0}=?", "Agenda"), eWfsAgenda.TypODCestnyPrikaz)

            End If
        Else
            ColSchvalovanie.Criteria = Nothing
        End If
    End Sub
End Class
