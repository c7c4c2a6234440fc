' Edit form whose lookup offers replacement inspection definitions taken from the parent object.
' The constructor that takes parameters calls InitProperties, which calls FieldsFromParent. That
' method reads the parent's kind, group and inspection type, queries matching definitions through
' the form's EditUnitOfWork and binds the lookup to the edited record. The parameterless
' constructor skips this, so the lookup stays empty.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class EditNahradenaPrehliadka

#Region "Konštruktory a inicializácie"

    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' Only this constructor fills the lookup, after the designer has created the controls.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        InitProperties()
    End Sub

#End Region

#Region "Inicializácie"

    Private Sub InitProperties()

        ' Výplň kontrolky z rodičovského formulára
        FieldsFromParent()

    End Sub

#End Region

    Private Sub FieldsFromParent()
        If ParentObject Is Nothing Then Exit Sub

        ' The check compares exact types, so an object of a derived type is not used.
        If ParentObject.GetType Is GetType(tCisDefiniciePrehliadky) Then

            ' Výplň kontrolky z rodičovského formulára
            With CType(ParentObject, tCisDefiniciePrehliadky)
                ' Clearing old bindings and columns first keeps a second call from binding the
                ' control twice.
                BLookUpEditXnoNahradenaPrehliadka.DataBindings.Clear()
                BLookUpEditXnoNahradenaPrehliadka.Properties.Columns.Clear()
                Dim druh = CType(.DruhVtz, EnumDruhVTZ)

                ' If DataSpolFun.MaHodnotu reports no value for the kind, the lookup is left
                ' unbound.
                If DataSpolFun.MaHodnotu(druh) Then
                    Dim skupinaVTZ = .SkupinaVtz.Oid
                    Dim druhPrehliadky = .DruhPrehliadky.Oid

                    'Bind the data of database to the BLookUpEditXnoNahradenaPrehliadka on form
                    If Not IsNothing(skupinaVTZ) Then
                        Dim colvTZ As XPCollectionSun
                        colvTZ = New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tCisDefiniciePrehliadky),
                                                                     CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz.Oid = ? AND DruhPrehliadky.Oid <> ?", druh, skupinaVTZ, druhPrehliadky))

                        ' Offers definitions with the same kind and group whose inspection type
                        ' differs from the parent's. Each one shows its type name and description,
                        ' and the choice is written to the NahradenaDefinicia reference.
                        BindXpoLookup(Me.BLookUpEditXnoNahradenaPrehliadka, tCisDefiniciePrehliadky.Fields.Popis.PropertyName,
                            New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tCisDefiniciePrehliadky),
                                                                CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz.Oid = ? AND DruhPrehliadky.Oid <> ?", druh, skupinaVTZ, druhPrehliadky)),
                            tNahradeniaPrehliadok.Fields.NahradenaDefinicia.PropertyName & "!", {tCisDefiniciePrehliadky.Fields.DruhPrehliadky.PropertyName & ".Nazov", tCisDefiniciePrehliadky.Fields.Popis.PropertyName})

                    End If

                End If
            End With

        End If

    End Sub

#Region "Udalosti objektu"

    Private Sub EditNahradenaPrehliadka_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Not Systemove.IsDesignMode Then


        End If

    End Sub

#End Region

End Class
End Namespace
