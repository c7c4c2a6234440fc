' s13g002f: members of the other data version that 002's document windows (issue 23) name; derived ones are aliases.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tPol
    ''' <summary>Line total without VAT (the other version's name of SpoluBezDPH).</summary>
    <PersistentAlias("(Prijem+Vydaj)*CenaBezDph")>
    Public ReadOnly Property CelkomBezDph As Decimal
        Get
            Return SpoluBezDPH
        End Get
    End Property

    ''' <summary>Line total with VAT (SpoluDPH).</summary>
    <PersistentAlias("(Prijem+Vydaj)*CenaDph")>
    Public ReadOnly Property CelkomDph As Decimal
        Get
            Return SpoluDPH
        End Get
    End Property

    ''' <summary>Line total without VAT in the foreign currency (CmSpoluBezDPH).</summary>
    <PersistentAlias("(Prijem+Vydaj)*CmCenaBezDph")>
    Public ReadOnly Property CelkomBezDphZah As Decimal
        Get
            Return CmSpoluBezDPH
        End Get
    End Property

    ''' <summary>Line total with VAT in the foreign currency (CmSpoluDPH).</summary>
    <PersistentAlias("(Prijem+Vydaj)*CmCenaDph")>
    Public ReadOnly Property CelkomDphZah As Decimal
        Get
            Return CmSpoluDPH
        End Get
    End Property
End Class

Partial Public Class tKarta
    ''' <summary>Kind of the stock item: cards compare equal by CastItemTyp and CastItemOid when they are the same card.</summary>
    <NonPersistent, System.ComponentModel.Browsable(False)>
    Public ReadOnly Property CastItemTyp As String
        Get
            Return Me.GetType().FullName
        End Get
    End Property

    <NonPersistent, System.ComponentModel.Browsable(False)>
    Public ReadOnly Property CastItemOid As Guid
        Get
            Return Me.Oid
        End Get
    End Property

    ''' <summary>The card this card was made from (EditPol also looks for purchases reserved on it).</summary>
    Public Property OrigKarta As tKarta
End Class

Partial Public Class tKartaStavNakup
    ''' <summary>Customer the purchase is reserved for.</summary>
    Public Property Odberatel As tOrganizacia

    ''' <summary>Quantity of the purchase still in stock (Stav_mj).</summary>
    <PersistentAlias("PociatocnyStav_mj + Prijem_mj - Vydaj_mj")>
    Public ReadOnly Property Mnozstvo As Decimal
        Get
            Return Stav_mj
        End Get
    End Property
End Class

Partial Public Class tPol
    ''' <summary>The other version's spelling of TuzSamozdanennie (domestic reverse charge); not a column of its own.</summary>
    <NonPersistent, System.ComponentModel.Browsable(False)>
    Public Property TuzSamozdanenie As Boolean
        Get
            Return TuzSamozdanennie
        End Get
        Set(value As Boolean)
            TuzSamozdanennie = value
        End Set
    End Property
End Class

