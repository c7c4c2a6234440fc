' Stores one year of depreciation data for an asset card as a DevExpress XPO persistent object:
' paired tax and accounting decimal amounts, lock and manual flags, and two computed sums. Lookup
' properties walk the card's yearly collection to find the earlier year a new calculation should
' start from, and check whether every monthly record of the year is locked. A plain holder class
' carries per-month amounts, and a nested validation rule requires a non-zero, unique EvidCislo on
' tOstatnyMajetok.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Majetok), Aplikacia(eAplikaciaTyp.Odpisy), TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), NazovTabulky("Ročný odpis", "Ročné odpisy")>
Public Class tOdpisRocnyMajetok
    Inherits XpoEcoSun

    ''' <summary>
    ''' Not initialised here, so it is Nothing until a caller assigns a list; code that adds to it
    ''' must create the list first.
    ''' </summary>
    Public OdpisyPodlaPohybov As List(Of OdpisRocnyPodlaPohybu)

    ''' <summary>
    ''' Shared slot, so one form type serves every instance; it stays Nothing unless assigned
    ''' elsewhere.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Binds the object to the given unit of work so its changes are saved with that session's
    ''' commit.
    ''' </summary>
    Public Sub New(ses As UnitOfWorkEcoSun)
        MyBase.New(ses)
    End Sub

    ''' <summary>
    ''' Reference side of the "odpisovany-odpisyrocne" association; the lookup properties below read
    ''' the sibling yearly records through Karta.OdpisyRocne, so they need Karta to be set.
    ''' </summary>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "Karta", "Karta"),
        Association("odpisovany-odpisyrocne")>
    Public Property Karta() As tOdpisovanyMajetok
        Get
            Return _karta
        End Get
        Set(ByVal Value As tOdpisovanyMajetok)
            ' SetPropertyValue assigns the backing field, raises the change notification and marks
            ' the object modified; for an association reference XPO also updates the matching
            ' collection on the card.
            SetPropertyValue(Of tOdpisovanyMajetok)("Karta", _karta, Value)
        End Set
    End Property
    Dim _karta As tOdpisovanyMajetok

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "Polozka", "P.č.")>
    <DevExpress.Utils.Filtering.FilterLookup()>
    Public Property Polozka() As Integer
        Get
            Return _polozka
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("Polozka", _polozka, Value)
        End Set
    End Property
    Dim _polozka As Integer

    ''' <summary>
    ''' Year key of the record; the predecessor lookups compare it with the Rok of the other records
    ''' on the same card.
    ''' </summary>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "Rok", "Rok")>
    <DevExpress.Utils.Filtering.FilterLookup()>
    Public Property Rok() As Integer
        Get
            Return _rok
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("Rok", _rok, Value)
        End Set
    End Property
    Dim _rok As Integer

    ''' <summary>
    ''' Each amount from here on is a plain stored value with separate tax and accounting variants;
    ''' no setter derives or checks any other field.
    ''' </summary>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "PociatocnyZostatokDanovy", "Počiatočný zostatok daňový")>
    Public Property PociatocnyZostatokDanovy() As Decimal
        Get
            Return _pociatocnyZostatokDanovy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PociatocnyZostatokDanovy", _pociatocnyZostatokDanovy, Value)
        End Set
    End Property
    Dim _pociatocnyZostatokDanovy As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "PociatocnyZostatokUctovny", "Počiatočný zostatok účtovný")>
    Public Property PociatocnyZostatokUctovny() As Decimal
        Get
            Return _pociatocnyZostatokUctovny
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PociatocnyZostatokUctovny", _pociatocnyZostatokUctovny, Value)
        End Set
    End Property
    Dim _pociatocnyZostatokUctovny As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "OdpisDanovy", "Odpis daňový")>
    Public Property OdpisDanovy() As Decimal
        Get
            Return _OdpisDanovy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("OdpisDanovy", _OdpisDanovy, Value)
        End Set
    End Property
    Dim _OdpisDanovy As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "OdpisUctovny", "Odpis účtovný")>
    Public Property OdpisUctovny() As Decimal
        Get
            Return _OdpisUctovny
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("OdpisUctovny", _OdpisUctovny, Value)
        End Set
    End Property
    Dim _OdpisUctovny As Decimal

    ''' <summary>
    ''' A zero here makes PredchadzajuciOdpisDanovy skip the direct predecessor and search earlier
    ''' years instead.
    ''' </summary>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "OpravkyDanove", "Oprávky daňové")>
    Public Property OpravkyDanove() As Decimal
        Get
            Return _OpravkyDanove
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("OpravkyDanove", _OpravkyDanove, Value)
        End Set
    End Property
    Dim _OpravkyDanove As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "OpravkyUctovne", "Oprávky účtovné")>
    Public Property OpravkyUctovne() As Decimal
        Get
            Return _opravkyUctovne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("OpravkyUctovne", _opravkyUctovne, value)
        End Set
    End Property
    Dim _opravkyUctovne As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "ZostatokDanovy", "Zostatok daňový")>
    Public Property ZostatokDanovy() As Decimal
        Get
            Return _ZostatokDanovy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("ZostatokDanovy", _ZostatokDanovy, Value)
        End Set
    End Property
    Dim _ZostatokDanovy As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "ZostatokUctovny", "Zostatok účtovný")>
    Public Property ZostatokUctovny() As Decimal
        Get
            Return _zostatokUctovny
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("ZostatokUctovny", _zostatokUctovny, Value)
        End Set
    End Property
    Dim _zostatokUctovny As Decimal

    ''' <summary>
    ''' A positive value here lets a year count as a tax predecessor even when OpravkyDanove is
    ''' zero.
    ''' </summary>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "NeuplatnenyOdpisDanovy", "Neuplatnený odpis daňový")>
    Public Property NeuplatnenyOdpisDanovy() As Decimal
        Get
            Return _neuplatnenyOdpisDanovy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("NeuplatnenyOdpisDanovy", _neuplatnenyOdpisDanovy, Value)
        End Set
    End Property
    Dim _neuplatnenyOdpisDanovy As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "NeuplatnenyOdpisUctovny", "Neuplatnený odpis účtovný")>
    Public Property NeuplatnenyOdpisUctovny() As Decimal
        Get
            Return _neuplatnenyOdpisUctovny
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("NeuplatnenyOdpisUctovny", _neuplatnenyOdpisUctovny, Value)
        End Set
    End Property
    Dim _neuplatnenyOdpisUctovny As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "PohybyDanove", "Pohyby daňové")>
    Public Property PohybyDanove() As Decimal
        Get
            Return _pohybyDanove
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PohybyDanove", _pohybyDanove, Value)
        End Set
    End Property
    Dim _pohybyDanove As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "PohybyUctovne", "Pohyby účtovné")>
    Public Property PohybyUctovne() As Decimal
        Get
            Return _pohybyUctovne
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PohybyUctovne", _pohybyUctovne, Value)
        End Set
    End Property
    Dim _pohybyUctovne As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "VyradenieDanove", "Vyradenie daňové")>
    Public Property VyradenieDanove() As Decimal
        Get
            Return _vyradenieDanove
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("VyradenieDanove", _vyradenieDanove, Value)
        End Set
    End Property
    Dim _vyradenieDanove As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "KorekciaOpravkyVyradenieDanove", "Korekcia daňových oprávok pri vyradení")>
    Public Property KorekciaOpravkyVyradenieDanove() As Decimal
        Get
            Return _KorekciaOpravkyVyradenieDanove
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("KorekciaOpravkyVyradenieDanove", _KorekciaOpravkyVyradenieDanove, Value)
        End Set
    End Property
    Dim _KorekciaOpravkyVyradenieDanove As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "VyradenieUctovne", "Vyradenie účtovné")>
    Public Property VyradenieUctovne() As Decimal
        Get
            Return _vyradenieUctovne
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("VyradenieUctovne", _vyradenieUctovne, Value)
        End Set
    End Property
    Dim _vyradenieUctovne As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "KorekciaOpravkyVyradenieUctovne", "Korekcia účt.oprávok pri vyradení")>
    Public Property KorekciaOpravkyVyradenieUctovne() As Decimal
        Get
            Return _KorekciaOpravkyVyradenieUctovne
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("KorekciaOpravkyVyradenieUctovne", _KorekciaOpravkyVyradenieUctovne, Value)
        End Set
    End Property
    Dim _KorekciaOpravkyVyradenieUctovne As Decimal

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "Zaznam", "Záznam")>
    Public Property Zaznam() As String
        Get
            Return _zaznam
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Zaznam", _zaznam, value)
        End Set
    End Property
    Dim _zaznam As String

    ''' <summary>
    ''' Stored flag, unlike ZamknutyUctovny, which is computed from the monthly records each time it
    ''' is read.
    ''' </summary>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "ZamknutyDanovy", "Zamknutý daňový odpis")>
    Public Property ZamknutyDanovy() As Boolean
        Get
            Return _zamknutyDanovy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ZamknutyDanovy", _zamknutyDanovy, value)
        End Set
    End Property
    Dim _zamknutyDanovy As Boolean

    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "ManualnyDanovy", "Manuálne zadaný daňový odpis")>
    Public Property ManualnyDanovy() As Boolean
        Get
            Return _manualnyDanovy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ManualnyDanovy", _manualnyDanovy, value)
        End Set
    End Property
    Dim _manualnyDanovy As Boolean

    ''' <summary>
    ''' XPO evaluates the alias expression both in queries and in memory; for example, OpravkyDanove
    ''' 300 plus ZostatokDanovy 700 gives 1000. CDec converts the object returned by EvaluateAlias.
    ''' </summary>
    <PersistentAlias("OpravkyDanove+ZostatokDanovy"), ShowInGrid(InGrid.Pouzivatel)>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "OpravkyPlusZostatokDanovy", "OD+ZD")>
    Public ReadOnly Property OpravkyPlusZostatokDanovy() As Decimal
        Get
            Return CDec(EvaluateAlias("OpravkyPlusZostatokDanovy"))
        End Get
    End Property

    ''' <summary>
    ''' Same pattern on the accounting side: OpravkyUctovne plus ZostatokUctovny.
    ''' </summary>
    <PersistentAlias("OpravkyUctovne+ZostatokUctovny"), ShowInGrid(InGrid.Pouzivatel)>
    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "OpravkyPlusZostatokUctovny", "OU+ZU")>
    Public ReadOnly Property OpravkyPlusZostatokUctovny() As Decimal
        Get
            Return CDec(EvaluateAlias("OpravkyPlusZostatokUctovny"))
        End Get
    End Property


    <DXDisplayName(GetType(tOdpisRocnyMajetok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Without a card the text is an empty string, a space and the year, so it starts with
            ' a space.
            Return If(Karta Is Nothing, "", Karta.EvidCislo.ToString) & " " & Rok.ToString
        End Get
    End Property

    ''' <summary>
    ''' Returns the record for Rok-1 if one exists, otherwise the latest record with a smaller Rok,
    ''' otherwise Nothing. For example, with records only for Rok-3 and Rok-2 it returns the Rok-2
    ''' record. SingleOrDefault throws if two records share Rok-1, and a missing Karta raises
    ''' NullReferenceException.
    ''' </summary>
    Public ReadOnly Property PredchadzajuciOdpis() As tOdpisRocnyMajetok
        Get

            Dim odpis = Karta.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(o) o.Rok = Rok - 1).Select(Function(o) o).SingleOrDefault()

            ' An empty collection skips the fallback search and returns Nothing straight away.
            If odpis Is Nothing And Karta.OdpisyRocne.Count > 0 Then
                odpis = Karta.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(o) o.Rok < Rok).OrderBy(Function(x) x.Rok).LastOrDefault()
            End If
            Return odpis
        End Get
    End Property

    ''' <summary>
    ''' Starts from PredchadzajuciOdpis, but if that record is missing or has zero OpravkyDanove it
    ''' is replaced by the latest earlier year with positive OpravkyDanove or positive
    ''' NeuplatnenyOdpisDanovy. For example, if Rok-1 has zero on both and Rok-2 has
    ''' NeuplatnenyOdpisDanovy 50, Rok-2 is returned. The replacement happens even when the search
    ''' finds nothing, so the result can be Nothing although a Rok-1 record exists.
    ''' </summary>
    Public ReadOnly Property PredchadzajuciOdpisDanovy() As tOdpisRocnyMajetok
        Get
            Dim odpis = PredchadzajuciOdpis
            If odpis Is Nothing OrElse odpis.OpravkyDanove = 0 Then
                odpis = Karta.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(o) o.Rok < Rok And (o.OpravkyDanove > 0 Or o.NeuplatnenyOdpisDanovy > 0)).OrderBy(Function(x) x.Rok).LastOrDefault()
            End If
            Return odpis
        End Get
    End Property
    ''' <summary>
    ''' Accounting counterpart of PredchadzajuciOdpisDanovy: only positive OpravkyUctovne qualifies
    ''' a year, and NeuplatnenyOdpisUctovny is not considered. A failed search likewise returns
    ''' Nothing instead of the zero-valued predecessor.
    ''' </summary>
    Public ReadOnly Property PredchadzajuciOdpisUctovny() As tOdpisRocnyMajetok
        Get
            Dim odpis = PredchadzajuciOdpis
            If odpis Is Nothing OrElse odpis.OpravkyUctovne = 0 Then
                odpis = Karta.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(o) o.Rok < Rok And o.OpravkyUctovne > 0).OrderBy(Function(x) x.Rok).LastOrDefault()
            End If
            Return odpis
        End Get
    End Property
    ''' <summary>
    ''' True only when every monthly record of the same year is locked. All returns True on an empty
    ''' sequence, so a year with no monthly records counts as locked.
    ''' </summary>
    Public ReadOnly Property ZamknutyUctovny As Boolean
        Get
            Return Karta.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Where(Function(o) o.Rok = Rok).All(Function(x) x.ZamknutyUctovny)
        End Get
    End Property
End Class

''' <summary>
''' Plain in-memory holder pairing a month number with tax and accounting amounts; it is the element
''' type of OdpisyPodlaPohybov.
''' </summary>
Public Class OdpisRocnyPodlaPohybu
    Public Property Mesiac As Integer
    Public Property OdpisDanovy As Decimal
    Public Property OdpisUctovny As Decimal

End Class

Public Class tOstatnyMajetokValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Calls the base Init before registering this rule, with this validator as its owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCislo, Me)
    End Sub

    ''' <summary>
    ''' PropertyName ties this rule's errors to the EvidCislo field.
    ''' </summary>
    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "EvidCislo"
        End Sub
        ''' <summary>
        ''' Validacia calls this at the start of every run, so each check begins at Critical
        ''' severity.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Casts the object to tOstatnyMajetok, which throws InvalidCastException for any other
        ''' type. It returns False with Sprava set at the first failing check.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            With CType(BussinessObjekt, tOstatnyMajetok)
                ' The zero check runs first, so an unfilled number is reported as missing rather
                ' than as a duplicate of other unfilled records.
                If .EvidCislo = 0 Then
                    Sprava = "Evidenčné číslo musí byť zadané"
                    Return False
                End If
                ' Compares the object's EvidCislo column with other stored records; the extra
                ' arguments are passed as Nothing and False.
                If Not BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tOstatnyMajetok.EvidCislo), Nothing, False, Nothing) Then
                    Sprava = "Duplicitné evidenčné číslo"
                    Return False
                End If
            End With
            ' Reached only when the number is non-zero and not a duplicate.
            Return True
        End Function
    End Class
End Class
