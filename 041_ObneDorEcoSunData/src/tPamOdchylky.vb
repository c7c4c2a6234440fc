' Defines a persisted payroll-deviation record (tPamOdchylky) and its validator. The record links
' a deviation definition (Odchylka) to an employment relationship (PracPomer) for a month and
' year, and carries two decimal values. The constructor registers a tPamOdchylkyValidator globally
' and attaches it to the instance. OnSaving records the previous Hodnota1 and Hodnota2, and
' OnSaved compares them with the saved values to decide whether to show a prompt to recalculate
' pay. The Odchylka getter swaps the stored definition for the one with the same Kod that is valid
' on the record's first day of the month. tPamOdchylkyValidator requires PracPomer and Odchylka.
' It also rejects a record that repeats a day, or overlaps a day range, of another record with the
' same PracPomer and Kod in the same month and year.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Odchýlka", "Odchýlky"), TypTabulky(TypTabulkyAttribute.Ciselnik.Zaznamnik), Aplikacia(eAplikaciaTyp.EcoSunRocna)>
Public Class tPamOdchylky
    Inherits XpoEcoSunRocna
    Implements iObdobie

    ''' <summary>
    ''' These are written in OnSaving and read in OnSaved, so they carry the pre-save values across
    ''' the save.
    ''' </summary>
    Private lOldHodnota1 As Decimal = New Decimal, lOldHodnota2 As Decimal = New Decimal

    ''' <summary>
    ''' These are shared across all instances and are marked NonPersistent, so they are never stored
    ''' with a record.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' This query is built in the constructor on the record's unit of work.
    ''' </summary>
    Private dc_DefiniciaMzdovaPolozka As DevExpress.Xpo.XPQuery(Of tDefiniciaMzdovaPolozka) = Nothing

    ''' <summary>
    ''' The validator is first added through ValidatorGlobal.PridajValidator, and the object that
    ''' call returns is bound to this record by InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim validator As ValidatorBase
        validator = ValidatorGlobal.PridajValidator(New tPamOdchylkyValidator)
        InitValidator(validator)

        dc_DefiniciaMzdovaPolozka = New DevExpress.Xpo.XPQuery(Of tDefiniciaMzdovaPolozka)(Uow)
    End Sub

    Private _mesiac As Integer
    <Indexed, ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac() As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            ' The change is raised under "Mesiac", not "iMesiac". "Mesiac" is the PersistentAlias
            ' property below and the name that FieldsClass and criteria use.
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property

    Private _rok As Integer
    <ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok() As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            ' As with the month, the change is raised under the alias name "Rok".
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' iMesiac and iRok under the names that criteria, NameOf and SetPropertyValue use.
    ''' </summary>
    <PersistentAlias("iMesiac")>
    Public Property Mesiac As Integer
        Get
            Return iMesiac
        End Get
        Set(value As Integer)
            iMesiac = value
        End Set
    End Property
    ''' <summary>
    ''' This mirrors Mesiac: reads and writes go straight through iRok, and criteria can use the
    ''' name Rok.
    ''' </summary>
    <PersistentAlias("iRok")>
    Public Property Rok As Integer
        Get
            Return iRok
        End Get
        Set(value As Integer)
            iRok = value
        End Set
    End Property

    Private _odchylka As tDefiniciaMzdovaPolozka
    <ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "Odchylka", "Odchýlka")>
    Public Property Odchylka() As tDefiniciaMzdovaPolozka
        Get
            ' The stored reference comes back unchanged when it is Nothing, while the session is
            ' in a transaction, and while loading or saving. Re-resolving is done only in ordinary
            ' reads.
            If IsNothing(_odchylka) Then
                Return _odchylka
            Else
                If Session.InTransaction Then
                    Return _odchylka
                Else
                    If IsLoading Or IsSaving Then
                        Return _odchylka
                    Else
                        ' Both parts must be positive before a date is built. New Date also needs
                        ' iMesiac between 1 and 12, or it throws ArgumentOutOfRangeException.
                        If iRok > 0 And iMesiac > 0 Then
                            Dim DatumPre = New Date(iRok, iMesiac, 1)
                            ' The definition valid on the first day of the record's month is
                            ' looked up by the current object's Kod and written straight into the
                            ' field, bypassing SetPropertyValue. So every such read replaces the
                            ' held object without raising a change.
                            _odchylka = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tDefiniciaMzdovaPolozka), Session, DatumPre, CriteriaOperator.Parse("Kod=?", _odchylka.Kod), Nothing)
                        End If
                        Return _odchylka
                    End If
                End If
            End If
        End Get
        Set(ByVal value As tDefiniciaMzdovaPolozka)
            ' The change is raised under "Odchylka", the same name the validator reads through
            ' GetMemberValue.
            SetPropertyValue("Odchylka", _odchylka, value)
        End Set
    End Property

    Private _hodnota1 As Decimal
    <ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "Hodnota1", "Hodnota 1")>
    Public Property Hodnota1 As Decimal
        Get
            Return _hodnota1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Hodnota1", _hodnota1, value)
        End Set
    End Property

    Private _hodnota2 As Decimal
    <ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "Hodnota2", "Hodnota 2")>
    Public Property Hodnota2 As Decimal
        Get
            Return _hodnota2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Hodnota2", _hodnota2, value)
        End Set
    End Property

    Private _importDochadzky As Boolean
    <ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "ImportDochadzky", "Import z dochádzky")>
    Public Property ImportDochadzky As Boolean
        Get
            Return _importDochadzky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ImportDochadzky", _importDochadzky, value)
        End Set
    End Property

    Private _generovanaProgramom As Boolean
    <ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "GenerovanaProgramom", "Generovaná programom")>
    Public Property GenerovanaProgramom As Boolean
        Get
            Return _generovanaProgramom
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("GenerovanaProgramom", _generovanaProgramom, value)
        End Set
    End Property

    Private _importWinPAM As Boolean
    <ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "ImportWinPAM", "Import WinPAM")>
    Public Property ImportWinPAM As Boolean
        Get
            Return _importWinPAM
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ImportWinPAM", _importWinPAM, value)
        End Set
    End Property

    Private _sposobZadania As enumSposobZadania
    <ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "SposobZadania", "Spôsob zadania")>
    Public Property SposobZadania() As enumSposobZadania
        Get
            Return _sposobZadania
        End Get
        Set(ByVal value As enumSposobZadania)
            SetPropertyValue("SposobZadania", _sposobZadania, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' The record contributes an empty string as its log text.
            Return String.Empty
        End Get
    End Property

    Private _pracPomer As tPamPracovnyPomer
    ''' <summary>
    ''' The value is stored in the column PracPomer. It is the one side of the "PracPomer-Odchylky"
    ''' association, so tPamPracovnyPomer can list the deviations that belong to it.
    ''' </summary>
    <Persistent("PracPomer"), Association("PracPomer-Odchylky", GetType(tPamPracovnyPomer)), System.ComponentModel.DXDisplayName(GetType(tPamOdchylky), "EcoSunDataRes", "PracPomer", "Prac.pomer")>
    Public Property PracPomer() As tPamPracovnyPomer
        Get
            Return _pracPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            SetPropertyValue("PracPomer", _pracPomer, value)
        End Set
    End Property

#Region "Xpo Lambda Expression"
    ''' <summary>
    ''' The FieldsClass instance is created on first access and reused afterwards. Shadows hides the
    ''' base class's Fields, so tPamOdchylky.Fields exposes this record's members.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' This builds criteria operands from the constant names through GetNestedName. For example,
    ''' Fields.PracPomer returns a tPamPracovnyPomer.FieldsClass built with "PracPomer", so that
    ''' class's operands are named by way of this reference.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These strings must match the names passed to SetPropertyValue and the PersistentAlias
        ''' properties. Renaming a property without updating them breaks the criteria.
        ''' </summary>
        Public Const MesiacFieldName As String = "Mesiac"
        Public Const RokFieldName As String = "Rok"

        Public Const PracPomerFieldName As String = "PracPomer"
        Public Const OdchylkaFieldName As String = "Odchylka"

        Public Const Hodnota1FieldName As String = "Hodnota1"
        Public Const Hodnota2FieldName As String = "Hodnota2"

        Public Const ImportDochadzkyFieldName As String = "ImportDochadzky"
        Public Const GenerovanaProgramomFieldName As String = "GenerovanaProgramom"
        Public Const ImportWinPAMFieldName As String = "ImportWinPAM"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Mesiac() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MesiacFieldName))
            End Get
        End Property

        Public ReadOnly Property Rok() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RokFieldName))
            End Get
        End Property

        Public ReadOnly Property PracPomer() As tPamPracovnyPomer.FieldsClass
            Get
                Return New tPamPracovnyPomer.FieldsClass(GetNestedName(PracPomerFieldName))
            End Get
        End Property

        Public ReadOnly Property Odchylka() As tDefiniciaMzdovaPolozka.FieldsClass
            Get
                Return New tDefiniciaMzdovaPolozka.FieldsClass(GetNestedName(OdchylkaFieldName))
            End Get
        End Property

        Public ReadOnly Property Hodnota1() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(Hodnota1FieldName))
            End Get
        End Property

        Public ReadOnly Property Hodnota2() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(Hodnota2FieldName))
            End Get
        End Property

        Public ReadOnly Property ImportDochadzky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ImportDochadzkyFieldName))
            End Get
        End Property

        Public ReadOnly Property GenerovanaProgramom() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(GenerovanaProgramomFieldName))
            End Get
        End Property

        Public ReadOnly Property ImportWinPAM() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ImportWinPAMFieldName))
            End Get
        End Property
    End Class
#End Region

    ''' <summary>
    ''' Metóda volaná pred uložením záznamu do databázy.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' This must run before MyBase.OnSaving while the old values are still available. If
        ' GetOldValue yields Nothing, CDec turns it into 0, so a new record counts as changed
        ' whenever either value is non-zero.
        lOldHodnota1 = CDec(GetOldValue("Hodnota1", Nothing))
        lOldHodnota2 = CDec(GetOldValue("Hodnota2", Nothing))

        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Metóda volaná po uložení záznamu do databázy.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()

        ' When application logic is switched off, the save completes but the recalculation prompt
        ' is skipped.
        If AplikacnaLogikaVypnuta Then Exit Sub

        If AplikaciaDataEcoSun.NastaveniaPam.GlobalPam.UpozornenieNaVypocet Then
            ' The prompt appears only if either value differs from its pre-save value. For
            ' example, Hodnota1 staying 8 while Hodnota2 goes from 4 to 6 triggers it.
            If lOldHodnota1 <> Hodnota1 Or lOldHodnota2 <> Hodnota2 Then
                ' This reads PracPomer.Zamestnanec, so both must be set at this point. AndAlso
                ' makes the delegate run only when it is assigned and the employee is already
                ' calculated.
                If PracPomer.Zamestnanec.Vypocitane AndAlso Not FuncZobrazVyskakovacieOknoZDat Is Nothing Then
                    FuncZobrazVyskakovacieOknoZDat(False, "Je potrebné prepočítať mzdu!")
                End If
            End If
        End If

    End Sub

End Class

''' <summary>
''' Holds two rules: one requires a PracPomer, and the other requires an Odchylka and rejects a
''' repeated or overlapping time segment.
''' </summary>
Public Class tPamOdchylkyValidator
    Inherits ValidatorBase

    Public Sub New()

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaPracovnyPomer, Me)

        PridajPravidlo(New ValidaciaOdchylka, Me)
    End Sub

    ''' <summary>
    ''' As in the other validator, the assignment converts to tPamOdchylky and then defers to the
    ''' base NovyZaznam.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim lBO As tPamOdchylky = BussinessObjekt

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaPracovnyPomer
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "PracPomer"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Pracovný pomer musí byť vybratý!"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamOdchylky = BussinessObjekt

            ' Only a missing reference fails; any linked employment relationship passes.
            If IsNothing(lBO.PracPomer) Then Return False
            TypChyby = ErrorType.None

            Return True
        End Function
    End Class

    Public Class ValidaciaOdchylka
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Odchylka"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Odchýlka musí byť vybratá!"
            Me.TypChyby = ErrorType.Critical
        End Sub


        ''' <summary>
        ''' Records are matched on the same Odchylka, PracPomer.Cislo and Odchylka.Kod, excluding
        ''' this record's Oid. Only when at least one such record exists are the Hodnota values
        ''' checked against the words of the deviation type's name.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lBO As tPamOdchylky = BussinessObjekt
            Dim Format As TypOdchylkyFormat


            ' Reading lBO.Odchylka runs the re-resolving getter, so the comparison below uses the
            ' definition valid for the record's month.
            If IsNothing(lBO.Odchylka) Then Return False

            ' The duplicate search needs PracPomer.Cislo. Without a PracPomer the rule passes
            ' here, and ValidaciaPracovnyPomer reports the missing relationship.
            If IsNothing(lBO.PracPomer) Then Return True

            ' PropertyName is "Odchylka", so this matches records holding the same definition
            ' object. Oid<>? keeps the record from matching itself. Month and year are not part of
            ' the query and are compared in the loops.
            Dim crtFilter As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? and Oid<>?", PropertyName), lBO.GetMemberValue(PropertyName), lBO.Oid)
            Dim crtTypOdchylky As CriteriaOperator = CriteriaOperator.Parse(String.Format("PracPomer.Cislo=? And Odchylka.Kod=?"), lBO.PracPomer.Cislo, lBO.Odchylka.Kod)
            crtFilter = CriteriaOperator.And(crtFilter, crtTypOdchylky)
            ' The collection is queried through the record's own session. Reading Count is what
            ' loads it.
            Dim xpc = New XPCollectionSun(lBO.Session, GetType(tPamOdchylky))
            xpc.Criteria = crtFilter


            If Not IsNothing(xpc) Then
                If xpc.Count > 0 Then
                    ' The TypOdchylky enum name is split into words, and their number and content
                    ' choose between a single-day check and a day-range check.
                    Format = GetFormatForTypOdchylky(lBO.Odchylka.TypOdchylky.ToString)

                    ' This message is set before the checks, so a duplicate found in either loop
                    ' returns False with it. A bad range replaces it with the range message.
                    Me.Sprava = "Odchýlka so zadaným časovým úsekom už existuje!"
                    Me.TypChyby = ErrorType.Critical

                    ' One word means one day, held in Hodnota1. Names whose words do not contain
                    ' "tum" skip the range checks and pass.
                    If Format.Caption.Length = 1 Then   ' There is no caption for Hodnota2
                        If Format.Caption(0).Contains("tum") Then
                            ' The day must be between 1 and 31. For example, 0 or 32 fails, while
                            ' 15 passes.
                            If lBO.Hodnota1 = 0 OrElse lBO.Hodnota1 > 31 Then
                                Me.Sprava = "Časový úsek odchýlky nie je správne zadaný!"
                                Me.TypChyby = ErrorType.Critical
                                xpc.Dispose()
                                Return False
                            End If

                            ' A duplicate is another record with the same Hodnota1 in the same
                            ' month and year. The same day in another month is allowed.
                            For Each zaznam As tPamOdchylky In xpc
                                If zaznam.Hodnota1 = lBO.Hodnota1 Then
                                    If zaznam.iMesiac = lBO.iMesiac AndAlso zaznam.iRok = lBO.iRok Then
                                        xpc.Dispose()
                                        Return False
                                    End If
                                End If
                            Next
                        End If
                    Else
                        ' Two or more words are taken as a range from Hodnota1 to Hodnota2. It
                        ' applies only if both of the first two words contain "tum"; otherwise the
                        ' record passes.
                        If Format.Caption(0).Contains("tum") AndAlso Format.Caption(1).Contains("tum") Then
                            ' Both ends must be in 1..31 and the range must not run backwards. For
                            ' example, Hodnota1 = 10 with Hodnota2 = 5 fails.
                            If lBO.Hodnota1 = 0 OrElse lBO.Hodnota1 > 31 OrElse lBO.Hodnota2 = 0 OrElse lBO.Hodnota2 > 31 OrElse lBO.Hodnota1 > lBO.Hodnota2 Then
                                Me.Sprava = "Časový úsek odchýlky nie je správne zadaný!"
                                Me.TypChyby = ErrorType.Critical
                                xpc.Dispose()
                                Return False
                            End If

                            For Each zaznam As tPamOdchylky In xpc
                                ' Two ranges overlap when each starts no later than the other
                                ' ends, and shared endpoints count. For example, existing 3–7 and
                                ' new 7–9 give 3 <= 9 and 7 >= 7, which is rejected, while new 8–9
                                ' passes.
                                If zaznam.Hodnota1 <= lBO.Hodnota2 AndAlso zaznam.Hodnota2 >= lBO.Hodnota1 Then
                                    If zaznam.iMesiac = lBO.iMesiac AndAlso zaznam.iRok = lBO.iRok Then
                                        xpc.Dispose()
                                        Return False
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            End If

            ' Every return path that follows the query disposes the collection.
            xpc.Dispose()
            TypChyby = ErrorType.None

            Return True

        End Function

        ''' <summary>
        ''' The result is filled through the function's own name inside With, which VB returns
        ''' implicitly. Underscores in the enum name become spaces before the split, so a name A_B
        ''' gives the captions {"A", "B"}.
        ''' </summary>
        Private Function GetFormatForTypOdchylky(in_odchylka As String) As TypOdchylkyFormat
            Dim count As Integer

            With GetFormatForTypOdchylky
                .Caption = in_odchylka.Replace("_", " ").Split(New Char() {" "c})
                count = .Caption.Length
                If count > 5 Then count = 5
            End With

        End Function

        ''' <summary>
        ''' This holds only the word array built by GetFormatForTypOdchylky.
        ''' </summary>
        Private Structure TypOdchylkyFormat
            Dim Caption() As String
        End Structure

    End Class
End Class
