' Persisted log of operations on mobile devices. Each row records an operation ID, an operation
' name, a write date, an error flag with an error description, and a reference to the
' tMobilneZariadenia device it belongs to. The class is marked as a code-list table for the
' WindowServices application. It also carries shared, non-persisted form-type fields, and its
' LogString returns an empty string.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.DataSpol
Imports ObneDor.Fw.Data.ParamUtil

<Aplikacia(Base.eAplikaciaTyp.WindowServices)>
<NazovTabulky("Mobilné zariadenia - operácie", "Mobilné zariadenia - operácie")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
Public Class tMobilneZariadeniaOperacie
    Inherits XPObjectObneDor

    Private _bolaChyba As Boolean
    Private _idOperacie As String

    ''' <summary>
    ''' Shared fields belong to the type rather than to a row, and NonPersistent keeps them out of
    ''' the mapping. Nothing in this class assigns EditForm or GridForm.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Private _nazovOperacie As String
    Private _DatumZapisu As Date
    Private _PopisChyby As String
    Private _MobilneZariadenie As tMobilneZariadenia

    ''' <summary>
    ''' Accepts any Session, unlike several sibling classes whose only constructor takes a
    ''' UnitOfWorkSun.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Vráte identifikačný reťazec pre Log.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.DXDisplayName(GetType(tMobilneZariadeniaOperacie), "FwDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string whatever the field values are.
            Return String.Empty
        End Get
    End Property


    <System.ComponentModel.DXDisplayName(GetType(tMobilneZariadeniaOperacie), "FwDataRes", "BolaChyba", "Bola chyba")>
    Public Property BolaChyba As Boolean
        Get
            Return _bolaChyba
        End Get
        Set(value As Boolean)
            ' BolaChyba and PopisChyby are set independently. Nothing in this class keeps the flag
            ' and the description consistent with each other.
            SetPropertyValue(NameOf(BolaChyba), _bolaChyba, value)
        End Set
    End Property


    ''' <summary>
    ''' Operation IDs longer than 20 characters do not fit the column.
    ''' </summary>
    <Size(20)>
    <System.ComponentModel.DXDisplayName(GetType(tMobilneZariadeniaOperacie), "FwDataRes", "IdOperacie", "ID operácie")>
    Public Property IdOperacie As String
        Get
            Return _idOperacie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(IdOperacie), _idOperacie, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tMobilneZariadeniaOperacie), "FwDataRes", "DatumZapisu", "Datum zápisu")>
    Public Property DatumZapisu As Date
        Get
            Return _DatumZapisu
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumZapisu), _DatumZapisu, value)
        End Set
    End Property

    ''' <summary>
    ''' napr.odoslane, vystornovane
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.DXDisplayName(GetType(tMobilneZariadeniaOperacie), "FwDataRes", "NazovOperacie", "Názov operácie")>
    Public Property NazovOperacie As String
        Get
            ' NazovOperacie has no Size attribute, so XPO applies its default length of 100.
            Return _nazovOperacie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NazovOperacie), _nazovOperacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) maps the error description to an unlimited-length text column, so long error output
    ''' fits.
    ''' </summary>
    <Size(-1)>
    <System.ComponentModel.DXDisplayName(GetType(tMobilneZariadeniaOperacie), "FwDataRes", "PopisChyby", "Popis chyby")>
    Public Property PopisChyby As String
        Get
            Return _PopisChyby
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisChyby), _PopisChyby, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds a reference to the owning device object, assigned through the same change-notifying
    ''' setter.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tMobilneZariadeniaOperacie), "FwDataRes", "MobilneZariadenie", "Mobilne zariadenie")>
    Public Property MobilneZariadenie As tMobilneZariadenia
        Get
            Return _MobilneZariadenie
        End Get
        Set(value As tMobilneZariadenia)
            SetPropertyValue(NameOf(MobilneZariadenie), _MobilneZariadenie, value)
        End Set
    End Property

End Class
