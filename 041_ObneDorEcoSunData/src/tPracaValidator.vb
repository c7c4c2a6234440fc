''' <summary>
''' Validates tPraca work records by registering rules in Init and by filling in default times when
''' a new record is created. Each nested rule first calls NastavDefaultChybu to reset its message
''' and severity, then checks its field. On success it lowers the severity to None, so a reused rule
''' object never keeps a stale message from an earlier failure. A missing organisation or performer
''' only warns, while a missing start or a bad end date is critical.
''' </summary>
<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.ObneDor)>
Public Class tPracaValidator
    Inherits ObneDor.Fw.Data.ValidatorBase


    ''' <summary>
    ''' The base initialisation runs first, then the organisation, performer, start and end rules
    ''' are registered against this validator.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaOrganizacia, Me)
        PridajPravidlo(New ValidaciaVykonal, Me)
        PridajPravidlo(New ValidaciaDatumZaciatok, Me)
        PridajPravidlo(New ValidaciaDatumKoniec, Me)
    End Sub

    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
        Dim lPraca As tPraca = CType(BussinessObjekt, tPraca)
        ' A start equal to Date.MinValue marks a record whose times were never filled, so only
        ' then are defaults written and existing values stay untouched. For a record created at
        ' 14:30, the start becomes 14:30, the end 15:30, and TrvanieDT today at 00:00.
        If lPraca.DatumZaciatok = CDate(Nothing) Then
            lPraca.DatumZaciatok = Now
            lPraca.DatumKoniec = Now.AddHours(1)
            lPraca.TrvanieDT = New Date(Now.Year, Now.Month, Now.Day)
        End If
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaOrganizacia
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "Organizacia!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Organizácia_musí_byť_zadaná
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            ' The reset matters because the rule object keeps Sprava and TypChyby between calls.
            NastavDefaultChybu()
            Dim lPraca As tPraca = CType(BussinessObjekt, tPraca)
            If lPraca.Organizacia Is Nothing Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaVykonal
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = tPraca.Fields.Vykonal.PropertyName & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Meno_vykonávateľa_práce_by_nem
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPraca As tPraca = CType(BussinessObjekt, tPraca)
            If lPraca.Vykonal Is Nothing Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    ''' <summary>
    ''' Fails with a critical error when no DruhPrace is set.
    ''' </summary>
    Public Class ValidaciaDruhPrace
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "DruhPrace!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Druh_práce_musí_byť_vyplnený
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPraca As tPraca = CType(BussinessObjekt, tPraca)
            If lPraca.DruhPrace Is Nothing Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaDatumZaciatok
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = tPraca.Fields.DatumZaciatok.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Dátum_začiatku_by_nemal_byť_pr
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPraca As tPraca = CType(BussinessObjekt, tPraca)
            ' An unset start fails with the critical message set by NastavDefaultChybu just above.
            If lPraca.DatumZaciatok = CDate(Nothing) Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaDatumKoniec
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = tPraca.Fields.DatumKoniec.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Dátum_ukončenia_práce_by_nemal
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPraca As tPraca = CType(BussinessObjekt, tPraca)
            ' Without a start the end cannot be judged, so this fails with the default warning
            ' message rather than a critical one.
            If lPraca.DatumZaciatok = CDate(Nothing) Then
                Return False
            End If
            ' An end earlier than the start replaces the message and raises the severity to
            ' critical. Equal start and end times pass this check.
            If lPraca.DatumKoniec < lPraca.DatumZaciatok Then
                Me.Sprava = My.Resources.Dátum_ukončenia_práce_musí_byť
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            ' Start and end must fall in the same calendar year. Work from 22:00 on the last day
            ' of one year to 01:00 the next day passes the order check above but fails here as
            ' critical.
            If lPraca.DatumZaciatok.Year = lPraca.DatumKoniec.Year Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            Else
                Me.Sprava = My.Resources.Rok_dátumu_začiatku_aj_ukončen
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

        End Function
    End Class

End Class
