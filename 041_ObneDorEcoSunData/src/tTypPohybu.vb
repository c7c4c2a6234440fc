' Persistent tTypPohybu record with an integer Kod, a Nazov, a Tpoh value, PIOP and PV settings
' and an aggregated collection of tDphPlneniePreTyp rows. Each property setter goes through
' SetPropertyValue, which lets XPO track the change. KodNazov combines code and name,
' ZoznamProtitypov exposes a fixed table of code pairs, and Fields offers typed criteria operands
' for queries against this class.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.IntegracnaVrstva
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun),
 TypTabulky(TypTabulkyAttribute.Ciselnik.Velky),
 ZachovatPriCisteni(eZachovat.LenNumerator),
 NazovTabulky("Typ pohybu", "Typy pohybov"),
KeyPropertyForImport("Kod")>
Public Class tTypPohybu
    Inherits XpoEcoSun

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Private _kod As Integer
    Private _nazov As String
    Private _Tpoh As eTpoh
    Private _piop As Boolean
    Private _pV As eDphPV
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Every read builds a fresh list, so a caller that changes the returned list does not affect
    ''' later readers. Each tuple pairs two integer codes, for example (102, 202). Code 202 is also
    ''' the one ValidaciaVypocetDph checks, and 215 to 218 also appear in the exemption of
    ''' ValidaciaDphPlnenieZakladnaZnizena.
    ''' </summary>
    Public Shared ReadOnly Property ZoznamProtitypov As List(Of ValueTuple(Of Integer, Integer))
        Get
            Dim zoznamProtityp As New List(Of ValueTuple(Of Integer, Integer)) From {
            (100, 200),
            (101, 201),
            (102, 202),
            (0, 203),
            (0, 204),
            (105, 205),
            (115, 215),
            (116, 216),
            (117, 217),
            (118, 218),
            (118, 218),
            (0, 219),
            (130, 0),
            (150, 250),
            (151, 0),
            (0, 251),
            (152, 252),
            (153, 253),
            (154, 254),
            (155, 255),
            (156, 256),
            (0, 257),
            (300, 350),
            (315, 365),
            (316, 366),
            (317, 367),
            (318, 368),
            (0, 369),
            (400, 450),
            (415, 465),
            (416, 466),
            (417, 467),
            (418, 468),
            (550, 500),
            (0, 600),
            (0, 620),
            (0, 700),
            (0, 701),
            (0, 702)
        }
            Return zoznamProtityp
        End Get
    End Property

    ''' <summary>
    ''' The alias is an XPO expression, so it can also be used in criteria and sorting. The getter
    ''' evaluates it on this object: Kod 202 with Nazov "X" gives "202 X".
    ''' </summary>
    <PersistentAlias("Concat(ToStr(Kod),' ',Nazov)")>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "KodNazov", "Kód+Názov")>
    <ShowInGrid(InGrid.Yes)>
    Public ReadOnly Property KodNazov() As String
        Get
            Return CStr(EvaluateAlias("KodNazov"))
        End Get
    End Property

    <SizeAttribute(4)>
    <DXDisplayName(GetType(tTypPohybu), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As Integer
        Get
            Return _kod
        End Get
        Set(value As Integer)
            SetPropertyValue("Kod", _kod, value)
        End Set
    End Property


    <DXDisplayName(GetType(tTypPohybu), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypPohybu), "EcoSunDataRes", "Tpoh", "Typ pohybu")>
    Public Property Tpoh As eTpoh
        Get
            Return _Tpoh
        End Get
        Set(value As eTpoh)
            SetPropertyValue("Tpoh", _Tpoh, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypPohybu), "EcoSunDataRes", "PIOP", "PIOP")>
    Public Property PIOP As Boolean
        Get
            Return _piop
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PIOP), _piop, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypPohybu), "EcoSunDataRes", "PV", "PV")>
    Public Property PV As eDphPV
        Get
            Return _pV
        End Get
        Set(value As eDphPV)
            SetPropertyValue(NameOf(PV), _pV, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated makes the tDphPlneniePreTyp rows part of this record, deleted together with it.
    ''' XPO creates the collection through GetCollection, and it is cast to XPCollectionSun.
    ''' </summary>
    <Aggregated>
    <Association("TypPohybu-PreTyp", GetType(tDphPlneniePreTyp))>
    Public Overridable ReadOnly Property DphPlneniePreTyp As XPCollectionSun
        Get
            Return DirectCast(GetCollection(NameOf(DphPlneniePreTyp)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Created on first access and reused for every later call; Shadows hides the inherited Fields
    ''' of the base class.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()

        End Sub
        ''' <summary>
        ''' The property name is handed to the base FieldsClass, which GetNestedName uses when
        ''' building operand paths.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Each access creates a new OperandProperty. The names come from NameOf, so renaming a
        ''' property keeps these operands in step.
        ''' </summary>
        Public ReadOnly Property Kod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Data.tTypPohybu.Kod)))
            End Get
        End Property
        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Data.tTypPohybu.Nazov)))
            End Get
        End Property
        Public ReadOnly Property Tpoh As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Data.tTypPohybu.Tpoh)))
            End Get
        End Property
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Data.tTypPohybu.LogString)))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Returns an empty string for every record.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
