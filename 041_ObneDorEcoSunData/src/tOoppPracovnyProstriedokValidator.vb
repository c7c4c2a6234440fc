' Validation rules for tOoppPracovnyProstriedok. Init registers three rules through
' PridajPravidlo. Two of them require Osoba and OoppKarta to be set. The third is a delete rule
' that refuses removal while any tPolFS row in the record's unit of work points at this item's
' Oid. Each rule casts the business object to tOoppPracovnyProstriedok and reports a resource
' message through Sprava. The two required-field rules reset their message and Critical severity
' first, through NastavDefaultChybu.
Imports System.Linq.Expressions
Imports DevExpress.Xpo

Public Class tOoppPracovnyProstriedokValidator
    Inherits ObneDor.Fw.Data.ValidatorBase



    Sub New(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New()

        ' Keeps the supplied application data on the validator for later use by the base class.
        oAplikaciaData = lAplikaciaData
    End Sub


    Public Class ValidaciaOsoby
        Inherits ObneDor.Fw.Data.ValidacnePravidlo
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu() 'Tu sa reinicializuje spravacakajuca na default chybu

            Dim tOPP As tOoppPracovnyProstriedok
            ' Implicit narrowing: an object of any other type throws InvalidCastException here.
            tOPP = BussinessObjekt

            ' True only when Osoba is assigned; a missing person fails with the Critical message
            ' set above.
            Return (Not tOPP.Osoba Is Nothing)

        End Function

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tOoppPracovnyProstriedokValidator_PracovnikMusiBytZadany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Sub New()
            PropertyName = "Osoba!"
        End Sub
    End Class

    Public Class ValidaciaKarty
        Inherits ObneDor.Fw.Data.ValidacnePravidlo
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu() 'Tu sa reinicializuje spravacakajuca na default chybu

            Dim tOPP As tOoppPracovnyProstriedok
            tOPP = BussinessObjekt

            ' Fails when no OoppKarta is set, reporting the message prepared by
            ' NastavDefaultChybu.
            Return (Not tOPP.OoppKarta Is Nothing)

        End Function

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tOoppPracovnyProstriedokValidator_OOPPMusiBytZadany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Sub New()
            PropertyName = "OoppKarta!"
        End Sub
    End Class

    Public Class ValidaciaDeleteVydajeZoSkladu
        Inherits ObneDor.Fw.Data.ValidaciaDelete
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim Pocet As Integer

            Dim Polozka As tOoppPracovnyProstriedok
            Polozka = BussinessObjekt
            Dim pUoW As UnitOfWorkEcoSun
            ' The query runs on the record's own unit of work, so it also sees tPolFS rows still
            ' pending there.
            pUoW = Polozka.Uow
            Dim uok As Guid

            uok = Polozka.Oid

            ' Counts tPolFS rows whose OoppOid equals this item's Oid. For example, two such rows
            ' give Pocet 2, the message is set and the delete is refused.
            Pocet = (From p As tPolFS In pUoW.Query(Of tPolFS)() Where p.OoppOid = uok).Count


            ' Sprava changes only on failure, because this rule has no NastavDefaultChybu reset.
            If Pocet > 0 Then
                Sprava = My.Resources.Pro_tOoppPracovnyProstriedokValidator_PreDanuPolozkuExistujeInternyVydaj
            End If

            Return Not (Pocet > 0)


        End Function

        Public Sub New()
            PropertyName = "VydajeZoSkladu"
        End Sub

    End Class

    Public Overrides Sub Init()
        MyBase.Init()

        ' The rules are added after MyBase.Init, in this order, each tied to this validator.
        PridajPravidlo(New ValidaciaOsoby, Me)
        PridajPravidlo(New ValidaciaKarty, Me)
        PridajPravidlo(New ValidaciaDeleteVydajeZoSkladu, Me)

    End Sub


End Class
