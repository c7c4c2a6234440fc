' Holds an item's Oid with its inventory and stock quantities.
Imports ObneDor.Fw.Data

Public Class PolozkyHladane
    Public Property Oid As Guid
    Public Property StavInv As Decimal
    Public Property StavSklad As Decimal
    Public ReadOnly Property Rozdiel As Decimal
        Get
            ' Stock minus inventory, e.g. 10 minus 7 gives 3; StavSklad stays 0 until assigned.
            Return StavSklad - StavInv
        End Get
    End Property

    Public Sub New(lOid As Guid, lStavInv As Decimal)
        _StavInv = lStavInv
        _Oid = lOid
    End Sub
End Class
