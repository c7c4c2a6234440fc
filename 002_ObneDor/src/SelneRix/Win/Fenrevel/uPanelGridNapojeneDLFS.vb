' Shows the documents linked to a parent tDokladFS through their ZbernaFa property and lets the
' user link more or unlink them. VyberDodacieListy builds a filter with CriteriaOrganizacia and
' opens GridVyberDodacichListov on the parent's Uow. It then points each chosen document's
' ZbernaFa at the parent and can copy its items into the parent. Vymaz clears ZbernaFa on the
' selected rows and commits unless the panel is in Copy mode. Both methods finish by raising
' NastavUpanelDL so a listener can refresh.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridNapojeneDLFS
    Inherits uPanelGrid

    ''' <summary>
    ''' Raised after documents are linked, but only when the dialog returns OK. Vymaz also raises
    ''' it, even when the user declines, unless the PrijemkovaZberna check exits first.
    ''' </summary>
    Public Event NastavUpanelDL()

    Public ReadOnly Property ParentDokladFS As tDokladFS
        Get
            Return CType(ParentObject, tDokladFS)
        End Get
    End Property

    Public Sub New()

        InitializeComponent()

        ' Skipped in the designer, so the design surface keeps the inherited toolbar buttons.
        If Not Systemove.IsDesignMode Then
            BarButtonItemNovy.Visibility = BarItemVisibility.Never
            BarButtonItemOprava.Visibility = BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never

            NovyDisabled = True

            PridajPolozkyNaHlavnyBar(BarVyber, 1)

        End If

    End Sub

    Public Sub VyberDodacieListy()
        Dim lTp As Type = Nothing
        Dim lTpoh As eTpoh
        If TypeOf ParentDokladFS Is tDokladVE Then
            lTp = GetType(tDokladVE)
            lTpoh = eTpoh.VE
        ElseIf TypeOf ParentDokladFS Is tDokladPE Then
            lTp = GetType(tDokladPE)
            lTpoh = eTpoh.PE
        End If
        Dim lText = " "
        ' Matches only documents not yet linked to any ZbernaFa and whose FA is False.
        ' CriteriaOrganizacia may then AND organization and address filters onto this.
        Dim lKrit As CriteriaOperator = CriteriaOperator.Parse("ZbernaFa Is Null AND FA = ?", False)

        CriteriaOrganizacia(lText, lKrit, ParentDokladFS)

        ' The dialog works in the parent's Uow, so the ZbernaFa changes below stay in the same
        ' unit of work. ParentForm must be an EditDoklad for the cast to succeed.
        Dim fVyber As New GridVyberDodacichListov(lTpoh, ParentDokladFS.Uow, oAplikaciaWin, lKrit, String.Empty, CType(ParentForm, EditDoklad).EditMod, ParentObject)
        Dim lResult = fVyber.ShowDialog()

        If lResult = DialogResult.OK Then
            Dim lPridavatPolozky = False
            ' Asked once; the answer applies to every selected document.
            If Yn("Pripojiť položky z vybraných dodacích listov?") Then
                lPridavatPolozky = True
            End If

            ' The parent is cast to the same type as each document, so a tDokladVE needs a
            ' tDokladVE parent and a tDokladPE a tDokladPE parent, or the cast fails.
            For Each lDLFS As tDokladFS In VratVybraneDodacieListy(fVyber)
                If TypeOf lDLFS Is tDokladVE Then
                    CType(lDLFS, tDokladVE).ZbernaFa = CType(ParentDokladFS, tDokladVE)
                End If
                If TypeOf lDLFS Is tDokladPE Then
                    CType(lDLFS, tDokladPE).ZbernaFa = CType(ParentDokladFS, tDokladPE)
                End If
                If lPridavatPolozky Then
                    ' Ordering by PoradieRiadku makes the copies get appended in the source
                    ' document's line order.
                    Dim lPolozky = From p In lDLFS.Polozky.OfType(Of tPolFS)() Order By CType(p, tPol).PoradieRiadku
                    For Each lPolDLFS In lPolozky
                        Dim lPolFS As New tPolFS(ParentDokladFS.Uow)
                        lPolFS.DokladFS = ParentDokladFS
                        ' The import runs with AplikacnaLogikaVypnuta set to True, and the flag is
                        ' reset before the item joins the parent's collection.
                        lPolFS.AplikacnaLogikaVypnuta = True
                        lPolFS.ImportPropertyFromPol(lPolDLFS, True)
                        lPolFS.AplikacnaLogikaVypnuta = False
                        ParentDokladFS.Polozky.Add(lPolFS)
                    Next
                End If
            Next

            If oAplikaciaData.SpolocneAppData.Roofing Then
                ' Builds a fresh list from the same dialog selection as the loop above.
                ParentDokladFS.PrenesPrilohyZDodacichListov(VratVybraneDodacieListy(fVyber))
            End If
            RaiseEvent NastavUpanelDL()
        End If
    End Sub

    ''' <summary>
    ''' Both arguments are ByRef, and nothing changes when the parent has no Organizacia. Example:
    ''' for a tDokladPE parent with Evvevio on and organization Oid 5, the result is
    ''' ((Organizacia.Oid = 5) OR (Organizacia.Partner.Oid = 5)) AND the incoming criteria.
    ''' </summary>
    Public Shared Sub CriteriaOrganizacia(ByRef textOkna As String, ByRef lCritObj As CriteriaOperator, ByVal ParentDokladFS As tDoklad)
        If CType(ParentDokladFS, tDokladFenrevelShop).Organizacia IsNot Nothing Then
            ' With LorleLor a tDokladVI gets no organization filter at all.
            If CType(ParentDokladFS, XpoSelneRix).AplikaciaDataSelneRix.SpolocneAppDataSelneRix.LorleLor AndAlso TypeOf ParentDokladFS Is tDokladVI Then Exit Sub
            Dim lCritOrg As CriteriaOperator = CriteriaOperator.Parse(String.Format("({0}.Oid = ? )", "Organizacia"), CType(ParentDokladFS, tDokladFenrevelShop).Organizacia.Oid)
            If CType(ParentDokladFS, XpoSelneRix).AplikaciaDataSelneRix.SpolocneAppDataSelneRix.Evvevio Then
                ' Only a tDokladPE parent gets the extra partner match.
                If TypeOf ParentDokladFS IsNot tDokladPE Then
                Else
                    ' For Evvevio receipts, notes of organizations whose partner is this
                    ' organization match too.
                    lCritOrg = CriteriaOperator.Or(lCritOrg, CriteriaOperator.Parse("Organizacia.Partner.Oid = ?", CType(ParentDokladFS, tDokladFenrevelShop).Organizacia.Oid))
                End If
            End If

            lCritObj = CriteriaOperator.And(lCritOrg, lCritObj)
            textOkna += " Org.: " & CType(ParentDokladFS, tDokladFenrevelShop).Organizacia.Nazov
            ' The delivery-address filter needs FiltrovatObjNaDoklad on, Rallevik off, an
            ' AdresaDorucenia on the parent and a parent that is not a tDokladPE.
            If CType(ParentDokladFS, XpoSelneRix).AplikaciaDataSelneRix.Nastavenia.GlobalOasis.FiltrovatObjNaDoklad Then
                If Not CType(ParentDokladFS, XpoSelneRix).AplikaciaDataSelneRix.SpolocneAppDataSelneRix.Rallevik Then
                    If ParentDokladFS.AdresaDorucenia IsNot Nothing AndAlso TryCast(ParentDokladFS, tDokladPE) Is Nothing Then
                        Dim lCritAdr As CriteriaOperator = CriteriaOperator.Parse(String.Format("({0}.Oid = ? )", "AdresaDorucenia"), ParentDokladFS.AdresaDorucenia.Oid)
                        lCritObj = CriteriaOperator.And(lCritAdr, lCritObj)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' In multi-select mode it returns every chosen object. Otherwise it returns a single-entry
    ''' list holding VybranyObject.
    ''' </summary>
    Private Function VratVybraneDodacieListy(ByVal formVyber As GridVyberDodacichListov) As List(Of tDokladFS)
        Dim lResult As New List(Of tDokladFS)
        If formVyber.UPanelGridDodacieListy.JeMultiVyber Then
            For Each lDL As tDokladFS In formVyber.UPanelGridDodacieListy.VybranyObjectMulti
                lResult.Add(lDL)
            Next
        Else
            lResult.Add(CType(formVyber.UPanelGridDodacieListy.VybranyObject, tDokladFS))
        End If
        Return lResult
    End Function

    Public Overrides Sub Vymaz()
        ' Documents can't be unlinked from a PrijemkovaZberna parent, and in that case no event is
        ' raised.
        If CType(ParentDokladFS, tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.PrijemkovaZberna Then
            Info.Oznam("Zo zbernej faktúry nie je možné odpojiť dodacie listy")
            Exit Sub
        End If
        Dim Str = "Naozaj odpojiť dodací list?"
        ' Sets the Slovak plural by count: one row uses the singular, two to four use "dodacie
        ' listy", five or more use "dodacích listov". For example, 3 rows gives "Naozaj odpojiť 3
        ' dodacie listy?". Zero rows also gets the singular text.
        If GridView.GetSelectedRows.Count > 1 AndAlso GridView.GetSelectedRows.Count < 5 Then
            Str = String.Format("Naozaj odpojiť {0} dodacie listy?", GridView.GetSelectedRows.Count)
        ElseIf GridView.GetSelectedRows.Count >= 5 Then
            Str = String.Format("Naozaj odpojiť {0} dodacích listov?", GridView.GetSelectedRows.Count)
        End If

        If Yn(Str) Then
            ' Rows are resolved to objects first, so the loop below works on objects and not on
            ' grid row handles.
            Dim lDLFSSelected As New List(Of tDokladFS)
            For Each lRow As Integer In GridView.GetSelectedRows()
                lDLFSSelected.Add(CType(GridView.GetRow(lRow), tDokladFS))
            Next

            For Each lDL As tDokladFS In lDLFSSelected
                If TypeOf lDL Is tDokladVE Then
                    CType(lDL, tDokladVE).AplikacnaLogikaVypnuta = True
                    CType(lDL, tDokladVE).ZbernaFa = Nothing
                    ' Commits after each document. In Copy mode the change is left uncommitted in
                    ' the Uow.
                    If (Rezim <> ePanelRezim.Copy) Then Uow.CommitChanges()
                ElseIf TypeOf lDL Is tDokladPE Then
                    CType(lDL, tDokladPE).AplikacnaLogikaVypnuta = True
                    CType(lDL, tDokladPE).ZbernaFa = Nothing
                    If (Rezim <> ePanelRezim.Copy) Then Uow.CommitChanges()
                End If
            Next
        End If
        RaiseEvent NastavUpanelDL()
    End Sub

    Private Sub BarButtonItemVyberDL_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyberDL.ItemClick
        VyberDodacieListy()
    End Sub

    ''' <summary>
    ''' A double click opens the edit form in EditMod.Select.
    ''' </summary>
    Public Overrides Sub GridDvojklik()
        EditacnyFormularSpust(EditMod.Select, 0)
    End Sub
End Class
End Namespace
