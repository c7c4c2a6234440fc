' Edit form for tObchodnyRegister records that binds Nazov to a text box and, on load, may prefill
' Nazov from the record whose key is in the parent panel's fixed filter. The parameterized
' constructor calls InitProperties after InitializeComponent, so the binding finds its control.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Public Class EditObchodnyRegister
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditNazov, "Nazov")

    End Sub

    Private Sub EditObchReg_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not ParentPanel Is Nothing Then
            If Not ParentPanel.DataSource Is Nothing Then
                If TypeOf (ParentPanel.DataSource) Is XPServerCollectionSource AndAlso Not IsNothing(DirectCast(ParentPanel.DataSource, XPServerCollectionSource).FixedFilterCriteria) Then
                    ' Expects the fixed filter to be a BinaryOperator whose right operand is an
                    ' OperandValue holding a Guid; any other shape fails the cast.
                    Dim zakladnaOrganizaciaOid As Guid = CType(CType(DirectCast(DirectCast(ParentPanel.DataSource, XPServerCollectionSource).FixedFilterCriteria, DevExpress.Data.Filtering.BinaryOperator).RightOperand, DevExpress.Data.Filtering.OperandValue).Value, Guid)
                    ' An empty Guid clears Nazov rather than looking up a record.
                    If zakladnaOrganizaciaOid = Guid.Empty Then
                        CType(EditObject, tObchodnyRegister).Nazov = Nothing
                    Else
                        CType(EditObject, tObchodnyRegister).Nazov = EditUnitOfWork.GetObjectByKey(Of tObchodnyRegister)(zakladnaOrganizaciaOid).Nazov
                    End If
                End If
            End If
        End If
        ' Caps typed input at 120 characters, whether or not the prefill ran.
        BTextEditNazov.Properties.MaxLength = 120
    End Sub

End Class
