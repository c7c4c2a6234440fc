' Builds a DevExpress grid panel for cases and tasks, with toolbar filters that each produce a
' criteria fragment. Each nested helper fills its combo or checked list in NaplnZoznam and turns
' the user's choice into CriteriaVyber in NastavCriteria. The category helper reads the case-type
' combo, and the case-type helper reloads the category helper after each change, so the category
' list follows the chosen type. PoInit must run before the helpers exist. SaveControls and
' RestoreControls persist the filter state through PomObj. Option Compare Text makes the string
' comparisons below case-insensitive, including the column-name checks in
' ZobrazPopupOknomRozhodni.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.Net.Mail

''' <summary>
''' Grid panel shared by case and task lists. It adds the filter toolbar, row colouring by delay,
''' mail links, attachment and message popups, and an organisation lookup by e-mail address.
''' </summary>
Public Class uPanelGridProjektUloha
    Inherits Fw.Win.uPanelGrid
    ''' <summary>
    ''' Multi-select filter on the responsible user. It also matches users listed in the
    ''' DalsiZodpovedni text field.
    ''' </summary>
    Public Class VyberDalsiZodpovednyHelper
        Inherits Fw.Win.ToolbarCheckedComboHelper
        ''' <summary>
        ''' The empty text is the caption shown when nothing is checked.
        ''' </summary>
        Public Sub New(ByVal lPanel As Fw.Win.uPanelGrid,
                       ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            PrazdnyText = My.Resources.Pro_uPanelGridProjektUloha_VsetciZodpovedni
        End Sub
        Protected Overrides Property PrazdnyText As String
        ''' <summary>
        ''' A Nothing key stands for the "unassigned" list entry and becomes isnull(Zodpovedny).
        ''' Every other key adds an OR'ed Contains test on DalsiZodpovedni. For example, keys
        ''' {Nothing, A} give isnull(Zodpovedny) or Zodpovedny in (Nothing, A) or
        ''' Contains(DalsiZodpovedni,'A').
        ''' </summary>
        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            Dim CriteriaNull As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim CriteriaContains As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            For Each Kluc In Me.VybraneKluce
                If Kluc Is Nothing Then
                    CriteriaNull = DevExpress.Data.Filtering.CriteriaOperator.Parse("isnull(Zodpovedny)")
                Else
                    ' Each new Contains term is OR'ed onto the previous ones. CriteriaOperator.Or
                    ' skips null operands, so the first pass leaves just the single term.
                    CriteriaContains = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("Contains(DalsiZodpovedni,?)",
                                                                                          Kluc.ToString), CriteriaContains)
                End If
            Next
            ' When the only checked entry is "unassigned", the IN list would hold only Nothing, so
            ' it is dropped and the isnull test alone decides.
            If Me.VybraneKluce.Count = 1 And CriteriaNull IsNot Nothing Then
                Me.CriteriaVyber = Nothing
            Else
                Me.CriteriaVyber = New InOperator("Zodpovedny", Me.VybraneKluce.ToList.ConvertAll(Of Object)(Function(x) x).ToArray)
            End If

            ' The null, IN and Contains parts are OR'ed, and any that are Nothing are ignored by
            ' CriteriaOperator.Or.
            Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaNull, Me.CriteriaVyber, CriteriaContains)
        End Sub
        ''' <summary>
        ''' Fills the checked list with an "unassigned" entry first, followed by all users not
        ''' marked Neplatny, sorted by login name.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim subor = New XPQuery(Of tUzivatel)(Panel.Uow)
            Dim subor1 = (From Uzivatelia In subor Where Uzivatelia.Neplatny = False Order By Uzivatelia.LoginMeno
                     Select Uzivatelia.Oid, Uzivatelia.LoginMeno).ToList

            Dim NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Pro_uPanelGridProjektUloha_NezadanyPouzivatel
            ' A Nothing tag makes this entry produce the Nothing key that NastavCriteria turns
            ' into isnull(Zodpovedny).
            NovaPolozka.Tag = Nothing
            Zoznam.Add(NovaPolozka)
            For Each Uzivatel In subor1.OrderBy(Function(x) x.LoginMeno)
                NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                NovaPolozka.Value = Uzivatel.LoginMeno
                ' The tag carries the user's Oid, which becomes the key in the IN list and the
                ' Contains test.
                NovaPolozka.Tag = Uzivatel.Oid
                Zoznam.Add(NovaPolozka)

            Next
        End Sub

    End Class

    ''' <summary>
    ''' Single-choice filter with three options: all tasks, tasks where the current user is
    ''' responsible, and tasks the user assigned to others or follows.
    ''' </summary>
    Public Class VyberMojeZadaneHelper
        Inherits Fw.Win.ToolbarComboHelper
        Public Sub New(ByVal lPanel As Fw.Win.uPanelGrid,
                       ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ObneDor.Fw.Win.ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)

            ' Kluc 0 removes the filter. Kluc 1 matches Zodpovedny or a like-match on
            ' DalsiZodpovedni. Kluc 2 uses the panel's PodmienkaZadal template.
            If CType(lToolbarComboItem, ZodpItem).Kluc = 0 Then
                Me.CriteriaVyber = Nothing
            ElseIf CType(lToolbarComboItem, ZodpItem).Kluc = 1 Then
                Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Zodpovedny.Oid=? or DalsiZodpovedni like '%'+?+'%'", Me.Panel.oAplikaciaData.AktualnyUzivatel.Oid, Me.Panel.oAplikaciaData.AktualnyUzivatel.Oid)
            ElseIf CType(lToolbarComboItem, ZodpItem).Kluc = 2 Then
                ' PodmienkaZadal has three ? placeholders, so the current user's Oid is passed
                ' three times, in order.
                Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(CType(Me.Panel, uPanelGridProjektUloha).PodmienkaZadal,
                                                                                    Me.Panel.oAplikaciaData.AktualnyUzivatel.Oid, Me.Panel.oAplikaciaData.AktualnyUzivatel.Oid, Me.Panel.oAplikaciaData.AktualnyUzivatel.Oid)
            End If

        End Sub
        ''' <summary>
        ''' Keys double as the dictionary keys of Zoznam, so each item needs a distinct Kluc or Add
        ''' will throw.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim NovaPolozka As ZodpItem
            NovaPolozka = New ZodpItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Vsetky, .Kluc = 0}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
            NovaPolozka = New ZodpItem With {.Nazov = "Moje", .Kluc = 1}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
            NovaPolozka = New ZodpItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Zadane, .Kluc = 2}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)


        End Sub

        ''' <summary>
        ''' Combo item whose ToString returns Nazov, so the combo displays the localized name.
        ''' </summary>
        Private Class ZodpItem
            Inherits ToolbarComboItem
            Public Nazov As String = String.Empty
            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Single-choice filter on the Dokoncene flag: 0 = all, 1 = unfinished only, 2 = finished only.
    ''' </summary>
    Public Class VyberDokonceneHelper
        Inherits Fw.Win.ToolbarComboHelper
        Public Sub New(ByVal lPanel As Fw.Win.uPanelGrid,
                       ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ObneDor.Fw.Win.ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)

            ' Each Kluc maps to one fixed criteria. Keys outside 0 to 2 leave whatever the base
            ' call set.
            If CType(lToolbarComboItem, DokonceneItem).Kluc = 0 Then
                Me.CriteriaVyber = Nothing
            ElseIf CType(lToolbarComboItem, DokonceneItem).Kluc = 1 Then
                Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Dokoncene=?", False)
            ElseIf CType(lToolbarComboItem, DokonceneItem).Kluc = 2 Then
                Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Dokoncene=?", True)
            End If
        End Sub
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim NovaPolozka As DokonceneItem
            NovaPolozka = New DokonceneItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Vsetky, .Kluc = 0}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
            NovaPolozka = New DokonceneItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Nedokoncene, .Kluc = 1}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
            NovaPolozka = New DokonceneItem With {.Nazov = My.Resources.MdiNavDokoncene, .Kluc = 2}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
        End Sub
        ''' <summary>
        ''' Combo item that displays Nazov.
        ''' </summary>
        Private Class DokonceneItem
            Inherits ToolbarComboItem
            Public Nazov As String = String.Empty
            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Case-type filter. Keys 100 and above encode a case type as Typ + 100, and negative keys are
    ''' special options.
    ''' </summary>
    Public Class VyberTypPripaduHelper
        Inherits Fw.Win.ToolbarComboHelper
        Public Sub New(ByVal lPanel As Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            ' Passed to the base helper; the same flag is set in the archive and date helpers.
            Me.VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
        End Sub
        Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ObneDor.Fw.Win.ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            ' Example: key 104 gives Pripad.Typ = 4, key -1 gives tasks without a case, and key -2
            ' gives tasks whose case is not of type Obchod or that have no case.
            Dim lKluc As Integer = CInt(CType(lToolbarComboItem, TyPripaduItem).Kluc)
            Select Case lKluc
                Case 0
                    Me.CriteriaVyber = Nothing
                Case -1
                    Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("isnull(Pripad)")
                Case -2
                    Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Pripad.Typ<>? or isnull(Pripad)",
                                                                                        eTypPripadu.Obchod)
                Case Else
                    Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Pripad.Typ=?",
                                                                                    lKluc - 100)

            End Select

            ' The category list depends on the selected type, so it is rebuilt after every type
            ' change. VyberKategoria must already be assigned, which is why PoInit creates it as
            ' well.
            CType(Me.Panel, uPanelGridProjektUloha).VyberKategoria.Reload()
        End Sub
        ''' <summary>
        ''' Builds the options from application flags. The Pravnik/Welnedor branch offers only
        ''' "Spis" (key 101) and "no case". Otherwise one item is added per module enabled in either
        ''' the Pro or the Crm settings.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim NovaPolozka As TyPripaduItem
            NovaPolozka = New TyPripaduItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Vsetky, .Kluc = 0}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
            If DirectCast(Panel.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or DirectCast(Panel.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                ' In this branch key 101 is labelled "Spis", while the other branch uses 101 for
                ' business cases. NastavCriteria treats both the same, as type 1.
                NovaPolozka = New TyPripaduItem With {.Nazov = "Spis", .Kluc = 101}
                Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
                NovaPolozka = New TyPripaduItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_BezSpisu, .Kluc = -1}
                Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
            Else
                Dim gNastaveniaGlobal = DirectCast(Panel.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
                If gNastaveniaGlobal.ProModulyObchodnePripady Or gNastaveniaGlobal.CrmModulyObchodnePripady Then
                    NovaPolozka = New TyPripaduItem With {.Nazov = My.Resources.Obchodné_prípady, .Kluc = 101}
                    Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
                End If
                If gNastaveniaGlobal.ProModulyProjekty Or gNastaveniaGlobal.CrmModulyProjekty Then
                    NovaPolozka = New TyPripaduItem With {.Nazov = "Projekty", .Kluc = 100}
                    Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
                End If
                If gNastaveniaGlobal.ProModulyServisnePripady Or gNastaveniaGlobal.CrmModulyServisnePripady Then
                    NovaPolozka = New TyPripaduItem With {.Nazov = My.Resources.Servisné_prípady, .Kluc = 102}
                    Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
                End If
                If gNastaveniaGlobal.ProModulyZakazky Or gNastaveniaGlobal.CrmModulyZakazky Then
                    NovaPolozka = New TyPripaduItem With {.Nazov = My.Resources.Zákazky, .Kluc = 104}
                    Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
                End If
                If gNastaveniaGlobal.ProModulyReklamacie Or gNastaveniaGlobal.CrmModulyReklamacie Then
                    NovaPolozka = New TyPripaduItem With {.Nazov = My.Resources.Reklamácie, .Kluc = 105}
                    Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
                End If

                If gNastaveniaGlobal.ProModulySchvalovanie Or gNastaveniaGlobal.CrmModulySchvalovanie Then
                    NovaPolozka = New TyPripaduItem With {.Nazov = "Schvaľovanie", .Kluc = 103}
                    Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
                End If

                NovaPolozka = New TyPripaduItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_BezPripadu, .Kluc = -1}
                Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)

                ' The extra "except business" option adds one more row, so the dropdown is
                ' enlarged to 8 rows to show it.
                If Me.Panel.oAplikaciaData.SpolocneAppData.ObneDorDat Then
                    CType(BarEditItemVyber.Edit, RepositoryItemComboBox).DropDownRows = 8
                    NovaPolozka = New TyPripaduItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_OkremObchodu, .Kluc = -2}
                    Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)

                End If
            End If

        End Sub
        ''' <summary>
        ''' Public combo item for case types. It displays Nazov, and Kluc follows the Typ + 100
        ''' encoding.
        ''' </summary>
        Public Class TyPripaduItem
            Inherits ToolbarComboItem
            Public Nazov As String = String.Empty
            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Multi-select filter on case category. The target field depends on whether the panel lists
    ''' cases directly or tasks linked to cases.
    ''' </summary>
    Public Class VyberKategoriaPripaduHelper
        Inherits Fw.Win.ToolbarCheckedComboHelper
        Public Sub New(ByVal lPanel As Fw.Win.uPanelGrid,
                       ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            PrazdnyText = My.Resources.Pro_uPanelGridProjektUloha_VsetkyKategorie
        End Sub
        Protected Overrides Property PrazdnyText As String
        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            ' On a task panel the category is reached through Pripad, so both the isnull test and
            ' the equality test switch to the Pripad.Kategoria path.
            Dim pomfieldname = "isnull(Kategoria)"
            Dim pomfieldnameContains = "Kategoria"
            If Panel.ObjectType Is GetType(tUloha) Then
                pomfieldname = "isnull(Pripad.Kategoria)"
                pomfieldnameContains = "Pripad.Kategoria"
            End If
            Dim CriteriaNull As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim CriteriaContains As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            ' A Nothing key (the "no category" entry) adds the isnull test. Each other key adds an
            ' OR'ed equality. For example, keys {Nothing, K1, K2} give isnull(Kategoria) or
            ' Kategoria=K2 or Kategoria=K1.
            For Each Kluc In Me.VybraneKluce
                If Kluc Is Nothing Then
                    CriteriaNull = DevExpress.Data.Filtering.CriteriaOperator.Parse(pomfieldname)
                Else
                    CriteriaContains = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", pomfieldnameContains),
                                                                                          Kluc), CriteriaContains)
                End If
            Next

            ' CriteriaOperator.Or drops Nothing operands, so with no category checked the base
            ' criteria is left as it was.
            Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaNull, Me.CriteriaVyber, CriteriaContains)
        End Sub
        ''' <summary>
        ''' Lists only categories that are actually used. On a case panel these are categories of
        ''' cases of the panel's Typ. On a task panel they are categories of the tasks' cases,
        ''' optionally limited to the type chosen in the case-type combo.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim lPanel = CType(Panel, uPanelGridProjektUloha)
            Dim NovaPolozka As DevExpress.XtraEditors.Controls.CheckedListBoxItem
            Dim sub1 = Panel.Uow.Query(Of tKategoriaPripadu)()
            ' Oids of all existing categories; used below to skip entries not found among them.
            Dim Vyjadrenie = (From k In sub1 Select KategoriaOid = k.Oid).ToList
            Dim subor As List(Of KategoriaItem)
            Dim subkat As List(Of tKategoriaPripadu)
            If Me.Panel.ObjectType Is GetType(tPripad) Then
                Dim sub2 = Panel.Uow.Query(Of tPripad)()
                ' Grouping by category gives one row per distinct category among cases of this
                ' panel's Typ.
                Dim Vyjadrenie2 = (From p In sub2 Where lPanel.Typ = p.Typ And p.Kategoria IsNot Nothing
                                   Group By Kategoria = p.Kategoria, p.Kategoria.Nazov Into hsg = Group)
                subor = (From vyh In Vyjadrenie2 Select New KategoriaItem With
                        {
                            .Oid = vyh.Kategoria.Oid,
                            .Nazov = vyh.Kategoria.Nazov
                       }).ToList
            Else
                BarEditItemVyber.Caption = My.Resources.Pro_uPanelGridProjektUloha_KategoriePripadov
                ' No selection or key 0 ("all") means every case type is considered. Otherwise the
                ' key is decoded as Typ + 100, for example 102 gives type 2.
                If lPanel.BarEditItemTypPripadu.EditValue Is Nothing OrElse
                    lPanel.BarEditItemTypPripadu.EditValue.key = 0 Then
                    Dim Vyjadrenie1 = Panel.Uow.Query(Of tUloha)()
                    subkat = (From p In Vyjadrenie1 Where Not p.Pripad.Kategoria Is Nothing Select p.Pripad.Kategoria).Distinct.ToList

                Else
                    Dim TypPripadu As Integer = CInt(lPanel.BarEditItemTypPripadu.EditValue.Key) - 100
                    Dim Vyjadrenie1 = Panel.Uow.Query(Of tUloha)()
                    subkat = (From p In Vyjadrenie1 Where p.Pripad.Typ = TypPripadu And Not p.Pripad.Kategoria Is Nothing Select p.Pripad.Kategoria).Distinct.ToList
                End If
                subor = (From p In subkat Select New KategoriaItem With
                        {
                        .Oid = p.Oid,
                        .Nazov = p.Nazov
                        }).ToList
            End If
            NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Pro_uPanelGridProjektUloha_NezadanaKategoria
            ' Nothing tag: checking this entry yields the Nothing key that NastavCriteria turns
            ' into the isnull test.
            NovaPolozka.Tag = Nothing
            Zoznam.Add(NovaPolozka)
            ' Sorted by name; each item's tag is the category Oid, used as the key in
            ' NastavCriteria.
            For Each Kategoria In subor.OrderBy(Function(x) x.Nazov)
                If Not Vyjadrenie.Contains(Kategoria.Oid) Then Continue For
                NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
                NovaPolozka.Value = Kategoria.Nazov
                NovaPolozka.Tag = Kategoria.Oid
                Zoznam.Add(NovaPolozka)
            Next

        End Sub
        ''' <summary>
        ''' Holds a category Oid and name while building the list; ToString returns the name.
        ''' </summary>
        Private Class KategoriaItem
            Inherits ToolbarComboItem
            Public Nazov As String = String.Empty
            Public Oid As Guid = Guid.Empty
            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Archive filter: 0 = active only, 1 = archived only, 2 = all.
    ''' </summary>
    Public Class VyberArchivHelper
        Inherits Fw.Win.ToolbarComboHelper
        Public Sub New(ByVal lPanel As Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            Me.VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True

        End Sub
        Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ObneDor.Fw.Win.ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            ' Related-organization data sources get no archive filter, whichever item is chosen.
            If TypeOf Me.Panel.DataSource Is tSuvisiacaOrganizacia Then
                Me.CriteriaVyber = Nothing
            Else

                ' Kluc is converted with Convert.ToInt32 so the comparison works whatever numeric
                ' type the key was stored as.
                Select Case Convert.ToInt32(CType(lToolbarComboItem, ArchivovaneItem).Kluc)
                    Case 0
                        Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Archivovane"), False)
                    Case 1
                        Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Archivovane"), True)
                    Case 2
                        Me.CriteriaVyber = Nothing
                End Select
            End If


        End Sub
        ''' <summary>
        ''' Active is key 0 and is listed first.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim NovaPolozka As ArchivovaneItem
            NovaPolozka = New ArchivovaneItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Aktivne, .Kluc = 0}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
            NovaPolozka = New ArchivovaneItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Archivovane, .Kluc = 1}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)
            NovaPolozka = New ArchivovaneItem With {.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Vsetky, .Kluc = 2}
            Me.Zoznam.Add(NovaPolozka.Kluc, NovaPolozka)

        End Sub

        ''' <summary>
        ''' Combo item that displays Nazov.
        ''' </summary>
        Private Class ArchivovaneItem
            Inherits ToolbarComboItem
            Public Nazov As String = String.Empty
            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Multi-select date filter over Outlook-style intervals. Each checked period is OR'ed, so
    ''' Today plus Tomorrow matches rows falling in either.
    ''' </summary>
    Public Class VyberDatumHelper
        Inherits Fw.Win.ToolbarCheckedComboHelper
        Public Sub New(ByVal lPanel As Fw.Win.uPanelGrid,
                       ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            PrazdnyText = My.Resources.Pro_uPanelGridProjektUloha_VsetkyObdobia
            Me.VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
        End Sub
        Protected Overrides Property PrazdnyText As String
        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            Dim CriteriaDatum As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            ' No checked period means no date filter.
            If Me.VybraneKluce Is Nothing Then
                Me.CriteriaVyber = Nothing
            Else
                For Each Datum As eDatumUloha In Me.VybraneKluce
                    ' Project panels test only Termin. Other panels match a row when either Datum
                    ' or Termin falls in the period.
                    If TypeOf Me.Panel Is uPanelGridProjekt Then
                        If Datum = eDatumUloha.Včera Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalYesterday(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.Dnes Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalToday(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.Zajtra Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalTomorrow(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.TentoTýždeň Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsThisWeek(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.MinulýTýždeň Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalLastWeek(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.BudúciTýždeň Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalNextWeek(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.TentoMesiac Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsThisMonth(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.MinulýMesiac Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsLastMonth(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.BudúciMesiac Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsNextMonth(Termin)"), CriteriaDatum)
                        End If
                    Else
                        If Datum = eDatumUloha.Včera Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalYesterday(Datum) or IsOutlookIntervalYesterday(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.Dnes Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalToday(Datum) or IsOutlookIntervalToday(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.Zajtra Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalTomorrow(Datum) or IsOutlookIntervalTomorrow(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.TentoTýždeň Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsThisWeek(Datum) or IsThisWeek(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.MinulýTýždeň Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalLastWeek(Datum) or IsOutlookIntervalLastWeek(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.BudúciTýždeň Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsOutlookIntervalNextWeek(Datum) or IsOutlookIntervalNextWeek(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.TentoMesiac Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsThisMonth(Datum) or IsThisMonth(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.MinulýMesiac Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsLastMonth(Datum) or IsLastMonth(Termin)"), CriteriaDatum)
                        ElseIf Datum = eDatumUloha.BudúciMesiac Then
                            CriteriaDatum = DevExpress.Data.Filtering.CriteriaOperator.Or(DevExpress.Data.Filtering.CriteriaOperator.Parse("IsNextMonth(Datum) or IsNextMonth(Termin)"), CriteriaDatum)
                        End If
                    End If
                Next
                ' The OR'ed periods are combined with the criteria left by the base call.
                Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(Me.CriteriaVyber, CriteriaDatum)
            End If
        End Sub
        ''' <summary>
        ''' Tags are eDatumUloha values, which NastavCriteria casts back when looping over the
        ''' checked keys.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Včera
            NovaPolozka.Tag = eDatumUloha.Včera
            Zoznam.Add(NovaPolozka)
            NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Pro_uPanelGridProjektUloha_Dnes
            NovaPolozka.Tag = eDatumUloha.Dnes
            Zoznam.Add(NovaPolozka)
            NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Pro_uPanelGridProjektUloha_Zajtra
            NovaPolozka.Tag = eDatumUloha.Zajtra
            Zoznam.Add(NovaPolozka)
            NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Minulý_týždeň
            NovaPolozka.Tag = eDatumUloha.MinulýTýždeň
            Zoznam.Add(NovaPolozka)
            NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Pro_uPanelGridProjektUloha_TentoTyzden
            NovaPolozka.Tag = eDatumUloha.TentoTýždeň
            Zoznam.Add(NovaPolozka)
            NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Pro_uPanelGridProjektUloha_BuduciTyzden
            NovaPolozka.Tag = eDatumUloha.BudúciTýždeň
            Zoznam.Add(NovaPolozka)
            NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Minulý_mesiac
            NovaPolozka.Tag = eDatumUloha.MinulýMesiac
            Zoznam.Add(NovaPolozka)
            NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Pro_uPanelGridProjektUloha_TentoMesiac
            NovaPolozka.Tag = eDatumUloha.TentoMesiac
            Zoznam.Add(NovaPolozka)
            NovaPolozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            NovaPolozka.Value = My.Resources.Pro_uPanelGridProjektUloha_BuduciMesiac
            NovaPolozka.Tag = eDatumUloha.BudúciMesiac
            Zoznam.Add(NovaPolozka)
        End Sub
        Private Class KategoriaItem
            Inherits ToolbarComboItem
            Public Nazov As String = String.Empty
            Public Oid As Guid = Guid.Empty
            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Finds the "&lt;FieldName&gt;.ObrazokAktivity" column and, when it exists, shows it as a
    ''' squeezed picture. The single-space NullText keeps rows without an image blank. The editor is
    ''' registered in the grid's repository before it is assigned.
    ''' </summary>
    Public Shared Sub PridajStlpecObrazokAktivity(ByVal FieldName As String, ByVal upanelgrid As Fw.Win.uPanelGrid)
        Dim ObrazokAktivity As DevExpress.XtraGrid.Columns.GridColumn = Nothing
        ObrazokAktivity = upanelgrid.GridView.Columns(FieldName + ".ObrazokAktivity")
        If Not ObrazokAktivity Is Nothing Then
            Dim ReImageEdit As New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
            ReImageEdit.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
            ReImageEdit.NullText = " "
            upanelgrid.GridControl.RepositoryItems.Add(ReImageEdit)
            ObrazokAktivity.ColumnEdit = ReImageEdit
        End If
    End Sub
    ''' <summary>
    ''' Only ObneDorDat adds a subject and an empty body to the base link.
    ''' </summary>
    Protected Overrides Function GetMailto(ByVal ZoznamTo As String, ByVal ZoznamBCC As String) As String
        ' Outside that mode the base link is returned unchanged.
        If Not oAplikaciaData.SpolocneAppData.ObneDorDat Then
            Return MyBase.GetMailto(ZoznamTo, ZoznamBCC)
        Else
            Dim vyraz As String = MyBase.GetMailto(ZoznamTo, ZoznamBCC)
            ' Ak je vybrany Objekt
            If Me.FocusedObject Is Nothing Then Return vyraz
            Dim sep = "&"
            Dim lSubjectField = ""
            ' Subject source: a case's Popis, or for a task its case's Popis, falling back to the
            ' task's Zadanie. Any other row type gives an empty subject, which yields just "RE: ".
            If TypeOf Me.FocusedObject Is tPripad Then
                Dim lobjekt = DirectCast(Me.FocusedObject, tPripad)
                lSubjectField = lobjekt.Popis
            ElseIf TypeOf Me.FocusedObject Is tUloha Then
                Dim lobjekt = DirectCast(Me.FocusedObject, tUloha)
                lSubjectField = If(lobjekt.Pripad Is Nothing, lobjekt.Zadanie, lobjekt.Pripad.Popis)
            End If
            Dim vysledok = String.Format("RE: {0}", lSubjectField)
            ' An empty trailing BCC leaves "?bcc=". It is replaced by "?" and the separator
            ' dropped, so "mailto:a@b?bcc=" becomes "mailto:a@b?subject=...".
            If vyraz.EndsWith("?bcc=") Then
                vyraz = vyraz.Replace("?bcc=", "?")
                sep = ""
            End If

            ' EscapeDataString percent-encodes the subject, for example "RE: Oprava" becomes
            ' "RE%3A%20Oprava"; the body is left empty.
            Return vyraz & sep & "subject=" & Uri.EscapeDataString(vysledok) & "&body="
        End If
    End Function
    ''' <summary>
    ''' Delegates sending to the main form, passing this panel's grid view.
    ''' </summary>
    Public Overrides Sub posliEmailom()
        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, GridView)

    End Sub
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Holds the filter state that SaveControls writes and RestoreControls reads back through its
    ''' Subor path.
    ''' </summary>
    Protected WithEvents PomObj As New OdkladaciObjektPanelProjekt
    ''' <summary>
    ''' Case type shown by the panel. The category helper uses it to limit categories on case
    ''' panels.
    ''' </summary>
    Public Property Typ As eTypPripadu
        Get
            Return _typ
        End Get
        Set(value As eTypPripadu)
            _typ = value
        End Set
    End Property
    ''' <summary>
    ''' Guards PoInit so toolbar setup and MyBase.PoInit run once.
    ''' </summary>
    Dim PrvyPoInit As Boolean = True
    ''' <summary>
    ''' When False, the filter toolbar, criteria and PomObj persistence are all skipped.
    ''' </summary>
    Public UplatnitCriteria As Boolean = True
    ''' <summary>
    ''' Lets derived panels get the full filter bar even in pick-list or single-page mode.
    ''' </summary>
    Protected UplatnitCriteriaPreChild As Boolean = False
    Private _typ As eTypPripadu
    ''' <summary>
    ''' First call only. Decides which toolbar items to add, then creates all seven filter helpers
    ''' over their bar items, then runs the base initialization.
    ''' </summary>
    Public Overrides Sub PoInit()
        If PrvyPoInit Then
            Me.PovolDragDropNaPaneli = True
            BarButtonItemMail.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' Related-organization collections get no panel filters.
            If TypeOf Me.DataSource Is XPCollectionSun(Of tSuvisiacaOrganizacia) Then UplatnitCriteria = False
            If UplatnitCriteria Then
                If Not (Me.Rezim = ePanelRezim.VyberList Or Me.Rezim = ePanelRezim.SingleStrana) _
                    Or Me.UplatnitCriteriaPreChild Then

                    ' The whole BarFunkcie set is inserted before the last two links of the main
                    ' bar, and the combined panel criteria are applied.
                    Me.PridajPolozkyNaHlavnyBar(BarFunkcie, Me.BarHlavny.ItemLinks.Count - 2)
                    Me.NastavCriteriaPanelu()
                Else
                    ' Pick-list and single-page panels get only the archive combo.
                    Me.PridajPolozkuNaHlavnyBar(BarEditItemArchiv, Me.BarHlavny.ItemLinks.Count - 2)
                End If
                ' The helpers are created only when criteria apply. Otherwise these fields stay
                ' Nothing.
                VyberDalsiZodpovedny = New VyberDalsiZodpovednyHelper(Me, BarEditItemDalsiZodp)
                VyberMojeZadane = New VyberMojeZadaneHelper(Me, BarEditItemZodpovedny)
                VyberDokoncene = New VyberDokonceneHelper(Me, BarEditItemDokoncene)
                VyberTypPripadu = New VyberTypPripaduHelper(Me, BarEditItemTypPripadu)
                VyberKategoria = New VyberKategoriaPripaduHelper(Me, BarEditItemKategorie)
                VyberArchiv = New VyberArchivHelper(Me, BarEditItemArchiv)
                VyberDatum = New VyberDatumHelper(Me, BarEditItemDatumy)
            End If

            PrvyPoInit = False
            If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Dorlerix Then
                ' Registers an extra print report for installations with the Dorlerix flag.
                Me.PrintReports.Add("Odovzdávací_protokol", New ObjektTlace("rpt_OdovzdavaciProtokol", True, True))
            End If

            MyBase.PoInit()
        End If
    End Sub

    ''' <summary>
    ''' Colours rows by the Omeskanie value: -1 dark blue, 0 blue, 1 or more red. Finished tasks are
    ''' grey. Lighter variants are used on a dark background.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        Dim Exp As bStyleFormatConditionStatic = New bStyleFormatConditionStatic
        Dim CervenaF = System.Drawing.Color.Red
        Dim ModraF = System.Drawing.Color.Blue
        Dim DMVnyp = System.Drawing.Color.DarkBlue
        Dim SedaF = Color.FromArgb(128, 128, 128)

        If Me.TmavePozadie Then
            CervenaF = System.Drawing.Color.FromArgb(254, 137, 137)
            ModraF = System.Drawing.Color.FromArgb(147, 177, 255)
            DMVnyp = System.Drawing.Color.FromArgb(205, 219, 254)
            SedaF = System.Drawing.Color.FromArgb(204, 204, 204)
        End If
        Dim SpoldatArray = DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData
        ' When any of these three flags is set, neither these conditions nor the base row styles
        ' are added.
        Dim ariesti = {SpoldatArray.AldeRix, SpoldatArray.Elvetra, SpoldatArray.Fibra}
        If ariesti.All(Function(f) Not f) Then
            Exp = New bStyleFormatConditionStatic
            Exp.Appearance.Options.HighPriority = True
            Exp.Appearance.Options.UseForeColor = True
            Exp.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            Exp.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Omeskanie] = ? ", -1).ToString
            Exp.Appearance.ForeColor = DMVnyp
            Exp.ApplyToRow = True
            AddFormatCondition(Exp)
            Exp = New bStyleFormatConditionStatic
            Exp.Appearance.Options.HighPriority = True
            Exp.Appearance.Options.UseForeColor = True
            Exp.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            Exp.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Omeskanie] = ? ", 0).ToString
            Exp.Appearance.ForeColor = ModraF
            Exp.ApplyToRow = True
            AddFormatCondition(Exp)
            Exp = New bStyleFormatConditionStatic
            Exp.Appearance.Options.HighPriority = True
            Exp.Appearance.Options.UseForeColor = True
            Exp.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            Exp.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Omeskanie] >= ? ", 1).ToString
            Exp.Appearance.ForeColor = CervenaF
            Exp.ApplyToRow = True
            AddFormatCondition(Exp)
            Exp = New bStyleFormatConditionStatic
            Exp.Appearance.Options.HighPriority = True
            Exp.Appearance.Options.UseForeColor = True
            Exp.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            Exp.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Dokoncene] = ? ", True).ToString
            Exp.Appearance.ForeColor = SedaF
            Exp.ApplyToRow = True
            AddFormatCondition(Exp)

            MyBase.SetRowStyle()
        End If

    End Sub
    ''' <summary>
    ''' Empty hook that derived panels can override.
    ''' </summary>
    Protected Overridable Sub SetFormatExpression()

    End Sub
    Protected podPripadStyleFormat As bStyleFormatConditionStatic
    Protected nadPripadStyleFormat As bStyleFormatConditionStatic
    Protected PodmienkaKategoria As String
    ''' <summary>
    ''' Three placeholders, all filled with the current user's Oid: assigned by the user to someone
    ''' else, or followed by the user through a like-match on SledujuOid.
    ''' </summary>
    Protected PodmienkaZadal As String = "([Zadal.Oid] = ? AND [Zodpovedny.Oid] <> ?) or SledujuOid like '%'+?+'%'"

    Public Overrides Sub NastavForeColor(ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        MyBase.NastavForeColor(e)

    End Sub
    Protected CriteriaTypPripadu As DevExpress.Data.Filtering.CriteriaOperator
    Protected CriteriaZodpovedny As DevExpress.Data.Filtering.CriteriaOperator
    Protected CriteriaDokoncene As DevExpress.Data.Filtering.CriteriaOperator
    Protected CriteriaKategoria As DevExpress.Data.Filtering.CriteriaOperator
    Protected CriteriaSkryta As DevExpress.Data.Filtering.CriteriaOperator
    ''' <summary>
    ''' AND of the case-type and hidden-task criteria; CriteriaOperator.And ignores Nothing
    ''' operands.
    ''' </summary>
    Public CriteriaSpojene As DevExpress.Data.Filtering.CriteriaOperator
    Private Vsetky As tKategoriaPripadu
    ''' <summary>
    ''' Applies CriteriaSpojene as the fixed criteria, only for server-mode collection sources and
    ''' only outside pick-list and single-page modes. The status bar is then refreshed.
    ''' </summary>
    Public Overridable Sub NastavCriteriaPanelu()
        If UplatnitCriteria Then
            If Not (Me.Rezim = ePanelRezim.VyberList Or Me.Rezim = ePanelRezim.SingleStrana) Then
                CriteriaSpojene = DevExpress.Data.Filtering.CriteriaOperator.And(Me.CriteriaTypPripadu, Me.CriteriaSkryta)
                If TypeOf Me.DataSource Is XPServerCollectionSourceSun Then
                    Me.FixCriteria = Me.CriteriaSpojene
                End If
                Me.ObnovStatusBar()
            End If
        End If
    End Sub
    Public Overloads Overrides Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        MyBase.SaveControls(AkySubor, NameDir)
    End Sub
    ''' <summary>
    ''' Saves the filter state next to the layout, only when criteria apply and a file name is
    ''' given.
    ''' </summary>
    Public Overloads Overrides Sub SaveControls(ByVal AkySubor As String)
        MyBase.SaveControls(AkySubor)
        If UplatnitCriteria Then
            If Not String.IsNullOrEmpty(AkySubor) Then
                Me.PomObj.Subor = AkySubor
                Me.PomObj.Uloz()
            End If
        End If
    End Sub
    Public Overloads Overrides Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub
    ''' <summary>
    ''' Restores the layout, then reloads the filter state from the same file when it exists and
    ''' reapplies the panel criteria.
    ''' </summary>
    Public Overloads Overrides Sub RestoreControls(ByVal AkySubor As String)
        MyBase.RestoreControls(AkySubor)
        If UplatnitCriteria Then


            If Not String.IsNullOrEmpty(AkySubor) Then
                Me.PomObj.Subor = AkySubor
                If My.Computer.FileSystem.FileExists(Me.PomObj.Subor) Then
                    Me.PomObj.Nacitaj()
                    Me.NastavCriteriaPanelu()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles clicks on special columns. PRILOHA on a task opens the attachments dialog, and
    ''' commit is disabled in pick-list mode. SPRAVA opens messages, SKRYTA toggles the hidden flag,
    ''' and KONTAKTY shows the contacts dialog.
    ''' </summary>
    Public Overrides Sub ZobrazPopupOknomRozhodni(ByRef shouldReturn As Boolean,
                                                  ByVal lColumnFieldName As String,
                                                  ByVal lPointToScreen As System.Drawing.Point,
                                                  ByVal lViewGetRow As Object)
        Dim bolprelinkovany = True
        If TypeOf lViewGetRow Is tUloha And lColumnFieldName = "PRILOHA" Then
            Dim mylPrilohy = SpolFunES.DajGridPrilohy(CType(lViewGetRow, tUloha), oAplikaciaWin, lPointToScreen)
            If Rezim = ePanelRezim.VyberList Then
                mylPrilohy.MozemComitovat = False
            Else
                mylPrilohy.MozemComitovat = True
            End If

            mylPrilohy.ShowDialog()
            shouldReturn = True
        Else
            MyBase.ZobrazPopupOknomRozhodni(shouldReturn, lColumnFieldName, lPointToScreen, lViewGetRow)
        End If

        ' This Select runs after the branch above in every case, including after the base handler.
        Select Case lColumnFieldName
            Case "SPRAVA"
                ZobrazSpravy(shouldReturn, lPointToScreen, CType(lViewGetRow, iSpravy), Me.oAplikaciaWin, 0)
            Case "SKRYTA"
                ' XOR with True flips Skryta. The change is committed at once and the grid
                ' refreshed.
                CType(lViewGetRow, tUloha).Skryta = CType(lViewGetRow, tUloha).Skryta Xor bolprelinkovany
                CType(lViewGetRow, tUloha).SaveAndCommit()
                Me.RefreshGrid()
            Case "KONTAKTY"
                Dim tmpdialog As New InfoUlohaToken(Me.oAplikaciaWin, lViewGetRow, lPointToScreen)
                tmpdialog.ShowDialog()
                shouldReturn = True
        End Select


    End Sub
    ''' <summary>
    ''' Chooses between the message editor and the message list. AKo 4 and AKo 2 always open the
    ''' editor, and 4 is then treated as 0. Other values open the editor only when the record has no
    ''' messages. Holding Ctrl always forces the editor.
    ''' </summary>
    Public Shared Sub ZobrazSpravy(ByRef shouldReturn As Boolean,
                                   lPointToScreen As System.Drawing.Point,
                                   ByVal zaznam As iSpravy,
                                   ByVal oAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin,
                                   AKo As Integer)
        Dim bolprelinkovany = True
        If AKo = 4 Then
            bolprelinkovany = True
            AKo = 0
        Else
            If AKo = 2 Then
                bolprelinkovany = True
            Else
                If zaznam IsNot Nothing AndAlso zaznam.Spravy IsNot Nothing Then
                    Dim ll = zaznam.Spravy.Count
                    If ll > 0 Then
                        bolprelinkovany = False
                    End If
                End If
            End If
        End If
        If ModifierKeys.HasFlag(Keys.Control) Then bolprelinkovany = True
        If bolprelinkovany Then
            ' The editor works in its own unit of work with Commit False. Changes are committed
            ' here only when the editor reports UlozMa, and the record is then reloaded.
            Dim MyUow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim param As New Fw.Win.EditDetailParametre
            param.Commit = False
            param.AplikaciaWin = oAplikaciaWin
            param.Uow = MyUow
            param.UseMyUow = True
            If AKo = 0 Then
                param.EditMod = Fw.Win.EditMod.NewObjekt
                param.EditObjectType = GetType(tSprava)
            ElseIf AKo = 2 Then
                param.EditMod = Fw.Win.EditMod.EditObjekt
                param.EditObject = CType(zaznam, XPObjectObneDor)
            End If
            param.PanelGrid = Nothing
            If param.EditObject Is Nothing Then Return
            Dim fedit As EditSprava = CType(Activator.CreateInstance(GetType(EditSprava), param), EditSprava)
            ' A message record is passed as the current message. Any other record becomes the
            ' owner object of the message.
            If zaznam.GetType Is GetType(tSprava) Then
                fedit.lAktualnaSprava = CType(zaznam, tSprava)
            Else
                fedit.AktualnyObjekt = zaznam
            End If

            fedit.ShowDialog()
            If fedit.UlozMa Then
                CType(MyUow, UnitOfWorkSun).CommitChanges()
                CType(zaznam, XPObjectObneDor).DeepReload(False)
            End If
            fedit.Dispose()

        Else
            Dim frmGridSpravy As GridSpravy = Nothing
            ' AKo 0 opens the list positioned at the clicked point. Other values use the second
            ' constructor.
            If AKo = 0 Then
                frmGridSpravy = New GridSpravy(oAplikaciaWin, lPointToScreen)
            Else
                frmGridSpravy = New GridSpravy(oAplikaciaWin, True)
            End If
            frmGridSpravy.AktualnyObjekt = zaznam
            frmGridSpravy.ShowDialog()
            shouldReturn = True
        End If

    End Sub
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromUlohy.ItemClick
        Dim NovyObjektType = GlobalData.GetCollectionObjectType(Me.GridControl.MainView.DataSource)
        ' The tree opens for the focused row only when the row type does not derive directly from
        ' XPObjectObneDor. It is shown modeless.
        If Not NovyObjektType.BaseType Is GetType(ObneDor.Fw.Data.XPObjectObneDor) Then
            ' The focused row is cast to XPObjectObneDor and handed to the tree window together
            ' with this panel.
            Dim VyhradenyOdp As Integer = GridView.FocusedRowHandle
            Dim SelObjekt As XPObjectObneDor = CType(GridView.GetRow(VyhradenyOdp), XPObjectObneDor)
            Dim tmpGridOrganizaciaTree = New GridOrganizaciaTree(oAplikaciaWin, SelObjekt, Me, True)
            tmpGridOrganizaciaTree.Show()

        End If
    End Sub

    Private Sub uPanelGridProjektUloha_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Drops the reference to the persisted filter object when the panel is disposed.
        PomObj = Nothing
    End Sub

    ''' <summary>
    ''' Filter helpers created in PoInit; they stay Nothing when UplatnitCriteria is False.
    ''' </summary>
    Public VyberDatum As VyberDatumHelper
    Public VyberDalsiZodpovedny As VyberDalsiZodpovednyHelper
    Public VyberMojeZadane As VyberMojeZadaneHelper
    Public VyberDokoncene As VyberDokonceneHelper
    Public VyberTypPripadu As VyberTypPripaduHelper
    Public VyberKategoria As VyberKategoriaPripaduHelper
    Public VyberArchiv As VyberArchivHelper

    Protected Function VyberOrganizaciu(ByVal luow As UnitOfWorkEcoSun, ByVal mail As String) As tOrganizacia
        Dim pomkontakt = (From k In luow.Query(Of tKomunikacneCislo)() Where k.Cislo.ToLower = mail).FirstOrDefault
        If pomkontakt Is Nothing Then
            Dim pomklientMail = New MailAddress(mail)
            Dim pomdomena = "@" & pomklientMail.Host.ToLower
            Dim ZakazaneDomeny() As String = {"gmail.com", "zoznam.sk", "zoznam.cz", "centrum.sk", "centrum.cz", "yahoo.com", "outlook.com", "yandex.com"}
            ' Addresses on the listed domains are not matched by domain, so strangers sharing one
            ' of them are not linked to the same organisation.
            If Not ZakazaneDomeny.Contains(pomklientMail.Host.ToLower) Then
                pomkontakt = (From k In luow.Query(Of tKomunikacneCislo)() Where k.Cislo.ToLower.Contains(pomdomena)).FirstOrDefault
            End If
        End If
        Dim pomorganizacia As tOrganizacia = Nothing
        If pomkontakt IsNot Nothing Then
            ' Later assignments override earlier ones, which gives the precedence Organizacia over
            ' Prevadzka over Osoba.
            If pomkontakt.Osoba IsNot Nothing Then pomorganizacia = pomkontakt.Osoba.Organizacia
            If pomkontakt.Prevadzka IsNot Nothing Then pomorganizacia = pomkontakt.Prevadzka.Organizacia
            If pomkontakt.Organizacia IsNot Nothing Then pomorganizacia = pomkontakt.Organizacia
        End If
        Return pomorganizacia
    End Function

End Class
