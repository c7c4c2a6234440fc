' Stores a mail courier as a code-list record. The record holds a name of at most 30 characters
' and an indexed decimal row order that fulfils iPoradie. Both setters go through
' SetPropertyValue, and the log text is the name.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.Mail), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulkyAttribute("Doručovateľ pošty", "Doručovatelia pošty")> _
Public Class tPostaDorucovatel
    Inherits XpoEcoSun
    Implements iPoradie

    Private _PoradieRiadku As Decimal
    Private _Nazov As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Tu nevolajte inicializačnú metódu. Pridajte prosím vlastný inicializačný kód do metódy AfterConstruction.
    End Sub


    ''' <summary>
    ''' XPO indexes this column; the property implements iPoradie.iPoradieRiadku.
    ''' </summary>
    <Indexed(), System.ComponentModel.DXDisplayName(GetType(tPostaDorucovatel), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), GroupField("Systémové polia")> _
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' SetPropertyValue raises change notification, so the unit of work records the new
            ' order.
            SetPropertyValue(NameOf(iPoradieRiadku), _PoradieRiadku, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(30) sets the 30-character column limit.
    ''' </summary>
    <DevExpress.Xpo.Size(30), DevExpress.Xpo.DisplayName("Názov"), ShowInGrid(), System.ComponentModel.DXDisplayName(GetType(tPostaDorucovatel), "EcoSunDataRes", NameOf(Nazov), "Názov")> Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, Value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tPostaDorucovatel), "EcoSunDataRes", NameOf(LogString), "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nothing while no name is set.
            Return Nazov
        End Get
    End Property
End Class
