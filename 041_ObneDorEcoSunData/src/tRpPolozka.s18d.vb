' Written in round 18 (helper d) from its callers: 002's EditRegPokladnica (the register window) reads the
' sales of one cash register per PLU into this table (name, PLU number, EAN, quantity sold, takings, VAT rate),
' shows them in its PLU grid, builds a sales document from them (unit price = takings / quantity) and marks them
' with the number of that document; 014's frmVyvojar clears the table per year ("tRpPolozka").
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Fenrevel

    ''' <summary>
    ''' One PLU's sales read from a cash register (tRP) for one year.
    ''' </summary>
    <Aplikacia(eAplikaciaTyp.RP), NazovTabulky("Položka RP", "Položky RP")> Public Class tRpPolozka
        Inherits XpoEcoSunRocna

        Public Sub New(session As UnitOfWorkEcoSun)
            MyBase.New(session)
        End Sub

        Private _rp As tRP
        <DXDisplayName(GetType(tRpPolozka), "EcoSunDataRes", "RP", "Registračná pokladnica")> Public Property RP() As tRP
            Get
                Return _rp
            End Get
            Set(ByVal value As tRP)
                SetPropertyValue("RP", _rp, value)
            End Set
        End Property

        Private _plu As Integer
        <DXDisplayName(GetType(tRpPolozka), "EcoSunDataRes", "PLU", "PLU")> Public Property PLU() As Integer
            Get
                Return _plu
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("PLU", _plu, value)
            End Set
        End Property

        Private _nazov As String
        <Size(100), DXDisplayName(GetType(tRpPolozka), "EcoSunDataRes", "Nazov", "Názov")> Public Property Nazov() As String
            Get
                Return _nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _nazov, value)
            End Set
        End Property

        Private _ean As String
        <Size(50), DXDisplayName(GetType(tRpPolozka), "EcoSunDataRes", "EAN", "EAN")> Public Property EAN() As String
            Get
                Return _ean
            End Get
            Set(ByVal value As String)
                SetPropertyValue("EAN", _ean, value)
            End Set
        End Property

        Private _predaneMnozstvo As Decimal
        <DXDisplayName(GetType(tRpPolozka), "EcoSunDataRes", "PredaneMnozstvo", "Predané množstvo")> Public Property PredaneMnozstvo() As Decimal
            Get
                Return _predaneMnozstvo
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("PredaneMnozstvo", _predaneMnozstvo, value)
            End Set
        End Property

        Private _trzba As Decimal
        <DXDisplayName(GetType(tRpPolozka), "EcoSunDataRes", "Trzba", "Tržba")> Public Property Trzba() As Decimal
            Get
                Return _trzba
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Trzba", _trzba, value)
            End Set
        End Property

        ''' <summary>
        ''' The price of one unit with VAT: the takings divided by the quantity sold (0 when nothing was sold).
        ''' </summary>
        <PersistentAlias("Iif(PredaneMnozstvo = 0, 0, Trzba / PredaneMnozstvo)")>
        <DXDisplayName(GetType(tRpPolozka), "EcoSunDataRes", "JednotkovaCena", "Jednotková cena")> Public ReadOnly Property JednotkovaCena() As Decimal
            Get
                If PredaneMnozstvo = 0 Then Return 0D
                Return Trzba / PredaneMnozstvo
            End Get
        End Property

        Private _dphHladina As tDphSadzba
        <DXDisplayName(GetType(tRpPolozka), "EcoSunDataRes", "DphHladina", "DPH hladina")> Public Property DphHladina() As tDphSadzba
            Get
                Return _dphHladina
            End Get
            Set(ByVal value As tDphSadzba)
                SetPropertyValue("DphHladina", _dphHladina, value)
            End Set
        End Property

        ''' <summary>
        ''' The number of the document generated from the register's items (0 while none is).
        ''' </summary>
        Private _cisloDokladu As Long
        <DXDisplayName(GetType(tRpPolozka), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")> Public Property CisloDokladu() As Long
            Get
                Return _cisloDokladu
            End Get
            Set(ByVal value As Long)
                SetPropertyValue("CisloDokladu", _cisloDokladu, value)
            End Set
        End Property

        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Format("{0} {1}", PLU, Nazov)
            End Get
        End Property

    End Class

End Namespace
