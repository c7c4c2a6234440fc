' Defines two persistent row types, tPomFifoF and tPomFifoV, with the same set of FIFO columns.
' They differ only in the table each is mapped to through NazovTabulky (FIFOF versus FIFOV) and in
' a few fallback captions. Each row is built with a UnitOfWorkEcoSun session, which is handed
' straight to the XpoEcoSun base. Columns marked Indexed get a database index from XPO, and every
' property has a caption keyed into the EcoSunDataRes resources. Neither class holds logic beyond
' plain auto-properties and a LogString override that returns an empty string.
Imports DevExpress.Xpo
Imports DevExpress.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Helpers

''' <summary>
''' Row type for the FIFOF table; the same name is given for both arguments of NazovTabulky, and
''' tPomFifoV follows the same pattern with FIFOV.
''' </summary>
<Aplikacia(eAplikaciaTyp.ecoSun)>
<NazovTabulky("FIFOF", "FIFOF")>
Public Class tPomFifoF
    Inherits XpoEcoSun
    ' FIFO verzia F
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        ' The only constructor takes the ecoSun session type, so a row can only be created inside
        ' a UnitOfWorkEcoSun that the base type receives.
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Each DXDisplayName names the owning type, the resource file EcoSunDataRes, a resource key
    ''' and a fallback caption used when the key is not found; the key always equals the property
    ''' name.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "RokSpracovania", "Rok Spracovania")>
    Public Property RokSpracovania As String

    ''' <summary>
    ''' The fallback caption here is "Pohyb", while tPomFifoV falls back to "Tpoh" for the same key,
    ''' so the two grids can show different headers if the resource entry is absent.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Tpoh", "Pohyb")>
    Public Property Tpoh As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "KartaOID", "KartaOID")>
    Public Property KartaOID As Guid
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Cmat", "Cmat")>
    Public Property Cmat As String
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Jkpov", "Jkpov")>
    Public Property Jkpov As String
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Sklad", "Sklad")>
    Public Property Sklad As String
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "CenaBez", "CenaBez")>
    Public Property CenaBez As Decimal
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "CenaDph", "CenaDph")>
    Public Property CenaDph As Decimal
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "CenaUct", "CenaUct")>
    Public Property CenaUct As Decimal
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Kusy", "Kusy")>
    Public Property Kusy As Decimal
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Kusy_p", "Kusy_p")>
    Public Property Kusy_p As Decimal
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Kusy_f", "Kusy_f")>
    Public Property Kusy_f As Decimal
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Kusy_xmj2", "Kusy_xmj2")>
    Public Property Kusy_xmj2 As Decimal
    ''' <summary>
    ''' ObdobieMesiac is an Integer and carries an index, which suits filtering or grouping rows by
    ''' this period value.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "ObdobieMesiac", "Obdobie - mesiac")>
    <Indexed>
    Public Property ObdobieMesiac As Integer
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Datum", "Datum")>
    Public Property Datum As DateTime
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Dat_vrat", "Dat_vrat")>
    Public Property Dat_vrat As DateTime
    ''' <summary>
    ''' Pocet_b, Num1 and Num2 are all indexed decimals; each index is separate, so queries
    ''' combining them cannot rely on one composite index.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Pocet_b", "Pocet_b")>
    <Indexed>
    Public Property Pocet_b As Decimal
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Num1", "Num1")>
    <Indexed>
    Public Property Num1 As Decimal
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Num2", "Num2")>
    <Indexed>
    Public Property Num2 As Decimal
    ''' <summary>
    ''' Captions "Typ dokladu" and "Typ protidokladu" exist only as fallbacks in this class;
    ''' tPomFifoV falls back to the raw key names for Hs_ax and Zaz_sz.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Hs_ax", "Typ dokladu")>
    Public Property Hs_ax As String
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Zaz_sz", "Typ protidokladu")>
    Public Property Zaz_sz As String
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Zaznam", "Zaznam")>
    Public Property Zaznam As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "RokFifo", "RokFifo")>
    Public Property RokFifo As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "TypPopis", "TypPopis")>
    Public Property TypPopis As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "TypProtiPopis", "TypProtiPopis")>
    Public Property TypProtiPopis As String

    ''' <summary>
    ''' The document-number columns come in numeric and string forms (for example CisdokProti and
    ''' CisdokProtiS); they are distinct indexed columns and nothing here copies one into the other.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Cisdok", "Cisdok")>
    <Indexed>
    Public Property Cisdok As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Cisdok1", "Cisdok1")>
    <Indexed>
    Public Property Cisdok1 As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "CisdokProti", "CisdokProti")>
    <Indexed>
    Public Property CisdokProti As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "CisdokProtiS", "CisdokProtiS")>
    <Indexed>
    Public Property CisdokProtiS As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Cisdok1Proti", "Cisdok1Proti")>
    <Indexed>
    Public Property Cisdok1Proti As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Cisdok1ProtiS", "Cisdok1ProtiS")>
    <Indexed>
    Public Property Cisdok1ProtiS As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "TpohProti", "PohybProti")>
    Public Property TpohProti As String

    ''' <summary>
    ''' Override returns String.Empty for every row, so no field values are exposed through
    ''' LogString for either FIFO table.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class


''' <summary>
''' Row type for the FIFOV table, with the same properties, types and indexes as tPomFifoF, so any
''' column added to one must be added to the other to keep them interchangeable.
''' </summary>
<Aplikacia(eAplikaciaTyp.ecoSun)>
<NazovTabulky("FIFOV", "FIFOV")>
Public Class tPomFifoV
    Inherits XpoEcoSun

    ' FIFO verzia V
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        ' Passes the session to XpoEcoSun exactly as tPomFifoF does.
        MyBase.New(session)
    End Sub

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "RokSpracovania", "Rok Spracovania")>
    Public Property RokSpracovania As String

    ''' <summary>
    ''' Falls back to the caption "Tpoh", unlike "Pohyb" in tPomFifoF.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Tpoh", "Tpoh")>
    Public Property Tpoh As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "KartaOID", "KartaOID")>
    Public Property KartaOID As Guid

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Cmat", "Cmat")>
    Public Property Cmat As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Jkpov", "Jkpov")>
    Public Property Jkpov As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Sklad", "Sklad")>
    Public Property Sklad As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "CenaBez", "CenaBez")>
    Public Property CenaBez As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "CenaDph", "CenaDph")>
    Public Property CenaDph As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "CenaUct", "CenaUct")>
    Public Property CenaUct As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Kusy", "Kusy")>
    Public Property Kusy As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Kusy_p", "Kusy_p")>
    Public Property Kusy_p As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Kusy_f", "Kusy_f")>
    Public Property Kusy_f As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Kusy_xmj2", "Kusy_xmj2")>
    Public Property Kusy_xmj2 As Decimal

    ''' <summary>
    ''' Same indexed Integer period column as in tPomFifoF.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "ObdobieMesiac", "Obdobie - mesiac")>
    <Indexed>
    Public Property ObdobieMesiac As Integer

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Datum", "Datum")>
    Public Property Datum As DateTime

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Dat_vrat", "Dat_vrat")>
    Public Property Dat_vrat As DateTime

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Pocet_b", "Pocet_b")>
    <Indexed>
    Public Property Pocet_b As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Num1", "Num1")>
    <Indexed>
    Public Property Num1 As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Num2", "Num2")>
    <Indexed>
    Public Property Num2 As Decimal

    ''' <summary>
    ''' Hs_ax and Zaz_sz fall back to their key names here instead of the Slovak captions used by
    ''' tPomFifoF.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Hs_ax", "Hs_ax")>
    Public Property Hs_ax As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Zaz_sz", "Zaz_sz")>
    Public Property Zaz_sz As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Zaznam", "Zaznam")>
    Public Property Zaznam As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "RokFifo", "RokFifo")>
    Public Property RokFifo As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "TypPopis", "TypPopis")>
    Public Property TypPopis As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "TypProtiPopis", "TypProtiPopis")>
    Public Property TypProtiPopis As String

    ''' <summary>
    ''' As in tPomFifoF, all six document-number columns from Cisdok through Cisdok1ProtiS are
    ''' indexed individually.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Cisdok", "Cisdok")>
    <Indexed>
    Public Property Cisdok As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Cisdok1", "Cisdok1")>
    <Indexed>
    Public Property Cisdok1 As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "CisdokProti", "CisdokProti")>
    <Indexed>
    Public Property CisdokProti As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "CisdokProtiS", "CisdokProtiS")>
    <Indexed>
    Public Property CisdokProtiS As String

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Cisdok1Proti", "Cisdok1Proti")>
    <Indexed>
    Public Property Cisdok1Proti As Decimal

    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Cisdok1ProtiS", "Cisdok1ProtiS")>
    <Indexed>
    Public Property Cisdok1ProtiS As String

    ''' <summary>
    ''' TpohProti keeps the caption "PohybProti" in both classes, one of the few captions that
    ''' match.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "TpohProti", "PohybProti")>
    Public Property TpohProti As String

    ''' <summary>
    ''' Like tPomFifoF, this override contributes an empty string for every FIFOV row.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
