' Defines a persisted XPO record and a validator for absence records. The record holds per-year,
' per-quarter figures tied to a `tPamPracovnyPomer`: bonus amounts, an average, a quarter count,
' an import flag and two text fields. Its nested `FieldsClass` builds typed criteria paths from
' name constants. `tPamNepritomnostValidator` registers six rules on `Init`. Each content rule
' first resets its message and severity to critical through `NastavDefaultChybu`, then inspects
' the `tPamNepritomnost` object and lowers severity to `Default` when it passes.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider

Namespace SelneRix.Data.Pam
''' <summary>
''' Records stored per employment relationship (`PracPomer`), year and quarter, inheriting its
''' valid-from behaviour from `XpoSelneRixPlatnyOd`.
''' </summary>
<NazovTabulky("Priemer na náhradu", "Priemery na náhrady"), TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka), Aplikacia(eAplikaciaTyp.Pam)>
Public Class tPamPriemeryNaNahradu : Inherits XpoSelneRixPlatnyOd
    ''' <summary>
    ''' Shared `Type` slots marked `NonPersistent`, so XPO never maps them to columns.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

#Region "Fields"
    Private _rok As Int32
    ''' <summary>
    ''' `Rok` and `Kvartal` carry `Indexed`, so the database gets indexes for lookups by year and
    ''' quarter.
    ''' </summary>
    <Indexed, ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "Rok", "Rok")> Public Property Rok As Int32
        Get
            Return _rok
        End Get
        Set(ByVal value As Int32)
            ' `SetPropertyValue` stores the value and raises XPO change notification. The string
            ' passed must match the property name, or change tracking reports the wrong member;
            ' the same holds for every setter below.
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    Private _kvartal As Int32
    <Indexed, ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "Kvartal", "Kvartál")> Public Property Kvartal As Int32
        Get
            Return _kvartal
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("Kvartal", _kvartal, value)
        End Set
    End Property

    Private _kvartalnaOdmena As Decimal
    <ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "KvartalnaOdmena", "Kvartálna odmena")> Public Property KvartalnaOdmena As Decimal
        Get
            Return _kvartalnaOdmena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("KvartalnaOdmena", _kvartalnaOdmena, value)
        End Set
    End Property

    Private _priemer As Decimal
    <ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "Priemer", "Priemer")> Public Property Priemer As Decimal
        Get
            Return _priemer
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Priemer", _priemer, value)
        End Set
    End Property

    Private _importovane As Boolean
    <ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "Importovane", "Importované")>
    Public Property Importovane As Boolean
        Get
            Return _importovane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Importovane", _importovane, value)
        End Set
    End Property

    Private _VyplateneZaObdobie As String
    <ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "VyplateneZaObdobie", "Vyplatené za obdobie")> Public Property VyplateneZaObdobie As String
        Get
            Return _VyplateneZaObdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VyplateneZaObdobie", _VyplateneZaObdobie, value)
        End Set
    End Property

    Private _Odchylka As String
    <ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "Odchylka", "Odchýlka")> Public Property Odchylka As String
        Get
            Return _Odchylka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Odchylka", _Odchylka, value)
        End Set
    End Property

    Private _KvartalnaOdmenaCela As Decimal
    <ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "KvartalnaOdmenaCela", "Celá kvartálna odmena")> Public Property KvartalnaOdmenaCela As Decimal
        Get
            Return _KvartalnaOdmenaCela
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("KvartalnaOdmenaCela", _KvartalnaOdmenaCela, value)
        End Set
    End Property

    Private _PocetKvartalov As Int32
    <ShowInGrid(InGrid.Nezobrazovat), DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "PocetKvartalov", "Počet kvartálov")> Public Property PocetKvartalov As Int32
        Get
            Return _PocetKvartalov
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("PocetKvartalov", _PocetKvartalov, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so this record adds no text wherever `LogString` is consumed.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The object is bound to the given unit of work and is saved or discarded with it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkSelneRix)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' A reference to another persistent object; XPO stores it as a foreign key to that object.
    ''' </summary>
    Private _PracPomer As tPamPracovnyPomer
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "SelneRixDataRes", "PracPomer", "Pracovný pomer")>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _PracPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            SetPropertyValue("PracPomer", _PracPomer, value)
        End Set
    End Property

#End Region

#Region "Fields class"
    ''' <summary>
    ''' Shared, lazily built accessor. The instance is created on first read of `Fields` and reused
    ''' afterwards.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) = True Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property returns a new `FieldsClass` built by `GetNestedName`, which combines the field
    ''' name with the prefix this instance was constructed with. Calls can therefore be chained into
    ''' dotted criteria paths through `PracPomer`.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Shadows ReadOnly Property PracPomer() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PracPomerFieldName))
            End Get
        End Property
        Public Shadows ReadOnly Property Smena() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(RokFieldName))
            End Get
        End Property
        Public Shadows ReadOnly Property Kvartal() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KvartalFieldName))
            End Get
        End Property
        Public Shadows ReadOnly Property KvartalnaOdmena() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KvartalnaOdmenaFieldName))
            End Get
        End Property
        Public Shadows ReadOnly Property Priemer() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PriemerFieldName))
            End Get
        End Property
        Public Shadows ReadOnly Property VyplateneZaObdobie() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(VyplateneZaObdobieFieldName))
            End Get
        End Property
        Public Shadows ReadOnly Property Odchylka() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(OdchylkaFieldName))
            End Get
        End Property
        Public Shadows ReadOnly Property KvartalnaOdmenaCela() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KvartalnaOdmenaCelaFieldName))
            End Get
        End Property
        Public Shadows ReadOnly Property PocetKvartalov() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetKvartalovFieldName))
            End Get
        End Property

        ''' <summary>
        ''' These constants are the property names used for criteria. They must stay identical to
        ''' the property names above, or criteria built from them will not resolve.
        ''' </summary>
        Public Const PracPomerFieldName As String = "PracPomer"
        Public Const RokFieldName As String = "Rok"
        Public Const KvartalFieldName As String = "Kvartal"
        Public Const KvartalnaOdmenaFieldName As String = "KvartalnaOdmena"
        Public Const PriemerFieldName As String = "Priemer"
        Public Const VyplateneZaObdobieFieldName As String = "VyplateneZaObdobie"
        Public Const OdchylkaFieldName As String = "Odchylka"
        Public Const KvartalnaOdmenaCelaFieldName As String = "KvartalnaOdmenaCela"
        Public Const PocetKvartalovFieldName As String = "PocetKvartalov"


    End Class
#End Region

End Class

''' <summary>
''' Collects the validation rules applied to `tPamNepritomnost` objects; rules are added in `Init`
''' in the order they are registered.
''' </summary>
Public Class tPamNepritomnostValidator : Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        ' Six rules are added, each bound to this validator: start date, overlap, delete guard,
        ' end date, absence kind and employment relationship.
        Me.PridajPravidlo(New ValidaciaObdobieOd, Me)
        Me.PridajPravidlo(New ValidaciaDuplicita, Me)
        Me.PridajPravidlo(New ValidaciaDeleteNepritomnost, Me)
        Me.PridajPravidlo(New ValidaciaObdobieDo, Me)
        Me.PridajPravidlo(New ValidaciaNeplatnaNepritomnost, Me)
        Me.PridajPravidlo(New ValidaciaPracovnehoPomeru, Me)

    End Sub

    ''' <summary>
    ''' The assignment converts the argument to `tPamNepritomnost`; any other runtime type raises
    ''' `InvalidCastException` before the base logic runs.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim item As tPamNepritomnost = BussinessObjekt

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Fails with a critical error when the absence has no employment relationship.
    ''' </summary>
    Public Class ValidaciaPracovnehoPomeru : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "PracPomer"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Neplatný pracovný pomer!"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Setting the critical default first means every early `Return False` reports
            ' critical. Only the success path lowers `TypChyby` to `Default`.
            NastavDefaultChybu()
            Dim item As tPamNepritomnost = BussinessObjekt

            If IsNothing(item.PracPomer) Then
                Return False
            End If

            TypChyby = ErrorType.Default
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Reported against `DruhNepritomnosti`. Fails when the start date is missing, and rejects the
    ''' `Ošetrovné` kind for absences starting after 31 March 2021.
    ''' </summary>
    Public Class ValidaciaNeplatnaNepritomnost : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "DruhNepritomnosti"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Neplatná neprítomnosť!"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim item As tPamNepritomnost = BussinessObjekt

            ' For a `Date`, comparing with `Nothing` tests for `Date.MinValue`, that is 1 January
            ' of year 1.
            If item.ObdobieOd = Nothing Then
                Return False
            End If
            If item.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
                ' Strictly greater: a start of 31.3.2021 passes, while 1.4.2021 fails for
                ' `Ošetrovné`.
                If item.ObdobieOd > New Date(2021, 3, 31) Then
                    Return False
                End If
            End If

            TypChyby = ErrorType.Default
            Return True
        End Function
    End Class

    Public Class ValidaciaObdobieOd : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "ObdobieOd"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Obdobie od musí byť zadané!"
            TypChyby = ErrorType.Critical
        End Sub
        ''' <summary>
        ''' Fails only when `ObdobieOd` still holds the default `Date.MinValue`.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim item As tPamNepritomnost = BussinessObjekt

            If item.ObdobieOd = Nothing Then
                Return False
            End If

            TypChyby = ErrorType.Default
            Return True
        End Function
    End Class

    Public Class ValidaciaObdobieDo : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "ObdobieDo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum DO musí byť rovný, alebo vyšší ako dátum OD!"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim item As tPamNepritomnost = BussinessObjekt

            ' All three conditions are needed: an end date is set, it lies before the start, and
            ' the absence is not hourly. For example, start 10.5. and end 8.5. on a day absence
            ' fails, while the same dates on an hourly absence pass.
            If item.ObdobieDo <> Nothing AndAlso item.ObdobieDo < item.ObdobieOd AndAlso item.HodinovaNepritomnost = False Then
                Return False
            End If

            TypChyby = ErrorType.Default
            Return True
        End Function
    End Class

    Public Class ValidaciaDuplicita : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "PracPomer"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Detects overlap with other day-based absences of the same employment relationship,
        ''' treating a missing end date as the last day of the current processing month.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim item As tPamNepritomnost = BussinessObjekt
            'Neuplatňuje sa pre jednotlivé kusy hodin toho istého dňa
            If IsNothing(item.PracPomer) = False AndAlso item.HodinovaNepritomnost = False Then
                Dim obdobieDo As Date
                ' This is the last day of the processing month from `ROT.AppRok.Rok` and
                ' `ROT.Obdobie`. For example, 2023 and 2 give 1.2.2023 + 1 month − 1 day =
                ' 28.2.2023. `Obdobie` must be 1–12, or the `Date` constructor throws
                ' `ArgumentOutOfRangeException`.
                obdobieDo = New Date(item.oAplikaciaData.ROT.AppRok.Rok, item.oAplikaciaData.ROT.Obdobie, 1).AddMonths(1).AddDays(-1)
                ' Other absences of the same relationship; `a.Oid <> item.Oid` excludes the record
                ' being validated, and hourly ones are left out.
                Dim query1 = New XPQuery(Of tPamNepritomnost)(item.Session).Where(Function(a) a.PracPomer.Oid = item.PracPomer.Oid _
                                                                                  And a.Oid <> item.Oid _
                                                                                   And a.HodinovaNepritomnost = False)

                ' Loads every candidate as a start/end pair. An end in year 1 means open-ended and
                ' is replaced by the month end computed above.
                Dim neprit = query1.Select(Function(a) New With {.zac = a.ObdobieOd, .kon = IIf(a.ObdobieDo.Year > 1, a.ObdobieDo, obdobieDo)}).ToList
                ' Standard interval overlap test: existing start ≤ this end, and existing end ≥
                ' this start. An empty end here (any date before 2 January of year 1) also becomes
                ' the month end. Example: existing 1.3.–10.3. and new 8.3. open with month end
                ' 31.3. give 1.3. ≤ 31.3. and 10.3. ≥ 8.3., so overlap. Only the first match is
                ' kept.
                Dim neprit1 = neprit.Where(Function(b) b.zac <= IIf(item.ObdobieDo = Nothing Or item.ObdobieDo < New Date(1, 1, 2, 0, 0, 0, 0), obdobieDo, item.ObdobieDo) AndAlso b.kon >= item.ObdobieOd).ToList.Take(1).ToList

                If neprit1.Count > 0 Then
                    ' The message shows the new record's range, with a blank in place of the end
                    ' when `ObdobieDo` is still the minimum date.
                    Sprava = String.Format("V období {0} - {1} už je zadaná neprítomnosť!",
                                               item.ObdobieOd.ToString("dd.MM.yyyy"), IIf(item.ObdobieDo > New Date(1, 1, 1, 0, 0, 0, 0), item.ObdobieDo.ToString("dd.MM.yyyy"), " "))
                    Return False

                End If

            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Guards deletion of an absence whose registration list has already been sent.
    ''' </summary>
    Public Class ValidaciaDeleteNepritomnost : Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_Nepritomnost"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim item As tPamNepritomnost = BussinessObjekt
            Dim RegList As tPamRegistracnyListFO

            ' Looks up a `tPamRegistracnyListFO` whose `Identifikator` equals this absence's
            ' `Oid`; `FindObject` yields `Nothing` when there is no match.
            RegList = item.Session.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=?", item.Oid))

            If IsNothing(RegList) = False Then
                ' Deletion is refused only when a linked list exists and its `OdoslaneDoSP` flag
                ' is set; otherwise the rule passes.
                If RegList.OdoslaneDoSP Then
                    Sprava = "Na základe mazanej položky bol vygenerovaný registračný list, ktorý už bol odoslaný do sociálnej poisťovne."
                    Return False
                End If
            End If

            Return True
        End Function
    End Class

End Class
End Namespace
