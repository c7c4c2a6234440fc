' Validates a tCestovnePravo record through four nested rules, each bound to one property name,
' which Init hands to PridajPravidlo together with this validator. Each rule's Validacia returns
' True at once when the record is not in edit mode, and re-evaluates only when MaZmeny is True. In
' that case it first calls NastavDefaultChybu to restore the message and the Critical level, then
' lowers the level to None when the value is present. The date and vehicle rules return False on a
' missing value, while both place rules only set a Warning level and still return True.
' ValidaciaDatum also fills an empty date through NastavDefaultHodnotu.
Imports System
Imports ObneDor.Fw.Data

Partial Public Class tCestovneValidator
    Inherits Global.ObneDor.Fw.Data.ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub 'New

    ''' <summary>
    ''' Base initialization runs first, then the rules are passed in the order date, vehicle, start
    ''' place, end place. Each gets a new instance, so rule state such as Sprava and TypChyby
    ''' belongs to this validator alone.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatum(), Me)
        PridajPravidlo(New ValidaciaVozidlo(), Me)
        PridajPravidlo(New ValidaciaPrikazZaciatokMiesto(), Me)
        PridajPravidlo(New ValidaciaPrikazKoniecMiesto(), Me)
    End Sub 'Init

#Region " VALIDACIA "
    Partial Public Class ValidaciaDatum
        Inherits Global.ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Datum"
        End Sub 'New
        ''' <summary>
        ''' Puts the rule back into its failing state. Validacia calls this before each check, so a
        ''' None or Warning level left by an earlier evaluation does not carry over.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tDennyPlanValidator_DatumNesmieBytPrazdny
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub 'NastavDefaultChybu
        ''' <summary>
        ''' Replaces a missing date with the current date and time. CDate(Nothing) is the default
        ''' Date, midnight of 1/1/0001, so a record whose Datum holds that value gets Now()
        ''' including the time of day. Any real date, even one long in the past, is kept.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim riadok As tCestovnePravo = CType(BussinessObjekt, tCestovnePravo)
            If riadok.Datum.Equals(DBNull.Value) Or Not IsDate(riadok.Datum) Or riadok.Datum = CDate(Nothing) Then
                riadok.Datum = Now()
            End If

        End Sub
        ''' <summary>
        ''' Returns True without checking when EditMod is False. When MaZmeny is False it also
        ''' returns True, but TypChyby stays as the previous evaluation left it.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            Dim TesctovnePravo As tCestovnePravo = CType(BussinessObjekt, tCestovnePravo)
            Dim vysledok As Boolean = True
            If TesctovnePravo.MaZmeny = True Then
                Me.NastavDefaultChybu()
                ' These are the same three empty-date tests as in NastavDefaultHodnotu, so the
                ' dates that default-filling would replace are exactly the ones rejected here with
                ' False.
                If TesctovnePravo.Datum.Equals(DBNull.Value) Or Not IsDate(TesctovnePravo.Datum) Or TesctovnePravo.Datum = CDate(Nothing) Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    vysledok = False
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    vysledok = True
                End If
            End If
            Return vysledok
        End Function

    End Class 'ValidaciaDatum

    Partial Public Class ValidaciaVozidlo
        Inherits Global.ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Vozidlo!"
        End Sub 'New
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_VozidloNesmieBytPrazdne
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub 'NastavDefaultChybu

        ''' <summary>
        ''' Only a Nothing reference fails here; any assigned vehicle object passes, whatever its
        ''' contents.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            Dim CestovnePravo As tCestovnePravo = CType(BussinessObjekt, tCestovnePravo)
            Dim vysledok As Boolean = True
            If CestovnePravo.MaZmeny = True Then
                Me.NastavDefaultChybu()
                If CestovnePravo.Vozidlo Is Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    vysledok = False
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    vysledok = True
                End If
            End If
            Return vysledok
        End Function

    End Class 'ValidaciaVozidlo

    Partial Public Class ValidaciaPrikazZaciatokMiesto
        Inherits Global.ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "PrikazZaciatokMiesto!"
        End Sub 'New
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_MiestoNesmieBytPrazdne
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub 'NastavDefaultChybu

        ''' <summary>
        ''' A missing start place is reported with the place-empty message at Warning level.
        ''' vysledok is True in both branches, so this rule cannot make validation fail.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            Dim CestovnePravo As tCestovnePravo = CType(BussinessObjekt, tCestovnePravo)
            Dim vysledok As Boolean = True
            If CestovnePravo.MaZmeny = True Then
                Me.NastavDefaultChybu()
                If CestovnePravo.PrikazZaciatokMiesto Is Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    vysledok = True
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    vysledok = True
                End If
            End If
            Return vysledok
        End Function

    End Class 'ValidaciaPrikazZaciatokMiesto

    Partial Public Class ValidaciaPrikazKoniecMiesto
        Inherits Global.ObneDor.Fw.Data.ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "PrikazKoniecMiesto!"
        End Sub 'New
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_MiestoNesmieBytPrazdne
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub 'NastavDefaultChybu

        ''' <summary>
        ''' Mirrors the start-place rule for the end place and uses the same message resource, so
        ''' both place rules report identical text. Only the Warning or None level tells a missing
        ''' place from a filled one.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            If BussinessObjekt.EditMod = False Then Return True
            Dim CestovnePravo As tCestovnePravo = CType(BussinessObjekt, tCestovnePravo)
            Dim vysledok As Boolean = True
            If CestovnePravo.MaZmeny = True Then
                Me.NastavDefaultChybu()
                If CestovnePravo.PrikazKoniecMiesto Is Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    vysledok = True
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    vysledok = True
                End If
            End If
            Return vysledok
        End Function

    End Class 'ValidaciaPrikazKoniecMiesto

#End Region
End Class
