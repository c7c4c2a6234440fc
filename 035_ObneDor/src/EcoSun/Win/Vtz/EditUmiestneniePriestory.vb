' Edit form for one tUmiestneniePriestor record, with a lookup of tUmiestnenie items shown by
' Popis for UmiestnenieObjekt and a text box for OznaceniePriestoru. On Load it reads the parent
' panel's fixed filter, takes the Guid it compares against and presets the parent location, then
' locks the lookup. NovyZaznam does the same from EDP.PomocnyObjekt when EditMod is Novy.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Vtz
Public Class EditUmiestneniePriestory

    Public Sub New()
        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
    End Sub


    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
        ' Po volaní InitializeComponent() pridajte všetky inicializácie.
        If Not Systemove.IsDesignMode Then
            ' Bindings are created only at run time, not when the designer builds the form.
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()

        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tUmiestnenie)),
                    tUmiestneniePriestor.Fields.UmiestnenieObjekt.PropertyName & "!", tUmiestnenie.Fields.Popis.PropertyName)
        BindXpoTextEdit(BTextEditPriestor, tUmiestneniePriestor.Fields.OznaceniePriestoru.PropertyName)

    End Sub


    Private Sub FieldsFromParent()
        If ParentPanel IsNot Nothing AndAlso ParentPanel.DataSource IsNot Nothing Then
            If TypeOf ParentPanel.DataSource Is XPServerCollectionSource Then
                Dim LFilterDanych As XPServerCollectionSource = ParentPanel.DataSource
                Dim LNadriadenyObjekt As Guid
                If Not IsNothing(LFilterDanych.FixedFilterCriteria) Then
                    ' The cast only succeeds when the criteria is a BinaryOperator whose right
                    ' operand is an OperandValue holding a Guid; any other criteria shape throws
                    ' here.
                    LNadriadenyObjekt = CType(CType(LFilterDanych.FixedFilterCriteria, DevExpress.Data.Filtering.BinaryOperator).RightOperand, DevExpress.Data.Filtering.OperandValue).Value
                    If LNadriadenyObjekt = Guid.Empty Then
                        CType(EditObject, tUmiestneniePriestor).UmiestnenieObjekt = Nothing
                    Else
                        ' The parent is fetched through EditUnitOfWork so it belongs to the same
                        ' unit of work as the edited record, and the lookup is disabled so the
                        ' user cannot change it.
                        CType(EditObject, tUmiestneniePriestor).UmiestnenieObjekt = EditUnitOfWork.GetObjectByKey(Of tUmiestnenie)(LNadriadenyObjekt)
                        BLookUpEditXnoUmiestnenie.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub NovyZaznam()
        If EditMod = EditMod.Novy Then
            UcStyriEditTlacitka1.NovyKopia = True
            If EDP.PomocnyObjekt IsNot Nothing Then
                ' Here the helper object from the parameters is assigned directly rather than
                ' looked up by key.
                CType(EditObject, tUmiestneniePriestor).UmiestnenieObjekt = EDP.PomocnyObjekt
                BLookUpEditXnoUmiestnenie.Enabled = False
            End If
        End If
    End Sub


    Private Sub EditUmiestneniePriestory_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        FieldsFromParent()

    End Sub

End Class
End Namespace
