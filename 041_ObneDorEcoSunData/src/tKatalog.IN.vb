' Models a catalogue item as an XPO persistent object. It stores one average price and one average
' price without ON for each two-digit suffix from 00 to 12, and derives difference columns from
' database expressions. The "current" price properties take the period suffix from a parameter
' object on the owning EcoSun unit of work. They append that suffix to a base column name and read
' the matching suffixed property by name. The class also exposes aggregated collections for
' attachments and packaging materials, two flags computed by expressions, and paper and plastic
' waste quantities. The suffixed names are the contract between these lookups and the declared
' properties, so renaming a CenaPriemNN property silently breaks the string-built lookups.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Partial Public Class tKatalog
    Inherits XpoEcoSunStav

#Region "RozdielCp"

    ''' <summary>
    ''' Each RozdielCp_NN is a read-only difference for one suffix, defined by the PersistentAlias
    ''' expression VfpCp_NN minus CenaPriemNN. Because the alias is persistent, XPO can also use
    ''' this expression in criteria and sorting on the database side. For example, VfpCp_00 = 12.50
    ''' and CenaPriem00 = 10.00 give RozdielCp_00 = 2.50, and a negative result means the average
    ''' price exceeds the VfpCp value.
    ''' </summary>
    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_00-CenaPriem00")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_00", "Rozdiel CP00")>
    Public ReadOnly Property RozdielCp_00 As Decimal
        Get
            ' EvaluateAlias looks up the alias by the property name string, so that string must
            ' match the property name exactly. The returned Object is converted implicitly to
            ' Decimal.
            Return Me.EvaluateAlias("RozdielCp_00")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_01-CenaPriem01")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_01", "Rozdiel CP01")>
    Public ReadOnly Property RozdielCp_01 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_01")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_02-CenaPriem02")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_02", "Rozdiel CP02")>
    Public ReadOnly Property RozdielCp_02 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_02")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_03-CenaPriem03")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_03", "Rozdiel CP03")>
    Public ReadOnly Property RozdielCp_03 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_03")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_04-CenaPriem04")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_04", "Rozdiel CP04")>
    Public ReadOnly Property RozdielCp_04 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_04")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_05-CenaPriem05")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_05", "Rozdiel CP05")>
    Public ReadOnly Property RozdielCp_05 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_05")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_06-CenaPriem06")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_06", "Rozdiel CP06")>
    Public ReadOnly Property RozdielCp_06 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_06")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_07-CenaPriem07")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_07", "Rozdiel CP07")>
    Public ReadOnly Property RozdielCp_07 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_07")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_08-CenaPriem08")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_08", "Rozdiel CP08")>
    Public ReadOnly Property RozdielCp_08 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_08")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_09-CenaPriem09")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_09", "Rozdiel CP09")>
    Public ReadOnly Property RozdielCp_09 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_09")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_10-CenaPriem10")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_10", "Rozdiel CP10")>
    Public ReadOnly Property RozdielCp_10 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_10")
        End Get
    End Property

    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_11-CenaPriem11")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_11", "Rozdiel CP11")>
    Public ReadOnly Property RozdielCp_11 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_11")
        End Get
    End Property

    ''' <summary>
    ''' This is the last of the thirteen difference properties. Adding another suffix needs a
    ''' matching VfpCp_NN and CenaPriemNN pair, because the alias expression refers to both.
    ''' </summary>
    <GroupField("VFP")>
    <ShowInGrid((InGrid.None))>
    <PersistentAlias("VfpCp_12-CenaPriem12")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielCp_12", "Rozdiel CP12")>
    Public ReadOnly Property RozdielCp_12 As Decimal
        Get
            Return Me.EvaluateAlias("RozdielCp_12")
        End Get
    End Property

#End Region

#Region "Priemerné ceny"

#Region "Priemerné ceny"
    ''' <summary>
    ''' Each CenaPriemNN is a stored average price for one suffix. GetColumnCurrentValue and
    ''' PriemernaCenaZaObdobie find these properties by building the name "CenaPriem" plus a
    ''' two-digit suffix, so the names must keep that exact pattern.
    ''' </summary>
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem00", "Cena priem.00")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem00 As Decimal
        Get
            Return _CenaPriem00
        End Get
        Set(ByVal value As Decimal)
            ' SetPropertyValue assigns the backing field by reference. It raises XPO change
            ' notification and marks the object modified only when the new value differs from the
            ' old one, so setting an equal value causes no update.
            SetPropertyValue("CenaPriem00", _CenaPriem00, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem01", "Cena priem.01")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem01 As Decimal
        Get
            Return _CenaPriem01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem01", _CenaPriem01, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem02", "Cena priem.02")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem02 As Decimal
        Get
            Return _CenaPriem02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem02", _CenaPriem02, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem03", "Cena priem.03")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem03 As Decimal
        Get
            Return _CenaPriem03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem03", _CenaPriem03, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem04", "Cena priem.04")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem04 As Decimal
        Get
            Return _CenaPriem04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem04", _CenaPriem04, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem05", "Cena priem.05")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem05 As Decimal
        Get
            Return _CenaPriem05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem05", _CenaPriem05, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem06", "Cena priem.06")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem06 As Decimal
        Get
            Return _CenaPriem06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem06", _CenaPriem06, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem07", "Cena priem.07")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem07 As Decimal
        Get
            Return _CenaPriem07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem07", _CenaPriem07, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem08", "Cena priem.08")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem08 As Decimal
        Get
            Return _CenaPriem08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem08", _CenaPriem08, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem09", "Cena priem.09")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem09 As Decimal
        Get
            Return _CenaPriem09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem09", _CenaPriem09, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem10", "Cena priem.10")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem10 As Decimal
        Get
            Return _CenaPriem10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem10", _CenaPriem10, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem11", "Cena priem.11")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem11 As Decimal
        Get
            Return _CenaPriem11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriem11", _CenaPriem11, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem12", "Cena priem.12")>
    <ShowInGrid((InGrid.None))>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriem12 As Decimal
        Get
            Return _CenaPriem12
        End Get
        Set(ByVal value As Decimal)
            ' CenaPriem12 is the highest suffix declared here. PriemernaCenaZaObdobie and
            ' GetColumnCurrentValue resolve only to names in the 00 to 12 range shown in this
            ' class.
            SetPropertyValue("CenaPriem12", _CenaPriem12, value)
        End Set
    End Property

#Region "Priemerná cena *"

    ''' <summary>
    ''' Cena priemerná *
    ''' </summary>
    <ShowInGrid((InGrid.None))>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "CenaPriem", "Cena priemerná *")>
    <GroupField("Aktuálne hodnoty v období|Ceny")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public ReadOnly Property CenaPriem As Decimal
        Get
            ' This is the average price for the period currently selected in the unit of work, not
            ' a stored column. It is 0 when no parameter object is available. Being read-only and
            ' unaliased, it is computed per object in memory.
            Return GetColumnCurrentValue("CenaPriem")
        End Get
    End Property

    ''' <summary>
    ''' Cena priemerná bez ON *
    ''' </summary>
    <ShowInGrid((InGrid.None))>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "CenaPriemBezON", "Cena priemerná bez ON *")>
    <GroupField("Aktuálne hodnoty v období|Ceny")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public ReadOnly Property CenaPriemBezON As Decimal
        Get
            ' This is the same period lookup as CenaPriem, applied to the CenaPriemBezONNN
            ' properties. For example, a period suffix of "07" reads CenaPriemBezON07.
            Return GetColumnCurrentValue("CenaPriemBezON")
        End Get
    End Property

    ''' <summary>
    ''' This property lazily caches the period parameters of the owning session on this object.
    ''' After the first non-Nothing value is cached, later changes to the session's ParamObjekt are
    ''' not seen by this instance.
    ''' </summary>
    Private ReadOnly Property ParamObjekt As ParametreObdobiaPreUow
        Get
            ' A Nothing result is not cached, so the session is asked again on every access until
            ' it supplies a parameter object.
            If _paramObjekt Is Nothing Then
                ' DirectCast requires the session to be a UnitOfWorkEcoSun. Loading this object in
                ' any other session type throws InvalidCastException here, on the first read of a
                ' current-value property.
                _paramObjekt = DirectCast(Me.Session, UnitOfWorkEcoSun).ParamObjekt
            End If
            Return _paramObjekt
        End Get
    End Property

    ''' <summary>
    ''' Reads a suffixed member by name: it appends the period suffix string to the base name and
    ''' asks XPO for that member's value. This is the shared path behind CenaPriem and
    ''' CenaPriemBezON.
    ''' </summary>
    Private Function GetColumnCurrentValue(lColumnName As String) As Decimal
        ' The function result defaults to 0, so a missing parameter object yields zero instead of
        ' an exception.
        GetColumnCurrentValue = 0

        If ParamObjekt IsNot Nothing Then
            ' If ObdobieOdStr were "03", the name "CenaPriem" would become "CenaPriem03", and that
            ' property's value would be returned after implicit conversion to Decimal. The suffix
            ' format must therefore match the two-digit property names.
            GetColumnCurrentValue = Me.GetMemberValue(lColumnName & ParamObjekt.ObdobieOdStr)
        End If
    End Function

#End Region

#End Region

#Region "CenaPriemerBezOn"

    ''' <summary>
    ''' Each CenaPriemBezONNN stores the average price without ON for one suffix. Unlike the
    ''' CenaPriemNN group, these properties carry no ShowInGrid attribute. CenaPriemBezON looks up
    ''' their names by string, so the "CenaPriemBezON" plus two-digit pattern must be kept.
    ''' </summary>
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON00", "Cena priem.bez ON 00")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON00 As Decimal
        Get
            Return _cenaPriemBezON00
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON00", _cenaPriemBezON00, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON01", "Cena priem.bez ON 01")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON01 As Decimal
        Get
            Return _cenaPriemBezON01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON01", _cenaPriemBezON01, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON02", "Cena priem.bez ON 02")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON02 As Decimal
        Get
            Return _cenaPriemBezON02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON02", _cenaPriemBezON02, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON03", "Cena priem.bez ON 03")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON03 As Decimal
        Get
            Return _cenaPriemBezON03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON03", _cenaPriemBezON03, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriem04BezON", "Cena priem.bez ON 04")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON04 As Decimal
        Get
            Return _cenaPriemBezON04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON04", _cenaPriemBezON04, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON05", "Cena priem.bez ON 05")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON05 As Decimal
        Get
            Return _cenaPriemBezON05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON05", _cenaPriemBezON05, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON06", "Cena priem.bez ON 06")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON06 As Decimal
        Get
            Return _cenaPriemBezON06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON06", _cenaPriemBezON06, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON07", "Cena priem.bez ON 07")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON07 As Decimal
        Get
            Return _cenaPriemBezON07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON07", _cenaPriemBezON07, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON08", "Cena priem.bez ON 08")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON08 As Decimal
        Get
            Return _cenaPriemBezON08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON08", _cenaPriemBezON08, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON09", "Cena priem.bez ON 09")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON09 As Decimal
        Get
            Return _cenaPriemBezON09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON09", _cenaPriemBezON09, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON10", "Cena priem.bez ON 10")>
    Public Property CenaPriemBezON10 As Decimal
        Get
            Return _cenaPriemBezON10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON10", _cenaPriemBezON10, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON11", "Cena priem.bez ON 11")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON11 As Decimal
        Get
            Return _cenaPriemBezON11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON11", _cenaPriemBezON11, value)
        End Set
    End Property
    <GroupField("Priemerné ceny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CenaPriemBezON12", "Cena priem.bez ON 12")>
    <OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public Property CenaPriemBezON12 As Decimal
        Get
            Return _cenaPriemBezON12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaPriemBezON12", _cenaPriemBezON12, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored average price for a given period number, read by property name rather
    ''' than through the period set in the unit of work. Callers should pass 0 to 12 so the name
    ''' matches a declared property.
    ''' </summary>
    Public Function PriemernaCenaZaObdobie(obdobie As Integer) As Decimal
        ' Right("00" & obdobie, 2) left-pads to two digits. For example, 5 becomes "005" and then
        ' "05", giving CenaPriem05, while 12 becomes "0012" and then "12", giving CenaPriem12.
        Return Me.GetMemberValue("CenaPriem" + Right("00" & obdobie.ToString, 2))
    End Function
#End Region

#End Region

    ''' <summary>
    ''' This flag is true when at least one attachment exists. It is defined as a persistent alias
    ''' so that grids and criteria can filter on it without loading the collection.
    ''' </summary>
    <PersistentAlias("Prilohy.Count>0")>
    <ShowInGrid>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Priloha", "Príloha")>
    Public ReadOnly Property Priloha As Boolean
        Get
            ' Convert.ToBoolean turns the evaluated alias result, returned as Object, into a
            ' Boolean.
            Return Convert.ToBoolean(EvaluateAlias("Priloha"))
        End Get
    End Property

    ''' <summary>
    ''' This is one side of the Katalog-Prilohy association with tPrilohaRocna. Aggregated makes XPO
    ''' treat the attachments as owned parts of this item, so they are deleted together with it.
    ''' </summary>
    <Association("Katalog-Prilohy", GetType(tPrilohaRocna)), Aggregated>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    ''' <summary>
    ''' This is the owned collection of packaging material rows linked through the
    ''' Katalog-ObaloveMaterialy association. Like Prilohy, it is aggregated, so its rows are
    ''' deleted together with the catalogue item.
    ''' </summary>
    <Association("Katalog-ObaloveMaterialy", GetType(tObalovyMaterialKatalog)), Aggregated>
    Public ReadOnly Property ObaloveMaterialy As XPCollectionSun
        Get
            Return GetCollection("ObaloveMaterialy")
        End Get
    End Property

    ''' <summary>
    ''' This is a free join over tMjPV, which has no association here. It counts the tMjPV objects
    ''' whose Katalog equals this item's Oid, with ^ referring to the outer tKatalog, and yields
    ''' true when that count is greater than zero.
    ''' </summary>
    <PersistentAlias("[<tMjPV>][^.Oid = Katalog].Count>0")>
    <ShowInGrid>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MaVedlajsieMJ", "Má vedľajšie MJ")>
    Public ReadOnly Property MaVedlajsieMJ As Boolean
        Get
            ' The expression is evaluated through XPO each time the property is read, and the
            ' result is converted to Boolean.
            Return Convert.ToBoolean(EvaluateAlias("MaVedlajsieMJ"))
        End Get
    End Property

#Region "Odpady"

    ''' <summary>
    ''' These are stored quantities of paper waste and plastic waste for the item. Both carry the
    ''' same HromadnaZmenaPovolena attribute arguments.
    ''' </summary>
    <GroupFieldAttribute("Odpady")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PapierovyOdpad", "Papierový odpad")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property PapierovyOdpad As Decimal
        Get
            Return _PapierovyOdpad
        End Get
        Set(ByVal value As Decimal)
            ' This setter follows the same SetPropertyValue pattern as the price properties, so an
            ' unchanged value does not mark the object modified.
            SetPropertyValue("PapierovyOdpad", _PapierovyOdpad, value)
        End Set
    End Property

    ''' <summary>
    ''' The plastic waste value is kept in its own backing field and persisted the same way as
    ''' PapierovyOdpad.
    ''' </summary>
    <GroupField("Odpady")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PlastovyOdpad", "Plastový odpad")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property PlastovyOdpad As Decimal
        Get
            Return _plastovyOdpad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PlastovyOdpad", _plastovyOdpad, value)
        End Set
    End Property
#End Region

End Class
