' Persistent business object for one control VAT statement covering a monthly or quarterly period,
' stored through the XPO unit of work it is constructed with. Changes to the period type, month or
' quarter are handled in OnChanged and MesiacKvartal, which rewrite the other period fields (year,
' start and end date, description) so they stay consistent with each other. Related records are
' looked up lazily through the same unit of work and cached in private fields: the VAT return that
' points to this statement, and the statement that ends the day before this one starts. Deleting
' removes linked XML records first and skips the usual reference search, and a private helper
' builds the ledger entry and its charge item for the period.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.data
Imports System.ComponentModel
Imports ObneDor.Fw.Win

''' <inheritdoc />
''' <summary>
''' Kontrolný(súhrnný) daňový výkaz
''' </summary>
<Aplikacia(eAplikaciaTyp.Modul8)>
<NazovTabulky("Kontrolný výkaz", "Kontrolné výkazy")>
Public Class tKontrolnyVykaz : Inherits XpoEcoSunRocna

#Region " Attributes "

    ''' <summary>
    ''' Shared by every instance and marked non-persistent, so it is never stored in the database.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

#End Region

    ''' <summary>
    ''' Each new instance registers a tKontrolnyVykazValidator in the global validator list and
    ''' attaches it to itself, then disables reference checking on delete.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tKontrolnyVykazValidator())
        InitValidator(validator)
        ' Works with PodporujeDeleteBezVyhladaniaReferencii returning True, so deleting a
        ' statement does not search for objects that still reference it.
        NekontrolujReferenciePriDelete = True
    End Sub

    Private _popis As String
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property
#Region "Logické položky"

    ''' <summary>
    ''' Always empty, so this object contributes no text to the log.
    ''' </summary>
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

    Public Overrides ReadOnly Property PodporujeDeleteBezVyhladaniaReferencii As Boolean
        Get
            Return True
        End Get
    End Property


#Region "Fakturačne položky"


#End Region

#Region "Dane"

    Private _Definicia As tKontrolnyDefiniciaVykaz
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia As tKontrolnyDefiniciaVykaz
        Get
            Return _Definicia
        End Get
        Set(value As tKontrolnyDefiniciaVykaz)
            SetPropertyValue(Of tKontrolnyDefiniciaVykaz)("Definicia", _Definicia, value)
        End Set
    End Property

    Private _Mesiac As Integer
    Public Property Mesiac As Integer
        Get
            Return _Mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _Mesiac, value)
        End Set
    End Property

    Private _Kvartal As Integer
    Public Property Kvartal As Integer
        Get
            Return _Kvartal
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Kvartal", _Kvartal, value)
        End Set
    End Property

    Private _Rok As Integer
    Public Property Rok As Integer
        Get
            Return _Rok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Rok", _Rok, value)
        End Set
    End Property

    Private _datumOd As DateTime
    ''' <summary>
    ''' Dátum od
    ''' </summary>
    ''' <returns></returns>
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "DatumOd", "DatumOd")>
    Public Property DatumOd As DateTime
        Get
            Return _datumOd
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DatumOd", _datumOd, value)
        End Set
    End Property

    Private _datumDo As DateTime
    ''' <summary>
    ''' Dátum do
    ''' </summary>
    ''' <returns></returns>
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "DatumDo", "DatumDo")>
    Public Property DatumDo As DateTime
        Get
            Return _datumDo
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DatumDo", _datumDo, value)
        End Set
    End Property

    Private _CestaNaUlozenieDanPrehl As String
    ''' <summary>
    ''' Limits the stored path column to 255 characters and keeps the field out of grids.
    ''' </summary>
    <Size(255)>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tDphVykaz), "EcoSunDataRes", "CestaNaUlozenieDanPrehl", "Cesta na uloženie daňových prehľadov")>
    Public Property CestaNaUlozenieDanPrehl As String
        Get
            Return _CestaNaUlozenieDanPrehl
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CestaNaUlozenieDanPrehl", _CestaNaUlozenieDanPrehl, value)
        End Set
    End Property

    Private _datumDodatocDP As DateTime
    ''' <summary>
    ''' Dátum doplňujúceho DP 
    ''' </summary>
    ''' <returns></returns>
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "DatumDodatocDP", "Dátum DDP")>
    Public Property DatumDodatocDP As DateTime
        Get
            Return _datumDodatocDP
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DatumDodatocDP", _datumDodatocDP, value)
        End Set
    End Property

    Private _TypObdobia As eKontrolnyPlatca
    ''' <summary>
    ''' Kontrolovaný obdobie-mesačné, kvartálne...
    ''' </summary>
    ''' <returns></returns>
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "TypObdobia", "Typ obdobia")>
    Public Property TypObdobia As eKontrolnyPlatca
        Get
            Return _TypObdobia
        End Get
        Set(value As eKontrolnyPlatca)
            SetPropertyValue(Of eKontrolnyPlatca)("TypObdobia", _TypObdobia, value)
        End Set
    End Property

    ''' <summary>
    ''' Potrebný prepočet DPH
    ''' </summary>
    ''' <returns></returns>
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "PotrebnyPrepocet", "Potrebný prepočet")>
    Public ReadOnly Property PotrebnyPrepocet As Boolean
        Get

            ' With no VAT return linked to this statement there is nothing to recalculate, so
            ' False is returned.
            If VykazDPH Is Nothing Then
                Return False
            End If

            Return VykazDPH.PotrebnyPrepocet
        End Get
    End Property

    Private _Uzavrety As Boolean
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "Uzavrety", "Uzavretý")>
    Public Property Uzavrety As Boolean
        Get
            Return _Uzavrety
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Uzavrety", _Uzavrety, value)
        End Set
    End Property

    Private _stavDP As eKontrolnyVykazStav
    Public Property StavDP As eKontrolnyVykazStav
        Get
            Return _stavDP
        End Get
        Set(value As eKontrolnyVykazStav)
            SetPropertyValue(Of eKontrolnyVykazStav)("StavDP", _stavDP, value)
        End Set
    End Property

    Private _VykazDPH As tDphVykaz

    ''' <summary>
    ''' Návrat včazstni DPH, ktorému odpovedá kontrolný výkaz
    ''' </summary>
    ''' <returns></returns>
    ''' <history>
    ''' 26.10.2022   Created
    ''' </history>
    Public ReadOnly Property VykazDPH As tDphVykaz
        Get
            ' Only a found return is cached; while none exists, every read repeats the query for a
            ' tDphVykaz whose VykazKV is this statement.
            If _VykazDPH Is Nothing Then
                _VykazDPH = Uow.FindObject(Of tDphVykaz)(CriteriaOperator.Parse($"{NameOf(tDphVykaz.VykazKV)} = ?", Me))
            End If
            Return _VykazDPH
        End Get
    End Property

    ''' <summary>
    ''' Rows are aggregated, so they are owned by this statement and deleted together with it.
    ''' </summary>
    <Aggregated>
    <Association("KontrolnyVykaz-Riadky", GetType(tKontrolnyVykazRiadok))>
    <DXDisplayName(GetType(tKontrolnyVykaz), "EcoSunDataRes", "Riadky", "Riadky")>
    Public ReadOnly Property Riadky As XPCollectionSun
        Get
            Return CType(GetCollection("Riadky"), XPCollectionSun)
        End Get
    End Property

    Private _saldo As tSaldo
    Public Property Saldo As tSaldo
        Get
            Return _saldo
        End Get
        Set(value As tSaldo)
            SetPropertyValue(Of tSaldo)("Saldo", _saldo, value)
        End Set
    End Property

    Private _Predpis As tSaldoPol
    Public Property Predpis As tSaldoPol
        Get
            Return _Predpis
        End Get
        Set(value As tSaldoPol)
            SetPropertyValue(Of tSaldoPol)("Predpis", _Predpis, value)
        End Set
    End Property

    ''' <summary>
    ''' Remembers a failed lookup so PredchVykaz does not query again. Once set, it stays set for
    ''' this instance even if DatumOd changes later.
    ''' </summary>
    Private NeexistujePredchVykaz As Boolean = False
    Private _PredchVykaz As tKontrolnyVykaz

    Public ReadOnly Property PredchVykaz As tKontrolnyVykaz
        Get
            If NeexistujePredchVykaz Then
                Return Nothing
            End If

            If _PredchVykaz Is Nothing Then
                ' The preceding statement is the one whose DatumDo is exactly one day before this
                ' DatumOd. For example, DatumOd 1.4.2024 matches a statement ending 31.3.2024.
                _PredchVykaz = Uow.FindObject(Of tKontrolnyVykaz)(CriteriaOperator.Parse("DatumDo=?", DatumOd.AddDays(-1)))

                If _PredchVykaz Is Nothing Then
                    NeexistujePredchVykaz = True
                End If

            End If
            Return _PredchVykaz
        End Get
    End Property

#End Region


#Region "Independent Methods"

#End Region


#Region "Overriden methods"


    ''' <summary>
    ''' New statements start as monthly.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
        TypObdobia = eKontrolnyPlatca.Mesačný

    End Sub

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' When application logic is switched off, only the base change handling runs and no period
        ' fields are recalculated.
        If AplikacnaLogikaVypnuta Then Exit Sub

        If propertyName = NameOf(TypObdobia) Then

            ' Switching between monthly and quarterly rebuilds the year, end date, month and
            ' quarter from the current DatumOd.
            MesiacKvartal()

            EndEdit()

        End If

        If propertyName = NameOf(Kvartal) Then

            ' A quarter above zero clears the month and forces the quarterly type, which in turn
            ' runs the TypObdobia branch. A zero quarter leaves the other fields alone.
            If Kvartal > 0 Then
                Mesiac = 0
                TypObdobia = eKontrolnyPlatca.Kvartálny
                If Rok = 0 Then
                    Rok = Now.Year
                End If
                ' The end date is derived from the month of DatumOd, not from the quarter number,
                ' and DatumOd itself is not moved.
                If ((CInt(oldValue) <> CInt(newValue)) And CInt(newValue) > 0) Then

                    ' Each case lands on the last day of the calendar quarter containing DatumOd.
                    ' For example, DatumOd 1.2.2024 falls in the 2, 5, 8, 11 case, so 1.4.2024
                    ' minus one day gives 31.3.2024.
                    Select Case DatumOd.Month

                        Case 1, 4, 7, 10
                            DatumDo = DatumOd.AddMonths(3).AddDays(-1)
                        Case 2, 5, 8, 11
                            DatumDo = DatumOd.AddMonths(2).AddDays(-1)
                        Case 3, 6, 9, 12
                            DatumDo = DatumOd.AddMonths(1).AddDays(-1)
                    End Select
                    Popis = $"Kvartál {Kvartal.ToString}/{Rok.ToString}"
                End If
            End If
            EndEdit()

        End If

        If propertyName = NameOf(Mesiac) Then

            ' A month above zero clears the quarter and forces the monthly type. The year defaults
            ' to the current year when still zero.
            If Mesiac > 0 Then
                Kvartal = 0
                TypObdobia = eKontrolnyPlatca.Mesačný
                If Rok = 0 Then
                    Rok = Now.Year
                End If
                If ((CInt(oldValue) <> CInt(newValue)) And CInt(newValue) > 0) Then

                    ' Months 1 to 11 take the first day of the next month minus one day. For
                    ' example, month 2 in 2024 gives 1.2.2024 to 29.2.2024. December is handled
                    ' separately because month 13 cannot be constructed, and values above 12 set
                    ' no dates.
                    If CInt(newValue) < 12 Then
                        DatumOd = New Date(Rok, CInt(newValue), 1)

                        DatumDo = New Date(Rok, CInt(newValue) + 1, 1).AddDays(-1)
                    Else
                        If CInt(newValue) = 12 Then
                            DatumOd = New Date(Rok, 12, 1)

                            DatumDo = New Date(Rok, 12, 31)
                        End If
                    End If
                    ' The month is padded to two digits, giving for example "Mesiac 02/2024".
                    Popis = $"Mesiac {Mesiac.ToString("D2")}/{Rok.ToString}"
                End If
            End If
            EndEdit()
        End If

        If propertyName = NameOf(DatumOd) Then
            If IsDBNull(DatumOd) Then
                DatumOd = New Date(Now.Year, Now.Month, 1)
            End If
            EndEdit()
        End If
        If propertyName = NameOf(DatumDo) Then
            EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Derives the remaining period fields from DatumOd and TypObdobia. The assignments here raise
    ''' OnChanged again, so the Mesiac and Kvartal branches may rewrite the dates once more.
    ''' </summary>
    Sub MesiacKvartal()
        Rok = DatumOd.Year
        If TypObdobia = eKontrolnyPlatca.Mesačný Then
            ' Monthly case: DatumOd 1.3.2024 gives DatumDo 31.3.2024 and Mesiac 3.
            DatumDo = DatumOd.AddMonths(1).AddDays(-1)
            Mesiac = DatumOd.Month
            Kvartal = 0
        Else
            Mesiac = 0
            Select Case DatumOd.Month

                Case 1, 4, 7, 10
                    DatumDo = DatumOd.AddMonths(3).AddDays(-1)
                Case 2, 5, 8, 11
                    DatumDo = DatumOd.AddMonths(2).AddDays(-1)
                Case 3, 6, 9, 12
                    DatumDo = DatumOd.AddMonths(1).AddDays(-1)
            End Select
            ' The first matching test wins, using the start or end month. For example, DatumOd
            ' 1.5.2024 gets DatumDo 30.6.2024; month 5 and month 6 fail the first test, and
            ' DatumDo month 6 passes the second, so Kvartal is 2.
            If DatumOd.Month = 1 Or DatumDo.Month = 3 Then
                Kvartal = 1
            ElseIf DatumOd.Month = 4 Or DatumDo.Month = 6 Then
                Kvartal = 2
            ElseIf DatumOd.Month = 7 Or DatumDo.Month = 9 Then
                Kvartal = 3
            ElseIf DatumOd.Month = 10 Or DatumDo.Month = 12 Then
                Kvartal = 4
            End If
        End If
    End Sub

    ''' <summary>
    ''' Je použité pri mazaní.
    ''' Napr. tKontrolnyVykaz, pri vymazaní táto funkcia vymaže referencie na tForma858 
    ''' </summary>
    ''' <param name="theObject"></param>
    ''' <param name="member"></param>
    ''' <returns></returns>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object


        ' Clears the referencing member on the other object, then turns off that object's own
        ' reference checks before the base class clears the reference. The flag is set through
        ' late binding on Object.
        XPObjectObneDor.ClearMemberValue(theObject, member)

        theObject.KontrolovatReferencie = False


        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    '''   1. vytvorenie, aktualizácia Saldo
    ''' </summary>
    Private Sub VytvorAktualizujSaldo()

        'uloženie Saldo,
        If Saldo Is Nothing Then
            ' The ledger entry and its charge item are created only once and then updated on later
            ' calls. The charge item is linked to the ledger entry at the moment it is created.
            Saldo = New tSaldo(Uow)

        End If

        If Predpis Is Nothing Then
            Predpis = New tSaldoPol(Uow)
            Predpis.Saldo = Saldo
        End If

        ' The counterparty of the ledger entry is the tax office of the own organization, and
        ' payment goes to that office's VAT account.
        Dim Fu As tDanovyUrad = Uow.VlastnaOrganizacia.DanovyUrad

        Saldo.OidZdroj = Oid
        Saldo.Tabulka = Me.GetType.ToString
        Saldo.RokZdroja = AplikaciaDataEcoSun.ROT.AppRok.Rok
        Saldo.Organizacia = Fu
        Saldo.Datum = DatumDo
        ' Payment falls due 26 days after the period end.
        Saldo.DatumSplatnosti = DatumDo.AddDays(26)
        If Mesiac <> 0 Then
            ' Monthly symbols are "1100", then the two-digit month, then the year; month 3 of 2024
            ' gives "1100032024". Quarterly symbols are "11004", then the quarter, then the year;
            ' quarter 2 of 2024 gives "1100422024". The document number is the same digits read as
            ' a Long.
            Saldo.VarSymbol = String.Format("1100{0:D2}{1}", Mesiac, Rok)
        Else
            Saldo.VarSymbol = String.Format("11004{0}{1}", Kvartal, Rok)
        End If
        Saldo.CisloDokladu = CLng(Saldo.VarSymbol)
        Saldo.Dobropis = False
        Saldo.BankovyUcet = Fu.UcetDPH
        Saldo.VlastnyBU = Uow.VlastnaOrganizacia.HlavnyUcet

        Saldo.Zodpovedny = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)


        ' The charge item copies the date and source identification of the ledger entry so both
        ' point back to this statement.
        Predpis.Datum = Saldo.Datum
        Predpis.OidZdroj = Oid
        Predpis.Tabulka = Me.GetType.ToString
        Predpis.RokZdroja = AplikaciaDataEcoSun.ROT.AppRok.Rok

    End Sub

    ''' <summary>
    ''' Year times 100 plus the month, or plus the quarter when no month is set. For example, 2024
    ''' and month 3 give 202403, while 2024 and quarter 2 give 202402.
    ''' </summary>
    Private Function CisloDokladu() As Long
        Dim l As Long = 0
        If Mesiac <> 0 Then

            l = Rok * 100 + Mesiac
        Else
            l = Rok * 100 + Kvartal
        End If

        Return l
    End Function

    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        If AplikacnaLogikaVypnuta Then Exit Sub
    End Sub

    Protected Overrides Sub OnDeleting()
        ' Linked XML records that are not already soft-deleted (GCRecord is null) are deleted
        ' before the base deletion runs. This step runs even when application logic is switched
        ' off.
        Uow.Delete(Of tDphKvXml)(CriteriaOperator.Parse("KontrolnyVykaz.Oid=? and isnull(GCRecord)", Oid))

        MyBase.OnDeleting()
        If AplikacnaLogikaVypnuta Then Exit Sub
    End Sub


#End Region

End Class
