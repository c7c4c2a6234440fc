' Edits one tDeleniePol item that belongs to a parent Delenie, which is passed in as ParentObject.
' The parameterised constructor runs InitProperties, which links the item to its parent and, in
' LorreRex mode, relabels the quantity fields and prefills a new item from the previous item. It
' then binds the editors and lookups to the item's properties. The product, organization and order
' lookups depend on each other: changing the product or organization rebuilds the order filter,
' and picking an order while the product or organization is empty fills them from that order. On
' closing, a parent EditDelenie form is asked to refill its groups.
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base 
Imports ObneDor.Fw.Win 
Imports ObneDor.Fw.Data 
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class EditDeleniePol
    Inherits Fw.Win._frmEditDetail


    ''' <summary>
    ''' Typed view of the base form's EditObject; the members below read and write the edited item
    ''' through it.
    ''' </summary>
    Public ReadOnly Property DeleniePol As EcoSun.Data.tDeleniePol
        Get
            Return EditObject
        End Get
    End Property

 
    Public Sub New()
        ' Toto volanie je vyžadované programom Windows Form Designer.
        InitializeComponent()

        ' Pridajte všetok inicializačný kód do InitializeComponent().

    End Sub



    ''' <summary>
    ''' Only this constructor calls InitProperties, so the bindings and prefills happen only when
    ''' the form is built with parameters.
    ''' </summary>
    Public Sub New(pEDP As EditDetailParametre)
        MyBase.New(pEDP)

        ' Toto volanie je vyžadované programom Windows Form Designer.
        InitializeComponent()

        ' Pridajte všetok inicializačný kód do InitializeComponent().
        Me.InitProperties()
    End Sub

    ''' <summary>
    ''' When there is no previous item, the null-conditional yields Nothing, and that is what gets
    ''' assigned to PlanovaneMnozstvo.
    ''' </summary>
    Public Overrides Sub EditObjectCreating()
        MyBase.EditObjectCreating()
        ' Prefilling from the previous item applies only in the LorreRex mode.
        If AplikaciaData.SpolocneAppData.LorreRex = False Then Return
        ' The parent must be set first, because PredchadzajucaPolozka reads Delenie.Polozky.
        If DeleniePol.Delenie Is Nothing Then DeleniePol.Delenie = ParentObject
        DeleniePol.PlanovaneMnozstvo = PredchadzajucaPolozka()?.PlanovaneMnozstvo
    End Sub

    Private BeziNastavVyrobok As Boolean

    Private Sub InitProperties()
        ' Linked before anything reads Delenie, which includes the window title,
        ' PredchadzajucaPolozka and the lookup criteria.
        If DeleniePol.Delenie Is Nothing Then DeleniePol.Delenie = ParentObject
        If AplikaciaData.SpolocneAppData.LorreRex Then
            Me.Text = $"Balík - delenie zvitku {DeleniePol.Delenie?.SkladKarta?.KatalogCisloNazov}"

            layPlanovaneMnozstvo.Text = "Plán.hmotnosť"
            layPlanovaneMnozstvo.CustomizationFormText = "Plán.hmotnosť"
            laySkutocneMnozstvo.Text = "Skut.hmotnosť"
            laySkutocneMnozstvo.CustomizationFormText = "Skut.hmotnosť"
            ' A new item continues the series: it copies the product, order line, organization and
            ' planned count from the previous item, and increments its number. For example, "7"
            ' becomes "8". The previous Cislo must be numeric text for CInt to succeed.
            If Me.EditMod = Fw.Win.EditMod.Novy Then
                Dim pdp = PredchadzajucaPolozka()
                If pdp IsNot Nothing Then
                    DeleniePol.Vyrobok = pdp.Vyrobok
                    DeleniePol.ObjednavkaPol = pdp.ObjednavkaPol
                    DeleniePol.Organizacia = pdp.Organizacia
                    DeleniePol.PlanovanyPocet = pdp.PlanovanyPocet
                    DeleniePol.Cislo = (CInt(pdp.Cislo) + 1).ToString
                Else
                    ' With no sibling items, the first number comes from NastavCisloBalika
                    ' instead.
                    DeleniePol.NastavCisloBalika()
                End If
            End If
        End If
        ' Property names are passed as strings and must match tDeleniePol members exactly.
        Me.BindXpoTextEdit(BTextEditCislo, "Cislo")
        Me.BindXpoTextEdit(BCalcEditPlanMnozstvo, "PlanovaneMnozstvo")
        Me.BindXpoTextEdit(BCalcEditPlanPocet, "PlanovanyPocet")
        Me.BindXpoTextEdit(BCalcEditSkutMnozstvo, "SkutocneMnozstvo")
        Me.BindXpoTextEdit(BCalcEditSkutPocet, "SkutocnyPocet")

        Me.BindXpoTextEdit(BTextEditPoznamka, "Poznamka")


        ' These queries run in EditUnitOfWork, the session the form edits in.
        Dim XPQuerytKarta As New XPQuery(Of tKarta)(EditUnitOfWork)
        Dim XPQuerytOrganizacia As New XPQuery(Of tOrganizacia)(EditUnitOfWork)
        Dim XPQuerytPolOPF As New XPQuery(Of tPolOPF)(EditUnitOfWork)

        ' The order filter is computed once here from the prefilled product and organization. The
        ' EditValueChanged handlers recompute it after later changes.
        Dim ObjCriteria As CriteriaOperator = GetObjednavkyCriteria()
        ' The product lookup starts with the dimension-based filter. Tag "1" below records this
        ' state for the ellipsis toggle.
        Dim krit As CriteriaOperator = GetVyrobokCriteria(True)

        Me.BindSearchLookUpEditLinq(BSearchLookUpEditLinqVyrobok, GetType(tKarta), "KatalogCisloNazov", New QueryHelper(XPQuerytKarta, krit, "New(Oid)", "", ""), "Vyrobok!", {String.Format("{0}.{1}", "Sklad", "Cislo"), String.Format("{0}.{1}", "Katalog", "Cislo"), String.Format("{0}.{1}", "Katalog", "Nazov"), String.Format("{0}.{1}", "Katalog", "Rozmer"), String.Format("{0}.{1}", "Katalog", "Akost")}, 800, 0)
        Me.BSearchLookUpEditLinqVyrobok.ViacslovneVyhladavanie = True
        Me.BSearchLookUpEditLinqVyrobok.Tag = "1"
        Me.BindSearchLookUpEditLinq(BSearchLookUpEditLinqOrganizacia, GetType(tOrganizacia), "Nazov", New QueryHelper(XPQuerytOrganizacia, Nothing, "New(Oid)", "", ""), "Organizacia!", {String.Format("{0}", "Nazov"), String.Format("{0}", "ICO")}, 500, 0)

        Me.BindSearchLookUpEditLinq(BSearchLookUpEditLinqObjednavka, GetType(tPolOPF), "DokladODPFV.CisloOBJ", New QueryHelper(XPQuerytPolOPF, ObjCriteria, "New(Oid)", "", ""), "ObjednavkaPol!", {"DokladOPF.CisloOBJ", "DokladOPF.Organizacia.Nazov", "DokladOPF.Datum", "Cislo", "Nazov"}, 500, 0)


        ' The storage-position lookup queries the item's own Uow rather than EditUnitOfWork.
        Dim qhNaprevoz1 As New QueryHelper(New XPQuery(Of tSkladovaPozicia)(DeleniePol.Uow), Nothing, "New(Oid)", "", "")
        Me.BindSearchLookUpEditLinq(BSearchLookUpEditLinqPozVSkl, GetType(tSkladovaPozicia), "Nazov", qhNaprevoz1, "SkladovaPozicia!", {"Nazov"}, 500, 0)
        ' Outside LorreRex, a new item starts with a planned quantity of 0.
        If Me.EditMod = Fw.Win.EditMod.Novy AndAlso AplikaciaData.SpolocneAppData.LorreRex = False Then DeleniePol.PlanovaneMnozstvo = 0
        Me.InitPanels()
    End Sub

    ''' <summary>
    ''' Returns the sibling in the parent's Polozky with the greatest Cislo, excluding the current
    ''' item, or Nothing if there is none. Cislo is a string, so the ordering is textual: with
    ''' siblings "9" and "10", "9" sorts last and is returned.
    ''' </summary>
    Private Function PredchadzajucaPolozka() As EcoSun.Data.tDeleniePol
        Dim aktualna = DeleniePol
        Dim q = From p As EcoSun.Data.tDeleniePol In aktualna.Delenie.Polozky Where p IsNot aktualna
        Return q.OrderBy(Function(p) p.Cislo).LastOrDefault
    End Function

    ''' <summary>
    ''' Always restricts to the warehouse number from the settings. With UvazujRozmery, a card also
    ''' has to either have a catalog name containing both the parent card's Rozmer and Akost, or
    ''' have Priznak1 set.
    ''' </summary>
    Private Function GetVyrobokCriteria(UvazujRozmery As Boolean) As CriteriaOperator
        Dim sklad = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.TallatraSklad
        If UvazujRozmery = True Then
            Dim k = DeleniePol.Delenie.SkladKarta?.Katalog
            Return CriteriaOperator.Parse("Sklad.Cislo=? and ((Contains(Katalog.Nazov,?) and Contains(Katalog.Nazov,?)) or Katalog.Priznak1=?)",
                                      sklad, k?.Rozmer, k?.Akost, True)
        Else
            Return CriteriaOperator.Parse("Sklad.Cislo=?",
                                       sklad)
        End If
    End Function

    ''' <summary>
    ''' Every branch keeps order lines whose PotrebneDodat is non-zero and whose document type has
    ''' NerobitRezervaciuKontrahovane false. A chosen product requires an exact SkladKarta match.
    ''' Without one, the catalog name only has to contain the parent card's Rozmer. A chosen
    ''' organization adds an Organizacia match.
    ''' </summary>
    Private Function GetObjednavkyCriteria() As CriteriaOperator
        If DeleniePol.Vyrobok Is Nothing Then
            If DeleniePol.Organizacia Is Nothing Then
                Return CriteriaOperator.Parse("Contains(SkladKarta.Katalog.Nazov,?) and PotrebneDodat <> ? and DokladODPFV.Typ.NerobitRezervaciuKontrahovane=?",
                                         DeleniePol.Delenie.SkladKarta?.Katalog.Rozmer, 0, False)
            Else
                Return CriteriaOperator.Parse("Organizacia=? and Contains(SkladKarta.Katalog.Nazov,?) and PotrebneDodat <> ? and DokladODPFV.Typ.NerobitRezervaciuKontrahovane=?",
                                         DeleniePol.Organizacia, DeleniePol.Delenie.SkladKarta?.Katalog.Rozmer, 0, False)
            End If
        Else
            If DeleniePol.Organizacia Is Nothing Then
                Return CriteriaOperator.Parse("SkladKarta=? and PotrebneDodat <> ? and DokladODPFV.Typ.NerobitRezervaciuKontrahovane=?",
                                   DeleniePol.Vyrobok, 0, False)
            Else
                Return CriteriaOperator.Parse("Organizacia=? and SkladKarta=? and PotrebneDodat <> ? and DokladODPFV.Typ.NerobitRezervaciuKontrahovane=?",
                                   DeleniePol.Organizacia, DeleniePol.Vyrobok, 0, False)
            End If
        End If

    End Function
    Private Sub EditDeleniePol_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Return

    End Sub



    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub



    ''' <summary>
    ''' Narrows the order list to the newly chosen organization.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqOrganizacia.EditValueChanged
        Me.BSearchLookUpEditLinqObjednavka.UpdateWhere(GetObjednavkyCriteria)

    End Sub

    Private Sub BSearchLookUpEditLinqVyrobok_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqVyrobok.EditValueChanged
        Me.BSearchLookUpEditLinqObjednavka.UpdateWhere(GetObjednavkyCriteria)
        If DeleniePol.Vyrobok Is Nothing = False Then Me.BeginInvoke(New InvokeDelegate(AddressOf NastavObj))
    End Sub

    Private Sub NastavObj()
    End Sub

    ''' <summary>
    ''' BeginInvoke defers the fill until this change event has finished. It is triggered only when
    ''' an order is chosen while the product or organization is still empty.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqObjednavka_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqObjednavka.EditValueChanged
        If (DeleniePol.Vyrobok Is Nothing Or DeleniePol.Organizacia Is Nothing) And DeleniePol.ObjednavkaPol IsNot Nothing Then
            Me.BeginInvoke(New InvokeDelegate(AddressOf NastavVyrobok))
        End If

    End Sub

    ''' <summary>
    ''' EndCurrentEdit pushes pending editor values into the object before the product and
    ''' organization are overwritten. The organization is taken from the order's document, not from
    ''' the order line.
    ''' </summary>
    Private Sub NastavVyrobok()
        BeziNastavVyrobok = True
        Me.BindingContext(Me.EditCollection).EndCurrentEdit()
        DeleniePol.Vyrobok = DeleniePol.ObjednavkaPol?.SkladKarta
        DeleniePol.Organizacia = DeleniePol.ObjednavkaPol?.DokladODPFV.Organizacia
        BeziNastavVyrobok = False
    End Sub

    ''' <summary>
    ''' Lets a hosting EditDelenie rebuild its groups after this item was edited.
    ''' </summary>
    Private Sub EditDeleniePol_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If TypeOf Me.ParentPanel.ParentForm Is EditDelenie Then
            DirectCast(Me.ParentPanel.ParentForm, EditDelenie).NaplnSkupiny()
        End If
    End Sub

    ''' <summary>
    ''' The Tag toggles the filter: with Nothing, the ellipsis restores the dimension filter; with
    ''' "1", it widens to the warehouse-only filter.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqVyrobok_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BSearchLookUpEditLinqVyrobok.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            If Me.BSearchLookUpEditLinqVyrobok.Tag Is Nothing Then
                Me.BSearchLookUpEditLinqVyrobok.UpdateWhere(Me.GetVyrobokCriteria(True))
                Me.BSearchLookUpEditLinqVyrobok.Tag = "1"
            Else
                Me.BSearchLookUpEditLinqVyrobok.UpdateWhere(Me.GetVyrobokCriteria(False))
                Me.BSearchLookUpEditLinqVyrobok.Tag = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Parameterless callback type used with BeginInvoke to run the deferred updates.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
End Class
End Namespace
