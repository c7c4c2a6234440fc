' Keeps a correction entry tied to a tSaldo record and turns it into a two-sided posting.
' tOpravnaPolozkaSaldoValidator registers five rules, each checking one required field of
' tOpravnaPolozkaSaldo, and every entity instance attaches such a validator when it is
' constructed. VytvorKontaciu builds two tKontacia lines through KontaciaPohybu. Each line comes
' from GetKontacia, which has already added it to Kontacie and filled in the period, document
' number and document kind. The sign of the accounting amount decides the sides: its absolute
' value goes to debit on one account and to credit on the other.
Imports ObneDor.Fw.base
Imports ObneDor.Fw.Data

Public Class tOpravnaPolozkaSaldoValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Keeps the passed application data in oAplikaciaData; the rules themselves are only added
    ''' later, when Init runs.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New()
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        ' After the base setup, rules are added in this order: date, document kind, the MD
        ' account, the DL account, then the document number.
        Me.PridajPravidlo(New tOpravnaPolozkaSaldoValidator.ValidaciaDatum, Me)
        Me.PridajPravidlo(New tOpravnaPolozkaSaldoValidator.ValidaciaDruhDokladu, Me)
        Me.PridajPravidlo(New tOpravnaPolozkaSaldoValidator.ValidaciaUcetMD, Me)
        Me.PridajPravidlo(New tOpravnaPolozkaSaldoValidator.ValidaciaUcetDL, Me)
        Me.PridajPravidlo(New tOpravnaPolozkaSaldoValidator.ValidaciaCisloDokladu, Me)
    End Sub

    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Datum"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum musí byť korektný."
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Each rule sets its message and Critical severity before checking, so the error text
            ' is already in place whenever False is returned.
            NastavDefaultChybu()
            ' This narrowing assignment throws InvalidCastException at run time if the passed
            ' object is not a tOpravnaPolozkaSaldo.
            Dim lOpravnaPolozkaSaldo As tOpravnaPolozkaSaldo = BussinessObjekt

            ' A Date compared with Nothing is compared with its default value, so an entry whose
            ' date was never set fails here.
            If lOpravnaPolozkaSaldo.Datum = Nothing Then
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaDruhDokladu
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "DruhDokladu!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Doklad musí byť korektný."
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lOpravnaPolozkaSaldo As tOpravnaPolozkaSaldo = BussinessObjekt

            ' Fails only when no document kind is linked; the linked object's own content is not
            ' checked.
            If lOpravnaPolozkaSaldo.DruhDokladu Is Nothing Then
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaUcetMD
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "UcetMD!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Účet musí byť korektný."
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lOpravnaPolozkaSaldo As tOpravnaPolozkaSaldo = BussinessObjekt

            ' Fails only when no MD account is linked at all.
            If lOpravnaPolozkaSaldo.UcetMD Is Nothing Then
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaUcetDL
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "UcetDL!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Účet musí byť korektný."
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lOpravnaPolozkaSaldo As tOpravnaPolozkaSaldo = BussinessObjekt

            ' Fails only when no DL account is linked at all.
            If lOpravnaPolozkaSaldo.UcetDL Is Nothing Then
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaCisloDokladu
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "CisloDokladu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Číslo dokladu musí byť korektné."
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lOpravnaPolozkaSaldo As tOpravnaPolozkaSaldo = BussinessObjekt

            If lOpravnaPolozkaSaldo.CisloDokladu.ToString.IsEmpty() Then
                Return False
            End If
            Return True
        End Function
    End Class

End Class

<Aplikacia(eAplikaciaTyp.Obrarel),
Aplikacia(eAplikaciaTyp.EcoSun),
NazovTabulky("Opravná položka norritec", "Opravné položka norritec")>
Partial Public Class tOpravnaPolozkaSaldo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by all instances and marked non-persistent, so these form types are assigned at run
    ''' time and never stored with a row.
    ''' </summary>
    <DevExpress.Xpo.NonPersistent>
    Public Shared EditForm As Type
    <DevExpress.Xpo.NonPersistent>
    Public Shared GridForm As Type

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "Saldo", "Saldo"),
     DevExpress.Xpo.Association("OpravnaPolozkaSaldo-Saldo")>
    Public Property Saldo As tSaldo

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "Datum", "Dátum"),
     ShowInGridAttribute()>
    Public Property Datum As Date

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "CiastkaOpDanova", "Daňová čiastka opravnej položky"),
     ShowInGridAttribute()>
    Public Property CiastkaOpDanova As Decimal

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "CiastkaOpUctovna", "Účtovná čiastka opravnej položky"),
     ShowInGridAttribute()>
    Public Property CiastkaOpUctovna As Decimal

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "DruhDokladu", "Druh dokladu"),
     ShowInGridAttribute()>
    Public Property DruhDokladu As tDruhUctDokladu

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu"),
     ShowInGridAttribute()>
    Public Property CisloDokladu As Long

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "UcetMD", "Účet MD"),
     ShowInGridAttribute()>
    Public Property UcetMD As tUcetAnalytika

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "UcetDL", "Účet DL"),
     ShowInGridAttribute()>
    Public Property UcetDL As tUcetAnalytika

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "Zauctovane", "Zaúčtované"),
     ShowInGridAttribute()>
    Public Property Zauctovane As Boolean

    <ComponentModel.DXDisplayName(GetType(tOpravnaPolozkaSaldo), "EcoSunDataRes", "DennikDokladOid", "Oid Denníka")>
    Public Property DennikDokladOid As Guid

    ''' <summary>
    ''' Each new instance builds a fresh validator with the EcoSun application data, registers it
    ''' through ValidatorGlobal, and attaches the result with InitValidator.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Me.InitValidator(ValidatorGlobal.PridajValidator(New tOpravnaPolozkaSaldoValidator(AplikaciaDataEcoSun)))
    End Sub

    Private _Kontacie As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property Kontacie As XPCollectionSun(Of tKontacia)
        Get
            ' Created on first read over the entity's unit of work and reused afterwards;
            ' GetKontacia adds every new posting line here.
            If _Kontacie Is Nothing Then _Kontacie = New XPCollectionSun(Of tKontacia)(Uow, False)
            Return _Kontacie
        End Get
    End Property

    Public Sub VytvorKontaciu(gd As GeneratorDavky)
        ' Always makes two lines, the DL account first and then the MD account, both carrying the
        ' same absolute amount on opposite sides.
        KontaciaPohybu(gd, True)
        KontaciaPohybu(gd, False)
    End Sub

    Private Sub KontaciaPohybu(gd As GeneratorDavky, pohyb As Boolean)

        Dim lKontacia As tKontacia = GetKontacia()
        ' For CiastkaOpUctovna = -150 the DL line gets MaDat 150 and the MD line gets Dal 150; for
        ' 200 the DL line gets Dal 200 and the MD line gets MaDat 200; zero follows the positive
        ' branch.
        Dim lAmount As Decimal = Math.Abs(Me.CiastkaOpUctovna)

        lKontacia.Datum = Datum
        lKontacia.TypKontacie = eTypKontacie.Hlavicka
        If pohyb Then
            lKontacia.Ucet = Me.UcetDL
            ' Saldo must be set here, because its HS is read and combined with the chosen account
            ' to pick the line's HS.
            lKontacia.HS = DataSpolfunEcoSun.DajHS(lKontacia.Ucet, Me.Saldo.HS)
            If CiastkaOpUctovna < 0 Then
                lKontacia.MaDat = lAmount
            Else
                lKontacia.Dal = lAmount
            End If
        Else
            lKontacia.Ucet = Me.UcetMD
            lKontacia.HS = DataSpolfunEcoSun.DajHS(lKontacia.Ucet, Me.Saldo.HS)
            If CiastkaOpUctovna < 0 Then
                lKontacia.Dal = lAmount
            Else
                lKontacia.MaDat = lAmount
            End If
        End If
    End Sub

    Private Function GetKontacia() As tKontacia

        ' The new line shares this entity's unit of work and joins Kontacie at once, before any of
        ' its fields are filled.
        Dim lKontacia As tKontacia = New tKontacia(Me.Uow)

        Kontacie.Add(lKontacia)

        ' In a calendar fiscal year the period is just the month of Datum, so 15 March gives 3;
        ' otherwise the year containing Datum is looked up and asked for its period number.
        If Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            lKontacia.ObdobieMesiac = Datum.Month
        Else
            Dim lRok As Fw.Base.AppRok = Me.Uow.AplikaciaData.ROTDict.RokPreDatum(Datum)
            Dim lObdobie As Integer
            If lRok IsNot Nothing AndAlso lRok.TryObdobieZDatumu(Datum, lObdobie) Then
                lKontacia.ObdobieMesiac = lObdobie
            Else
                ' When no fiscal year covers Datum, or that year yields no period, the period is
                ' left at Nothing.
                lKontacia.ObdobieMesiac = Nothing
            End If
        End If

        ' Both lines of the posting inherit the entry's document number and document kind.
        lKontacia.CisloDokladu = Me.CisloDokladu
        lKontacia.DruhDokladu = Me.DruhDokladu

        Return lKontacia
    End Function

    ''' <summary>
    ''' LogString is always empty for this entity.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
