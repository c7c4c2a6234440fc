' Holds the validation rules for accounting journal documents and their items, and the persistent
' template entity for such documents. Each validator's Init registers rule objects with
' PridajPravidlo. Each rule's Validacia first resets its message and severity with
' NastavDefaultChybu, may then change Sprava or TypChyby, and returns False to report the problem.
' The template class keeps its items in aggregated collections and, while saving, sums their debit
' and credit sides into MaDat and Dal; Rozdiel is the persistent alias MaDat-Dal. The template's
' constructor binds its own validator, and tDennikValidator adds item-level rules on top of those
' in tDennikBaseValidator.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

''' <summary>
''' Validator for document headers cast to tDennikDoklad: it registers the number, kind and balance
''' rules nested below.
''' </summary>
Public Class tDennikDokladValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCisloDokladu, Me)
        PridajPravidlo(New ValidaciaDruhDokladu, Me)
        PridajPravidlo(New ValidaciaRozdiel, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Rule for the header's document kind. PropertyName keeps its trailing "!" as written.
    ''' </summary>
    Public Class ValidaciaDruhDokladu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DruhDokladu!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh dokladu musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Documents that have no items, or whose debit and credit totals are both zero, pass
        ''' without any kind check. Otherwise a missing kind fails as Critical. A kind whose Druh is
        ''' empty fails only as a Warning, with its own message.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Sprava and TypChyby live on the rule instance, so they are reset first; otherwise
            ' the warning text set below would stay on the rule for the next call.
            NastavDefaultChybu()

            Dim l_Doklad As tDennikDoklad = DirectCast(BussinessObjekt, tDennikDoklad)

            If l_Doklad.Polozky.Count = 0 Then Return True
            ' Both totals must be zero to skip: MaDat=0 and Dal=0 passes here, while MaDat=100 and
            ' Dal=0 goes on to the kind checks. `And` evaluates both operands.
            If l_Doklad.MaDat = 0 And l_Doklad.Dal = 0 Then Return True
            If l_Doklad.DruhDokladu Is Nothing Then Return False
            ' Len returns 0 for a Nothing string as well as for "", so both cases take the warning
            ' branch.
            If Len(l_Doklad.DruhDokladu.Druh) = 0 Then
                Sprava = "Druh dokladu musí mať v poli Druh hodnotu"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If

        End Function

    End Class

    ''' <summary>
    ''' Rule for the document number. It uses the same empty-document guards as the kind rule and
    ''' treats a CisloDokladu of 0 as not entered.
    ''' </summary>
    Public Class ValidaciaCisloDokladu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "CisloDokladu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Číslo dokladu musí byť zadané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim l_Doklad As tDennikDoklad = DirectCast(BussinessObjekt, tDennikDoklad)
            If l_Doklad.Polozky.Count = 0 Then Return True
            If l_Doklad.MaDat = 0 And l_Doklad.Dal = 0 Then Return True
            If l_Doklad.CisloDokladu = 0 Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If

        End Function

    End Class


    Public Class ValidaciaRozdiel
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Rozdiel"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Strany MD a DL musia byť vyrovnané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        ''' <summary>
        ''' Fails as a Warning when the sides differ by more than 0.01 in either direction. For
        ''' example, MaDat 100.00 and Dal 99.995 gives Rozdiel 0.005 and passes, while Dal 99.98
        ''' gives 0.02 and fails. No empty-document guard is needed, because an empty document has
        ''' Rozdiel 0.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim l_Doklad As tDennikDoklad = DirectCast(BussinessObjekt, tDennikDoklad)
            If Math.Abs(l_Doklad.Rozdiel) > 0.01 Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

End Class

''' <summary>
''' Persistent template for an accounting document. It holds template items and VAT items, header
''' fields copied into documents built from it, and debit and credit totals recalculated from its
''' items.
''' </summary>
<Aplikacia(eAplikaciaTyp.Eurofin), TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), NazovTabulky("Šablóna účt.dokladu", "Šablóny účt.dokladov"), ZachovatPriCisteni(eZachovat.Data)>
Public Class tDennikDokladSablona
    Inherits XpoEcoSunObdobie
    Public Const STR_Davka = "Dávka"


    ''' <summary>
    ''' Callback run after each recalculation in Prepocet so a bound form can refresh.
    ''' FormFunctionsRelease sets it back to Nothing.
    ''' </summary>
    Public FuncAktualizujUI As Func(Of Boolean) = Nothing
    <NonPersistent()>
    Public OkamzityPrepocet As Boolean = True

    <NonPersistent()>
    Public Shared EditForm As Type

    Private _popisSablony As String

    <NonPersistent()>
    Public Property AktualnaPolozka As tDennikSablona

    ''' <summary>
    ''' Each construction registers a new tDennikDokladSablonaValidator through ValidatorGlobal and
    ''' binds the returned validator to this object.
    ''' </summary>
    Public Sub New(Session As UnitOfWorkEcoSun)
        MyBase.New(Session)
        Dim l_Validator = ValidatorGlobal.PridajValidator(New tDennikDokladSablonaValidator)
        InitValidator(l_Validator)
    End Sub

    ''' <summary>
    ''' Aggregated makes the items part of this object in XPO, so they are removed with the
    ''' template. The association name must match the one on tDennikSablona's side.
    ''' </summary>
    <Aggregated(), Association("denniksab-dokladsab", GetType(tDennikSablona))>
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            Return GetCollection("Polozky")
        End Get
    End Property

    <Aggregated(),
        Association("DennikDokladSab-DphPolozkaSab", GetType(tDphNedanova))>
    Public Overridable ReadOnly Property DphPolozky As XPCollectionSun
        Get
            Return GetCollection("DphPolozky")
        End Get
    End Property

    ''' <summary>
    ''' Size(100) limits the stored column to 100 characters.
    ''' </summary>
    <Size(100)>
    Public Property PopisSablony As String
        Get
            Return _popisSablony
        End Get
        Set(value As String)
            ' SetPropertyValue updates the field only when the value changes and raises change
            ' notification, which reaches OnChanged.
            SetPropertyValue("PopisSablony", _popisSablony, value)
        End Set
    End Property

    Private _den As Integer
    <DXDisplayName(GetType(tDennikDoklad), "EcoSunDataRes", NameOf(Den), "Deň v mesiaci")>
    Public Property Den As Integer
        Get
            Return _den
        End Get
        Set(Value As Integer)
            SetPropertyValue("Den", _den, Value)
        End Set
    End Property

    Private _druhDokladu As tDruhUctDokladu
    ''' <summary>
    ''' Persistent fixes the column name as DruhDokladu, and Indexed asks XPO to create a database
    ''' index on it.
    ''' </summary>
    <DXDisplayName(GetType(tDennikDoklad), "EcoSunDataRes", NameOf(DruhDokladu), "Druh dokladu"),
        Indexed(),
        Persistent("DruhDokladu")>
    Public Property DruhDokladu As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(Value As tDruhUctDokladu)
            SetPropertyValue("DruhDokladu", _druhDokladu, Value)
        End Set
    End Property

    Private _agenda As eDennikAgenda
    Public Property Agenda As eDennikAgenda
        Get
            Return _agenda
        End Get
        Set(Value As eDennikAgenda)
            SetPropertyValue("Agenda", _agenda, Value)
        End Set
    End Property

    Private _Modul As eDennikModul
    Public Property Modul As eDennikModul
        Get
            Return _Modul
        End Get
        Set(Value As eDennikModul)
            SetPropertyValue("Modul", _Modul, Value)
        End Set
    End Property

    Private _MaDat As Decimal
    Public Property MaDat As Decimal
        Get
            Return _MaDat
        End Get
        Set(value As Decimal)
            SetPropertyValue("MaDat", _MaDat, value)
        End Set
    End Property

    Private _Dal As Decimal
    Public Property Dal As Decimal
        Get
            Return _Dal
        End Get
        Set(value As Decimal)
            SetPropertyValue("Dal", _Dal, value)
        End Set
    End Property

    ''' <summary>
    ''' PersistentAlias lets MaDat-Dal be used in XPO criteria and sorting. EvaluateAlias computes
    ''' the same expression in memory, so MaDat 150 and Dal 120 give Rozdiel 30.
    ''' </summary>
    <PersistentAlias("MaDat-Dal"), DXDisplayName(GetType(tDennikDoklad), "EcoSunDataRes", NameOf(Rozdiel), "Rozdiel")>
    Public ReadOnly Property Rozdiel As Decimal
        Get
            Return EvaluateAlias(NameOf(Rozdiel))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{PopisSablony}"
        End Get
    End Property


    ''' <summary>
    ''' BolPrepocetZEditFormSave works as a one-shot flag. When it is set, this call only clears it
    ''' and skips both the totals and the UI callback, so the next call recalculates normally.
    ''' </summary>
    Public Overrides Sub Prepocet()
        If BolPrepocetZEditFormSave Then
            BolPrepocetZEditFormSave = False
            Exit Sub
        End If
        Sumcen()
        If FuncAktualizujUI IsNot Nothing Then FuncAktualizujUI.Invoke()
    End Sub

    ''' <summary>
    ''' Both totals are reset and then rebuilt from every item, so repeated calls never
    ''' double-count. For items (100,0), (0,60) and (0,40) the result is MaDat 100 and Dal 100,
    ''' hence Rozdiel 0. An empty Polozky leaves both at 0. Each item is enumerated as tDennikBase.
    ''' </summary>
    Public Sub Sumcen()
        MaDat = 0
        Dal = 0
        For Each item As tDennikBase In Polozky
            MaDat += item.MaDat
            Dal += item.Dal
        Next

    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' Returns the first item in collection order, or Nothing when there are no items.
    ''' </summary>
    Public ReadOnly Property PrvaPolozka As tDennikSablona
        Get
            If Polozky.Count > 0 Then
                Return Polozky(0)
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' When application logic is switched off, only the base save logic runs. Otherwise the base
    ''' runs first. A template that is not deleted then takes its ObdobieMesiac from the first item,
    ''' or 0 when it has none. Totals are recalculated last, so the saved MaDat and Dal match the
    ''' items, unless Prepocet's one-shot flag skips that pass.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        MyBase.OnSaving()
        If Not IsDeleted Then
            ObdobieMesiac = If(PrvaPolozka IsNot Nothing, PrvaPolozka.ObdobieMesiac, 0)
        End If
        Prepocet()
    End Sub

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Exit Sub

    End Sub

    ''' <summary>
    ''' Runs on changes to linked collections. Only when an object of exactly type tDennikSablona
    ''' (not a subclass) is added, it sets that item's Polozka to the highest Polozka found in
    ''' Polozky, or 0 when Polozky is empty. For example, items numbered 1, 4 and 2 give the new
    ''' item 4.
    ''' </summary>
    Private Sub tDennikDoklad_ZmenaZretazenejKolekcie(sender As Object, e As XPCollectionChangedEventArgs) Handles MyBase.ZmenaZretazenejKolekcie
        If AplikacnaLogikaVypnuta Then Exit Sub
        Dim typpol = e.ChangedObject.GetType()
        If e.ChangedObject.GetType Is GetType(tDennikSablona) And
                e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
            ' The untyped Polozky is wrapped in a typed XPCollection so LINQ Max can read Polozka
            ' directly.
            Dim l_Col = New XPCollection(Of tDennikSablona)(Polozky)
            Dim qwer = If(Polozky.Count = 0, 0, l_Col.Max(Function(x) x.Polozka))
            CType(e.ChangedObject, tDennikSablona).Polozka = qwer

        End If

    End Sub

    Public Overrides Sub FormFunctionsRelease()
        MyBase.FormFunctionsRelease()
        FuncAktualizujUI = Nothing
    End Sub
End Class

''' <summary>
''' Validator for journal items (tDennikBase and its subclasses). It registers date, account,
''' document kind, HS and delete rules.
''' </summary>
Public Class tDennikBaseValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatum, Me)
        PridajPravidlo(New ValidaciaUcet, Me)
        PridajPravidlo(New ValidaciaDruhDokladu, Me)
        PridajPravidlo(New ValidaciaHS, Me)
        PridajPravidlo(New ValidaciaDeleteDokladu, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function


    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Datum"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Template items (tDennikSablona) always pass. An unset Datum fails as Critical. Outside
        ''' edit mode nothing more is checked. In edit mode the date must fall in the application's
        ''' accounting year. For a tDennik, every item of its parent document must also fall in the
        ''' same period as this item.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            If TypeOf BussinessObjekt Is tDennikSablona Then Return True
            Dim l_Doklad As tDennikBase = DirectCast(BussinessObjekt, tDennikBase)

            ' Comparing a Date with Nothing compares it with the default Date value, so an
            ' unassigned Datum fails here.
            If l_Doklad.Datum = Nothing Then Return False
            If l_Doklad.EditMod = False Then Return True

            ' A calendar year is checked only by year number. For a non-calendar year,
            ' ObsahujeDatum decides, and the message shows the year's start and end dates.
            If l_Doklad.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then

                If l_Doklad.Datum.Year <> CType(l_Doklad.Uow.AplikaciaData.ROT.AppRok.Rok, Int32) Then
                    Sprava = "Rok dátumu musí byť zhodný s rokom nastaveného obdobia"
                    Return False
                End If
            Else
                If Not l_Doklad.Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(l_Doklad.Datum) Then
                    Sprava = $"Dátum musí byť v rozsahu {l_Doklad.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok:d} - {l_Doklad.Uow.AplikaciaData.ROT.AppRok.RokuKoniec:d}"
                    Return False
                End If
            End If
            If TypeOf l_Doklad Is tDennik Then
                Dim polDoklad = DirectCast(BussinessObjekt, tDennik)
                ' Items are read late-bound as Object, so jedna.Datum is resolved at run time and
                ' each item must expose a Datum member.
                For Each jedna As Object In polDoklad.DennikDoklad.Polozky

                    ' The condition tests the document being validated, not the item. For a Banka
                    ' document every iteration continues, so no period match is checked at all.
                    If polDoklad.Agenda = eDennikAgenda.Banka Then Continue For

                    If l_Doklad.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then

                        ' In a calendar year only month numbers are compared: this item's month 3
                        ' against a sibling's month 4 fails.
                        If polDoklad.Datum.Month <> jedna.Datum.Month Then
                            Sprava = "Všetky položky dokladu musia mať rovnaké obdobie"
                            Return False
                        End If
                    Else

                        Dim pom1 As Integer
                        Dim pom2 As Integer

                        ' In a non-calendar year, both dates must map to a period through
                        ' TryObdobieZDatumu and the periods must be equal. If either date maps to
                        ' no period, the rule fails with the same message.
                        If l_Doklad.Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(polDoklad.Datum, pom1) AndAlso l_Doklad.Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(jedna.Datum, pom2) Then
                            If pom1 = pom2 Then Continue For
                        End If
                        Sprava = "Všetky položky dokladu musia mať rovnaké obdobie"
                        Return False

                    End If
                Next
            End If

            Return True
        End Function

    End Class

    Public Class ValidaciaUcet
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Ucet!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Účet musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Passes only when an account is set; a missing account fails with the Critical default.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim l_Doklad As tDennikBase = DirectCast(BussinessObjekt, tDennikBase)

            If l_Doklad.Ucet Is Nothing Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class


    Public Class ValidaciaDruhDokladu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DruhDokladu!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh dokladu musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim l_Doklad As tDennikBase = DirectCast(BussinessObjekt, tDennikBase)

            If l_Doklad.DruhDokladu Is Nothing Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

    ''' <summary>
    ''' The default message is set once in the constructor, and NastavDefaultChybu resets only the
    ''' severity. Each failing branch therefore sets its own message.
    ''' </summary>
    Public Class ValidaciaHS
        Inherits ValidacnePravidlo

        Public Sub New()
            Sprava = "HS musí byť zadané"
            PropertyName = "HS!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim l_Doklad As tDennikBase = DirectCast(BussinessObjekt, tDennikBase)


            ' Checked only when the account tracks HS and no HS is chosen. With no account,
            ' Ucet?.SledovatHS yields Nothing, the condition is false, and the rule passes,
            ' leaving the missing account to ValidaciaUcet.
            If l_Doklad.Ucet?.SledovatHS = True AndAlso l_Doklad.HS Is Nothing Then
                ' The global VyzadovatHS setting selects the severity: Critical when HS is
                ' required, otherwise a Warning with softer text. Both branches return False.
                If l_Doklad.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu.VyzadovatHS Then
                    Sprava = "HS musí byť zadané"
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                Else
                    Sprava = "HS by malo byť zadané"
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Return False
                End If
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

    Public Class ValidaciaDeleteDokladu
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_Doklad"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Any failure from the base ValidaciaDelete check is returned as is. Otherwise the rule
        ''' passes, whether or not the object is a tDennik.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim l_Rodic = MyBase.Validacia(BussinessObjekt)
            If l_Rodic = False Then Return False

            Dim l_Doklad As tDennik = TryCast(BussinessObjekt, tDennik)
            If l_Doklad Is Nothing Then Return True

            Return True
        End Function

    End Class

End Class

''' <summary>
''' Adds item-level rules for tDennik to those inherited from tDennikBaseValidator. MyBase.Init runs
''' first, so the base rules are registered before these.
''' </summary>
Public Class tDennikValidator
    Inherits tDennikBaseValidator

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaDeleteDoklad, Me)
        PridajPravidlo(New ValidaciaOrganizacia, Me)
    End Sub

    Public Class ValidaciaOrganizacia
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Organizacia!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Organizácia_musí_byť_zadaná
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Fails only for an item of type Predpis with no organization, posted to an account with
        ''' Saldo set, that has no Saldo link and an empty Zaznam. Every other combination passes,
        ''' and the severity is cleared to None.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim l_Doklad As tDennik = DirectCast(BussinessObjekt, tDennik)

            ' AndAlso keeps Ucet.Saldo from being read when no account is set.
            Dim l_SaldokontnyUcet As Boolean = l_Doklad.Ucet IsNot Nothing AndAlso l_Doklad.Ucet.Saldo

            If l_Doklad.TypNorritec = eSaldoPolTyp.Predpis Then
                If l_Doklad.Organizacia Is Nothing Then
                    If l_SaldokontnyUcet AndAlso l_Doklad.Saldo Is Nothing AndAlso l_Doklad.Zaznam.IsEmpty Then

                        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                        Sprava = "Účet je saldokontný, organizácia musí byť vyplnená"
                        Return False
                    End If
                End If
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit

        Public Sub New()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Objects that are not tDennik pass. Only agendas other than Banka, Pokladna, OASIS and
        ''' Majetok go through the saldo check, and only when ValidujSaldo is set.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            If TypeOf BussinessObjekt IsNot tDennik Then Return True
            Dim l_Doklad As tDennik = DirectCast(BussinessObjekt, tDennik)


            Dim l_SaldokontnyUcet As Boolean = l_Doklad.Ucet IsNot Nothing AndAlso l_Doklad.Ucet.Saldo
            If Not (l_Doklad.Agenda = eDennikAgenda.Banka Or l_Doklad.Agenda = eDennikAgenda.Pokladna Or l_Doklad.Agenda = eDennikAgenda.OASIS Or l_Doklad.Agenda = eDennikAgenda.Majetok) Then
                If l_Doklad.ValidujSaldo Then
                    ' The condition matches ValidaciaOrganizacia: an account with Saldo set, with
                    ' no Saldo link and an empty Zaznam. Here it fails with the norritec message.
                    If l_SaldokontnyUcet AndAlso l_Doklad.Saldo Is Nothing AndAlso l_Doklad.Zaznam.IsEmpty Then
                        Sprava = "Účet je saldokontný, doklad musí byť zapísaný do norritec"
                        Return False
                    End If
                End If
            End If



            If (l_Doklad.Agenda = eDennikAgenda.Banka Or l_Doklad.Agenda = eDennikAgenda.Pokladna Or l_Doklad.Agenda = eDennikAgenda.OASIS) AndAlso l_Doklad.AplikaciaDataEcoSun.Nastavenia.GlobalPu.DovolitOpravuGenerovanych = False And l_Doklad.NekontrolovatCiBolGenerovany = False Then
                Sprava = $"Záznam bol generovaný z agendy {EnumHelper.GetDescription(l_Doklad.Agenda, True)}, oprava nie je možná"
            End If

            Return True
        End Function

    End Class

    Public Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub


        ''' <summary>
        ''' Refuses to delete an item generated from the Banka, Pokladna or OASIS agendas. This
        ''' applies unless the global DovolitOpravuGenerovanych setting is True or the item's
        ''' NekontrolovatCiBolGenerovany flag is set; the message names the source agenda's
        ''' description. Non-tDennik objects pass.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            If TypeOf BussinessObjekt IsNot tDennik Then Return True
            Dim l_Doklad As tDennik = DirectCast(BussinessObjekt, tDennik)

            If (l_Doklad.Agenda = eDennikAgenda.Banka Or l_Doklad.Agenda = eDennikAgenda.Pokladna Or l_Doklad.Agenda = eDennikAgenda.OASIS) AndAlso l_Doklad.AplikaciaDataEcoSun.Nastavenia.GlobalPu.DovolitOpravuGenerovanych = False And l_Doklad.NekontrolovatCiBolGenerovany = False Then
                Sprava = $"Záznam bol generovaný z agendy {EnumHelper.GetDescription(l_Doklad.Agenda, True)}, výmaz je možný len cez funkciu ""Zrušiť označené doklady"""
                Return False
            End If


            Return True
        End Function

    End Class
End Class

''' <summary>
''' Validator bound by tDennikDokladSablona's constructor; it registers the day rule only.
''' </summary>
Public Class tDennikDokladSablonaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDen, Me)

    End Sub

    Public Class ValidaciaDen
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Den"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Deň musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim l_Sablona As tDennikDokladSablona = DirectCast(BussinessObjekt, tDennikDokladSablona)
            Return True
        End Function

    End Class

End Class
