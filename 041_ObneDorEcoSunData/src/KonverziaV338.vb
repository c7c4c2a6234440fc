' Runs one data conversion over the pressure-equipment groups (DruhVtz = Tlakové). The registered
' rule's Konvertuj calls PrepisHodnotuSkupinaTlakove, which loads those groups through one unit of
' work and acts on each group code. For A/a and B/e it rewrites the interval of the "Vonkajšia
' prehliadka" inspection definitions and shifts the deadlines of open inspections of that kind. It
' renames A/a, A/b, B/e and B/f, and recodes B/e to B/e1. Both helper subs receive that same unit
' of work, and every changed object is saved with SaveAndCommit as soon as it is modified.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class KonverziaV338
    Inherits KonverzBase

#Region " Konstruktor "

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

#End Region

#Region " Inicializacia "

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        ' The rule is added only while Pravidla is still empty, so calling InicializaciaPravidiel
        ' again does not register it twice.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

#End Region

#Region " Pravidlá konverzie "

    ''' <summary>
    ''' Validacia returns True without any check, so the rule's outcome rests on Konvertuj, which
    ''' reports success exactly when PrepisHodnotuSkupinaTlakove returns True.
    ''' </summary>
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function


        Public Overrides Function Konvertuj() As Boolean

            Dim vysledok As Boolean = False

            If PrepisHodnotuSkupinaTlakove(oAplikaciaData) Then
                vysledok = True
            End If

            Return vysledok

        End Function

    End Class

#End Region

    Public Shared Function PrepisHodnotuSkupinaTlakove(lAplikaciaData As AplikaciaData) As Boolean

        Dim result As Boolean = False

        ' The unit-of-work class comes from SpolocneAppData.TypUow and is built with
        ' lAplikaciaData as its only constructor argument. That type must accept this argument and
        ' convert to UnitOfWorkEcoSun, or this line throws.
        Dim uow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)
        Dim nazov As String
        Dim kod As String

        Dim kolSkupinaVtz As New XPCollectionSun(Of tSkupinaVtz)(uow, CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Tlakové))
        Dim pom As Integer = 0
        Dim objectChanged As Boolean = False
        For Each vtz As tSkupinaVtz In kolSkupinaVtz
            kod = vtz.SkupinaKod
            nazov = vtz.SkupinaNazov
            ' Group codes not listed below are left unchanged.
            Select Case kod
                Case "A/a"
                    'Zmena intervalu a terminu prehliadky
                    PrepisDefiniciePrehliadky(uow, "A/a", "Vonkajšia prehliadka", 6)
                    ' Moves each open deadline forward by 3 months. The group keeps code A/a, so
                    ' every rerun of this conversion shifts these deadlines again, while the
                    ' interval rewrite above changes nothing the second time.
                    PrepisTerminPrehliadky(uow, "A/a", "Vonkajšia prehliadka", 3)
                    vtz.SkupinaNazov = "vykurované alebo inak vyhrievané technické zariadenie s rizikom prehriatia určené na výrobu pary alebo na ohrev kvapalín, ktorých teplota je vyššia ako bod varu pri tlaku 0,05 MPa, parný kotol (trieda 1 - IV)"
                    vtz.SaveAndCommit()
                Case "A/b"
                    vtz.SkupinaNazov = "tlaková nádoba stabilná, ktorá obsahuje/neobsahuje nebezpečné plyny, pary alebo kvapaliny"
                    vtz.SaveAndCommit()
                Case "B/e"
                    'Zmena intervalu a terminu prehliadky
                    PrepisDefiniciePrehliadky(uow, "B/e", "Vonkajšia prehliadka", 12)
                    ' Both helper queries select by the group code stored in the database, so they
                    ' must run while this group is still B/e. Once the code below becomes B/e1
                    ' they would match nothing, and on a rerun this Case is no longer reached for
                    ' the group.
                    PrepisTerminPrehliadky(uow, "B/e", "Vonkajšia prehliadka", 6)
                    'Zmena skupina a nazov
                    vtz.SkupinaKod = "B/e1"
                    vtz.SkupinaNazov = "potrubné vedenie na rozvod nebezpečnej kvapaliny s najvyšším dovoleným tlakom nad 0,05 MPa do 1 MPa, ktorého súčin najväčšieho dovoleného tlaku v MPa a menovitej svetlosti potrubia DN je 200 (2 000) a väčší"
                    vtz.SaveAndCommit()
                Case "B/f"
                    vtz.SkupinaNazov = "bezpečnostné príslušenstvo, ktoré chráni techn. zariadenie tlakové pred prekročením najvyššieho prac. tlaku, zabezpečuje sledovanie a dodržiavanie pracovnej teploty, úrovne hladiny a je určené na automatickú prevádzku parného a kvapalinového kotla"
                    vtz.SaveAndCommit()
            End Select
        Next

        Return result

    End Function

    Public Shared Sub PrepisDefiniciePrehliadky(uow As UnitOfWorkEcoSun, skupinaKod As String, druhPrehliadky As String, novyInterval As Integer)
        Dim kolDefiniciePrehliadky As New XPCollectionSun(Of tDefiniciaPrehliadky)(uow, CriteriaOperator.Parse("ZariadenieTlakove.DruhVtz = ? AND ZariadenieTlakove.Skupina.SkupinaKod = ? AND Definicia.DruhPrehliadky.Nazov = ?", EnumDruhVTZ.Tlakové, skupinaKod, druhPrehliadky))
        For Each definicaPrehliadky As tDefiniciaPrehliadky In kolDefiniciePrehliadky
            ' Only definitions whose interval differs are saved, so a repeated run writes nothing
            ' here.
            If Not definicaPrehliadky.Interval = novyInterval Then
                definicaPrehliadky.Interval = novyInterval
                definicaPrehliadky.SaveAndCommit()
            End If
        Next
    End Sub

    Public Shared Sub PrepisTerminPrehliadky(uow As UnitOfWorkEcoSun, skupinaKod As String, druhPrehliadky As String, posunMesiac As Integer)
        ' Only unfinished inspections are selected: a Dokoncene of NULL and a Dokoncene of 0 both
        ' count as open.
        Dim kolPrehliadka As New XPCollectionSun(Of tPrehliadka)(uow, CriteriaOperator.Parse("DruhVtz = ? AND (Dokoncene IS NULL Or Dokoncene = 0) AND ZariadenieTlakove.Skupina.SkupinaKod = ? AND DruhPrehliadky.Nazov = ?", EnumDruhVTZ.Tlakové, skupinaKod, druhPrehliadky))
        For Each prehliadka As tPrehliadka In kolPrehliadka
            ' AddMonths keeps the day of the month where it can and otherwise uses the month's
            ' last day, so a deadline on the 31st moved by 3 months into a 30-day month lands on
            ' the 30th.
            prehliadka.Termin = prehliadka.Termin.AddMonths(posunMesiac)
            prehliadka.SaveAndCommit()
        Next
    End Sub

End Class
