' s16g002t: the Slovak names of 002's Vyroba (another version) for this row's members; their display keys are already
' these names (DXDisplayName "VyrobnyPrikaz", "Objednavka", "Mnozstvo"). Each passes through to the member it names.
Imports DevExpress.Xpo

Partial Public Class tVyrobaVydajMaterialu

    <NonPersistent()>
    Public Property VyrobnyPrikaz As ProductionOrder
        Get
            Return ProductionOrder
        End Get
        Set(value As ProductionOrder)
            ProductionOrder = value
        End Set
    End Property

    <NonPersistent()>
    Public Property Objednavka As OrderDocument
        Get
            Return IncomingOrder
        End Get
        Set(value As OrderDocument)
            IncomingOrder = value
        End Set
    End Property

    <NonPersistent()>
    Public Property Mnozstvo As Decimal
        Get
            Return Quantity
        End Get
        Set(value As Decimal)
            Quantity = value
        End Set
    End Property

    <NonPersistent()>
    Public Property Vykres As String
        Get
            Return Drawing
        End Get
        Set(value As String)
            Drawing = value
        End Set
    End Property

    <NonPersistent()>
    Public ReadOnly Property Vyrobky As XPCollectionSun(Of tKarta)
        Get
            Return Products
        End Get
    End Property
End Class
