' Option Compare Text makes string comparisons in this file case-insensitive. The form edits a
' location record: it binds its editors to the edited object's properties, then on load may preset
' the organization from the parent panel's filter and copy any missing address parts from that
' organization's postal address. The object-kind lookup keeps a label filled with a shortened kind
' name. A stored layout from a different layout version is replaced by the default layout.
Option Compare Text

Imports ObneDor.EcoSun.Data

Public Class EditUmiestnenieVtz

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()
        ' The bindings run after InitializeComponent because the bound controls must already
        ' exist. The parameterless constructor never calls this, so a form built that way has no
        ' bindings.
        InitProperties()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub InitProperties()

        ' The organization lookup is backed by a server-mode collection source in the form's
        ' EditUnitOfWork, shows Nazov and lists name and postal address columns.
        Me.BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName,
            New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                tVtzZariadenieTlakove.Fields.Organizacia.PropertyName & "!",
                    {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)
        Me.BindXpoTextEdit(BTextEditNazov, "Popis")
        Me.BindXpoTextEdit(BTextEditUlica, "Ulica")
        Me.BindXpoTextEdit(BTextEditMesto, "Mesto")
        Me.BindXpoTextEdit(BTextEditPSC, "PSC")
        Me.BindXpoTextEdit(BTextEditBudova, "Budova")
        Me.BindXpoTextEdit(BTextEditPoschodie, "Poschodie")
        Me.BindXpoTextEdit(BTextEditKancel, "Kancelaria")
        ' Each lookup collection is created in EditUnitOfWork, so a chosen object belongs to the
        ' same unit of work as EditObject.
        Me.BindXpoLookup(BLookUpStat, "Stat", New Fw.Data.XPCollectionSun(EditUnitOfWork,
                         GetType(tStat)), "Stat!", New String() {"Stat"})
        Me.BindXpoLookup(BLookUpEditXnoDruhObjektu, tDruhObjektu.Fields.KodObjektu.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork,
                         GetType(tDruhObjektu)), "DruhObjektu!", New String() {tDruhObjektu.Fields.KodObjektu.PropertyName, tDruhObjektu.Fields.Nazov.PropertyName})
        Me.BindXpoLookup(BLookUpEditXnoVplyvProstredia, "Kod", New Fw.Data.XPCollectionSun(EditUnitOfWork,
                         GetType(tVplyvProstredia)), "VplyvProstredia!", New String() {"Kod", "Nazov", "Interval"})
        Me.BindXpoCheckEdit(BCheckEditZdravotnickeZariadenie, "ZdravotnickeZariadenie")
        Me.BindXpoTextEdit(BTextEditNajomca, "Najomca")
    End Sub

    Private Sub EditUmiestnenie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each nested check lets the preset be skipped when there is no parent panel, no data
        ' source, or no fixed filter on a server collection source.
        If Me.ParentPanel IsNot Nothing Then
            If Me.ParentPanel.DataSource IsNot Nothing Then
                If TypeOf (Me.ParentPanel.DataSource) Is DevExpress.Xpo.XPServerCollectionSource _
                    AndAlso Not IsNothing(CType(Me.ParentPanel.DataSource, DevExpress.Xpo.XPServerCollectionSource).FixedFilterCriteria) Then


                    'nastavenie dialog okna prechadzajuceho zo stromoveho rezimu
                    Dim Org As Object = CType(CType(CType(Me.ParentPanel.DataSource,
                                                                  DevExpress.Xpo.XPServerCollectionSource).FixedFilterCriteria,
                                                    DevExpress.Data.Filtering.BinaryOperator).RightOperand, DevExpress.Data.Filtering.OperandValue).Value

                    ' The cast chain assumes the fixed filter is a BinaryOperator whose right
                    ' operand is an OperandValue holding a Guid. Any other shape throws
                    ' InvalidCastException. Nothing converts to the default Guid, so a default key
                    ' clears the organization and leaves the lookup editable. Any other key loads
                    ' that organization and locks the lookup.
                    If CType(Org, Guid) = Nothing Then
                        CType(Me.EditObject, tUmiestnenie).Organizacia = Nothing
                    Else
                        CType(Me.EditObject, tUmiestnenie).Organizacia = Me.EditUnitOfWork.GetObjectByKey(Of tOrganizacia)(CType(Org, Guid))
                        Me.BGridLookUpEditXnoOrganizacia.Enabled = False
                    End If

                End If
            End If
        End If


        ' This runs after the preset, so a preset organization also supplies the address defaults.
        ' Only fields that are Nothing get filled, so an empty string already on the location is
        ' kept. Each editor's EditValue is set along with the property so the screen matches the
        ' object.
        With CType(Me.EditObject, tUmiestnenie)
            'ak je vyplneny zdroj
            If .Organizacia IsNot Nothing AndAlso .Organizacia.PostovaAdresa IsNot Nothing Then
                If .Ulica Is Nothing Then
                    If .Organizacia.PostovaAdresa.Ulica IsNot Nothing Then
                        .Ulica = .Organizacia.PostovaAdresa.Ulica
                        Me.BTextEditUlica.EditValue = .Ulica
                    End If
                End If
                If .PSC Is Nothing Then
                    If .Organizacia.PostovaAdresa.PSC IsNot Nothing Then
                        .PSC = .Organizacia.PostovaAdresa.PSC
                        Me.BTextEditPSC.EditValue = .PSC
                    End If
                End If
                If .Mesto Is Nothing Then
                    If .Organizacia.PostovaAdresa.Mesto IsNot Nothing Then
                        .Mesto = .Organizacia.PostovaAdresa.Mesto
                        Me.BTextEditMesto.EditValue = .Mesto
                    End If
                End If
                If .Stat Is Nothing Then
                    If .Organizacia.PostovaAdresa.Stat IsNot Nothing Then
                        .Stat = .Organizacia.PostovaAdresa.Stat
                        Me.BLookUpStat.EditValue = .Stat
                    End If
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' The label text comes from EditObject.DruhObjektu, not from the editor. If the kind is
    ''' Nothing, the label keeps its previous text.
    ''' </summary>
    Private Sub EditUmiestnenie_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLookUpEditXnoDruhObjektu.TextChanged
        With CType(Me.EditObject, tUmiestnenie)
            If .DruhObjektu IsNot Nothing Then
                Me.BLabelNazov.Text = Fw.Base.Retazce.SkratText(.DruhObjektu.Nazov, 60)
            End If
        End With

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        Dim ss = CType(sender, DevExpress.XtraLayout.LayoutControl).LayoutVersion

        ' Any mismatch between the saved layout's version and the control's LayoutVersion discards
        ' the restored layout in favour of the default layout.
        If e.PreviousVersion <> ss Then
            Me.BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

End Class
