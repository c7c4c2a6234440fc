' Validates bank statements (tBankovyDoklad) and their items (tBankovyDokladPol) through two
' validators that register rule objects with the base ValidatorBase in their Init. Each property
' rule names its property through PropertyName and overrides default-value, assignment
' (PriradHodnoty) and Validacia hooks. A failing check sets Sprava and TypChyby to Warning and
' returns False. The item and header date rules use the same logic: in a calendar year the item's
' year and month must match the statement's, otherwise both accounting periods must match, and
' then the date must lie inside the application year. Commit and delete rules block any change to
' a posted statement (Zauct), and the header rules also block it when the bank has a closing
' exchange-rate difference.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Data

#Region " tBankovyDokladPolValidator "
''' -----------------------------------------------------------------------------
'''	Namespace	: ObneDor.SelneRix.Data
'''	Class		: Data().tBankovyDokladPolValidator
'''
'''	----------------------------------------------------------------------------------
'''	<summary>
''' Validacia položky bankového dokladu.
''' </summary>
'''
''' -----------------------------------------------------------------------------
Public Class tBankovyDokladPolValidator
  Inherits Fw.Data.ValidatorBase

  ''' <summary>
  ''' Inicializácia validácie
  ''' </summary>
  Public Overrides Sub Init()
    ' The base Init runs first, and the Count guard means rules are added only while Pravidla is
    ' still empty, so calling Init again does not register the item rules twice.
    MyBase.Init()
    If Pravidla.Count = 0 Then
      ' Each of the next five rules binds itself to one item property through the PropertyName set
      ' in its constructor.
      PridajPravidlo(New ValidaciaBankovyDoklad, Me)
      PridajPravidlo(New ValidaciaKurz, Me)
      PridajPravidlo(New ValidaciaDatumPolozky, Me)
      PridajPravidlo(New ValidaciaCiastka, Me)
      PridajPravidlo(New ValidaciaCiastkaCM, Me)

      ' The commit and delete rules derive from ValidaciaCommit and ValidaciaDelete rather than
      ' from ValidacnePravidlo.
      PridajPravidlo(New ValidaciaCommitDoklad, Me)
      PridajPravidlo(New ValidaciaDeletePolozka, Me)
    End If
  End Sub

  ''' <summary>
  ''' Nový záznam
  ''' </summary>
  ''' <param name="BussinessObjekt">Objekt pre defaultovanie</param>
  ''' <returns>Booleovská hodnota</returns>
  Public Overrides Function NovyZaznam(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
    ' The assignment converts the argument to tBankovyDokladPol, so this validator works on item
    ' objects.
    Dim Pol As tBankovyDokladPol = BussinessObjekt
  End Function

  ''' <summary>
  ''' Výpočet DPH pre banku
  ''' </summary>
  ''' <param name="lBankaDokPol">Aktuálny doklad</param>
  ''' <param name="Ciastka">Nastavená hodnota</param>
  Private Shared Sub PocitajDphBanka(ByVal lBankaDokPol As tBankovyDokladPol, ByVal Ciastka As Decimal)
  End Sub

#Region " ValidaciaBankovyDoklad "
  ''' <summary>
  ''' Rule bound to the item's BankovyDoklad property; both paths of its Validacia return True.
  ''' </summary>
  Public Class ValidaciaBankovyDoklad
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "BankovyDoklad"
    End Sub

    Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor)
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
      ' An item without pending changes (MaZmeny False) passes at once, and most rules below start
      ' with the same early exit.
      If Not lBankovyDokladPol.MaZmeny Then Return True

      Return True
    End Function

    Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
      ' The base assignment runs before the item-specific part of the hook.
      MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt

    End Sub

  End Class
#End Region

#Region " ValidaciaKurz "
  ''' <summary>
  ''' Rule bound to the item's Kurz property, following the same pattern as the rule above.
  ''' </summary>
  Public Class ValidaciaKurz
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Kurz"
    End Sub

    Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor)
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
      If Not lBankovyDokladPol.MaZmeny Then Return True

      Return True
    End Function

    Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
      MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
    End Sub

  End Class
#End Region

#Region " ValidaciaDatumPolozky "
  Public Class ValidaciaDatumPolozky
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Datum"
    End Sub
    ''' <summary>
    ''' Checks the item date in two stages: first against the parent statement's date, then against
    ''' the application year.
    ''' </summary>
    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
      ' Pri rade kalendarneho mozem kontrolovat podla Rok, inak je to cislo obdobia
      Dim lRok As Integer
      ' lRok is filled only for a calendar year and stays 0 otherwise, but it is read only under
      ' the same calendar condition further down.
      If lBankovyDokladPol.oAplikaciaData.ROT.AppRok.JeKalendarny Then lRok = lBankovyDokladPol.oAplikaciaData.ROT.AppRok.Rok
      NastavDefaultChybu()
      If Not lBankovyDokladPol.MaZmeny Then Return True

      ' Pokial mame zapnutu kontrolu roka a mesiaca dokladu, skontrolujeme zhodu roka a mesiaca
      If Not lBankovyDokladPol?.BankovyDoklad?.Banka?.NekontrolovatDatum Then
        Dim chybaDatumu As Boolean
        If lBankovyDokladPol.oAplikaciaData.ROT.AppRok.JeKalendarny Then
          ' Example: a statement dated in March and an item dated in April of the same year fail.
          ' The same month in different years also fails, because the years are compared too.
          chybaDatumu = lBankovyDokladPol.Datum.Year <> lBankovyDokladPol.BankovyDoklad.Datum.Year OrElse
                        (lBankovyDokladPol.Datum.Month <> lBankovyDokladPol.BankovyDoklad.Datum.Month)
        Else
          Dim dokladObdobie, polozkaObdobie As Integer
          ' The periods are compared only if both conversions succeed. If either fails,
          ' chybaDatumu is True whatever the period values are, and AndAlso skips the item
          ' conversion when the statement conversion has already failed.
          chybaDatumu = Not ((lBankovyDokladPol.oAplikaciaData.ROT.AppRok.TryObdobieZDatumu(lBankovyDokladPol.BankovyDoklad.Datum, dokladObdobie)) AndAlso
                             (lBankovyDokladPol.oAplikaciaData.ROT.AppRok.TryObdobieZDatumu(lBankovyDokladPol.Datum, polozkaObdobie))) OrElse
                             (dokladObdobie <> polozkaObdobie)
        End If
        If chybaDatumu Then
          Sprava = "Rok a mesiac dátumu položky sa musia zhodovať s dátumom dokladu"
          ' For a non-calendar year the message is replaced, so that it speaks of accounting
          ' periods rather than year and month.
          If Not lBankovyDokladPol.oAplikaciaData.ROT.AppRok.JeKalendarny Then Sprava = "Účtovné obdobie položky sa musí zhodovať s obdobím dokladu"
          TypChyby = ErrorType.Warning
          Return False
        End If
      End If
      ' Kontrola datumu na zaklade roka
      If lBankovyDokladPol.oAplikaciaData.ROT.AppRok.JeKalendarny Then
        ' Example: with AppRok.Rok equal to N, an item dated in year N-1 fails even when its month
        ' matches the statement.
        If lBankovyDokladPol.Datum.Year <> lRok Then
          Sprava = My.Resources.Dátum_na_doklade_musí_byť_z_ak
          TypChyby = ErrorType.Warning
          Return False
        End If
      Else
        ' Nekalendarny Rok
        If Not lBankovyDokladPol.oAplikaciaData.ROT.AppRok.ObsahujeDatum(lBankovyDokladPol.Datum) Then
          Sprava = String.Format("Dátum musí byť v rozsahu {0:d} - {1:d}", lBankovyDokladPol.oAplikaciaData.ROT.AppRok.RokuZaciatok, lBankovyDokladPol.oAplikaciaData.ROT.AppRok.RokuKoniec)
          TypChyby = ErrorType.Warning
          Return False
        End If
      End If


      Return True
    End Function
  End Class
#End Region

#Region " ValidaciaCiastka "
  ''' <summary>
  ''' Rule bound to Ciastka. Its assignment hook passes the newly assigned amount to the outer
  ''' validator's shared PocitajDphBanka.
  ''' </summary>
  Public Class ValidaciaCiastka
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Ciastka"
    End Sub

    Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor)
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
      If Not lBankovyDokladPol.MaZmeny Then Return True

      Return True
    End Function

    Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
      MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
      ' This runs after the base assignment, so Ciastka already holds the new value.
      PocitajDphBanka(lBankovyDokladPol, lBankovyDokladPol.Ciastka)
      If lBankovyDokladPol.Ciastka > 0 Then

      ElseIf lBankovyDokladPol.Ciastka < 0 Then

      End If
    End Sub

  End Class
#End Region

#Region " ValidaciaCiastkaCM "
  ''' <summary>
  ''' Rule bound to CiastkaCM. Its assignment hook calls PocitajDphBanka with the item's Ciastka, so
  ''' a change of CiastkaCM triggers the same calculation as a change of Ciastka.
  ''' </summary>
  Public Class ValidaciaCiastkaCM
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "CiastkaCM"
    End Sub

    Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor)
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
      If Not lBankovyDokladPol.MaZmeny Then Return True

      Return True
    End Function

    Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
      MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
      If lBankovyDokladPol.CiastkaCM <> 0 Then
      End If
      PocitajDphBanka(lBankovyDokladPol, lBankovyDokladPol.Ciastka)
    End Sub

  End Class
#End Region

#Region " ValidaciaCommitDoklad "
  ''' <summary>
  ''' Commit rule for an item. It checks the balance-ledger requirement first and then the posting
  ''' state of the parent statement.
  ''' </summary>
  Public Class ValidaciaCommitDoklad
    Inherits ValidaciaCommit

    Public Sub New()
      ' Failures of this rule are reported as warnings, and the message is set by whichever check
      ' fails.
      TypChyby = ErrorType.Warning
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
      ' The AndAlso short-circuit means an item without an account is treated as not belonging to
      ' the balance ledger, and Ucet.Saldo is never read on Nothing.
      Dim saldokontny As Boolean = Not lBankovyDokladPol.Ucet Is Nothing AndAlso lBankovyDokladPol.Ucet.Saldo
      ' All four conditions must hold to fail: ValidujSaldo is on, the account is a balance-ledger
      ' account, no Saldo record is linked and Zaznam is empty. If any one of them is false, the
      ' item passes this check.
      If lBankovyDokladPol.ValidujSaldo AndAlso saldokontny AndAlso (lBankovyDokladPol.Saldo Is Nothing) AndAlso (lBankovyDokladPol.Zaznam.IsEmpty) Then
        Sprava = "Účet je saldokontný, položka musí byť zapísaná do norritec"
        Return False
      End If

      ' The posting flag is read from the parent statement, so once the statement is posted none
      ' of its items can be saved.
      If lBankovyDokladPol.BankovyDoklad.Zauct Then
        Sprava = "Bankový výpis bol zaúčtovaný, nie je možné ho meniť!"
        Return False
      End If

      Return True
    End Function
  End Class
#End Region

#Region " ValidaciaDeletePolozka "
  ''' <summary>
  ''' Delete rule for an item. The base ValidaciaDelete check runs first, and only after it passes
  ''' is the parent statement's posting state checked.
  ''' </summary>
  Public Class ValidaciaDeletePolozka
    Inherits ValidaciaDelete

    Public Sub New()
      PropertyName = "Deleted_BankovyDoklad"
      ' The message starts empty and is set only by the check that fails.
      Sprava = ""
      TypChyby = ErrorType.Warning
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      Dim Stav As Boolean
      Stav = MyBase.Validacia(BussinessObjekt)
      ' A failure of the base check is reported with the permission message, replacing whatever
      ' text the base set.
      If Not Stav Then
        Sprava = "Nemáte oprávnenie na výmaz položky bankového výpisu"
        Return Stav
      End If

      Dim linPokladPol As tBankovyDokladPol = BussinessObjekt
      Dim linPoklad As tBankovyDoklad = linPokladPol.BankovyDoklad
      If linPoklad.Zauct Then
        Sprava = "Bankový výpis bol zaúčtovaný, nie je možné ho vymazať!"
        Return False
      End If


      Return True
    End Function
  End Class
#End Region

End Class
#End Region

#Region " tBankovyDokladValidator "
''' -----------------------------------------------------------------------------
'''	Namespace	: ObneDor.SelneRix.Data
'''	Class		: Data().tBankovyDokladValidator
'''
'''	----------------------------------------------------------------------------------
'''	<summary>
''' Validacia bankového dokladu.
''' </summary>
'''
''' -----------------------------------------------------------------------------
Public Class tBankovyDokladValidator
  Inherits Fw.Data.ValidatorBase

  ''' <summary>
  ''' Inicializácia validácie
  ''' </summary>
  Public Overrides Sub Init()
    ' Unlike the item validator, this Init has no Pravidla.Count guard, so each call adds the
    ' rules again.
    MyBase.Init()
    PridajPravidlo(New ValidaciaVyberBanky, Me)
    PridajPravidlo(New ValidaciaDatumDokladu, Me)
    PridajPravidlo(New ValidaciaDruhDokladu, Me)
    PridajPravidlo(New ValidaciaCisloDokladu, Me)
    PridajPravidlo(New ValidaciaPolozky, Me)

    PridajPravidlo(New ValidaciaCommitDoklad, Me)
    PridajPravidlo(New ValidaciaDeleteDoklad, Me)
  End Sub

  ''' <summary>
  ''' Nový záznam
  ''' </summary>
  ''' <param name="BussinessObjekt">Objekt pre defaultovanie</param>
  ''' <returns>Booleovská hodnota</returns>
  Public Overrides Function NovyZaznam(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
    Dim Doklad As tBankovyDoklad = BussinessObjekt
  End Function

#Region " ValidaciaVyberBanky "
  ''' <summary>
  ''' Rule bound to Banka. It fails validation when no bank is chosen, and choosing a bank may also
  ''' fill in the date.
  ''' </summary>
  Public Class ValidaciaVyberBanky
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Banka"
    End Sub

    Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor)
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt
    End Sub

    Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor,
                                       ByVal oldValue As Object, ByVal newValue As Object)
      MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt
      ' If Datum still holds DBNull.Value when a bank is assigned, it is set to the current date
      ' and time (Now).
      If lBankovyDoklad.Datum.Equals(DBNull.Value) Then lBankovyDoklad.Datum = Now
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lBankovyDoklad As tBankovyDoklad = CType(BussinessObjekt, tBankovyDoklad)
      If lBankovyDoklad.Banka Is Nothing Then
        Sprava = My.Resources.Banka_musi_byt_vyplnena
        TypChyby = ErrorType.Warning
        Return False
      End If
      Return True
    End Function
  End Class
#End Region

#Region " ValidaciaDatumDokladu "
  ''' <summary>
  ''' Validates the statement date. Every item's date is checked against the header first, and only
  ''' then is the header date checked against the application year.
  ''' </summary>
  Public Class ValidaciaDatumDokladu
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Datum"
    End Sub
    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt
      ' Pri rade kalendarneho mozem kontrolovat podla Rok, inak je to cislo obdobia
      Dim lRok As Integer
      If lBankovyDoklad.oAplikaciaData.ROT.AppRok.JeKalendarny Then lRok = lBankovyDoklad.oAplikaciaData.ROT.AppRok.Rok
      NastavDefaultChybu()

      ' Pokial mame zapnutu kontrolu roka a mesiaca dokladu, skontrolujeme zhodu roka a mesiaca aj v polozkach
      If Not lBankovyDoklad?.Banka?.NekontrolovatDatum Then
        ' The item loop runs before the MaZmeny exit, so item mismatches are reported even for an
        ' unchanged header. The first mismatching item ends the loop with False.
        For Each lBankovaPol As tBankovyDokladPol In lBankovyDoklad.Polozky
          Dim chybaDatumu As Boolean
          If lBankovyDoklad.oAplikaciaData.ROT.AppRok.JeKalendarny Then
            chybaDatumu = lBankovyDoklad.Datum.Year <> lBankovaPol.Datum.Year OrElse
                          (lBankovyDoklad.Datum.Month <> lBankovaPol.Datum.Month)
          Else
            Dim dokladObdobie, polozkaObdobie As Integer
            ' As in the item rule, a failed period conversion for either date counts as a
            ' mismatch.
            chybaDatumu = Not ((lBankovyDoklad.oAplikaciaData.ROT.AppRok.TryObdobieZDatumu(lBankovyDoklad.Datum, dokladObdobie)) AndAlso
                               (lBankovyDoklad.oAplikaciaData.ROT.AppRok.TryObdobieZDatumu(lBankovaPol.Datum, polozkaObdobie))) OrElse
                               (dokladObdobie <> polozkaObdobie)
          End If
          If chybaDatumu Then
            Sprava = "Rok a mesiac dátumu položky sa musia zhodovať s dátumom dokladu"
            If Not lBankovyDoklad.oAplikaciaData.ROT.AppRok.JeKalendarny Then Sprava = "Účtovné obdobie položky sa musí zhodovať s obdobím dokladu"
            TypChyby = ErrorType.Warning
            Return False
          End If
        Next
      End If

      ' Only a changed header goes on to the year-range check.
      If Not lBankovyDoklad.MaZmeny Then Return True

      If lBankovyDoklad.oAplikaciaData.ROT.AppRok.JeKalendarny Then
        If lBankovyDoklad.Datum.Year <> lRok Then
          Sprava = My.Resources.Dátum_na_doklade_musí_byť_z_ak
          TypChyby = ErrorType.Warning
          Return False
        End If
      Else
        ' Nekalendarny Rok
        If Not lBankovyDoklad.oAplikaciaData.ROT.AppRok.ObsahujeDatum(lBankovyDoklad.Datum) Then
          Sprava = String.Format("Dátum musí byť v rozsahu {0:d} - {1:d}", lBankovyDoklad.oAplikaciaData.ROT.AppRok.RokuZaciatok, lBankovyDoklad.oAplikaciaData.ROT.AppRok.RokuKoniec)
          TypChyby = ErrorType.Warning
          Return False
        End If
      End If
      Return True
    End Function
  End Class
#End Region

#Region " ValidaciaCisloDokladu "
  ''' <summary>
  ''' Rule bound to CisloDokladu. The number must be at least 1 and unique among statements of the
  ''' same bank.
  ''' </summary>
  Public Class ValidaciaCisloDokladu
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "CisloDokladu"
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt
      If Not lBankovyDoklad.MaZmeny Then Return True
      ' Cislo dokladu musi byt vacsie cele decimalne cislo.
      If lBankovyDoklad.CisloDokladu < 1 Then
        Sprava = My.Resources.Číslo_dokladu_nesmie_byť_menši
        TypChyby = ErrorType.Warning
        Return False
      End If
      ' Cislo dokladu nesmie byt duplicitne.
      Dim Vyber As DevExpress.Data.Filtering.CriteriaOperator

      ' The filter limits the duplicate search to statements of the same Banka. Example: two
      ' statements of one bank both numbered 5 fail, while two different banks may each have a
      ' statement numbered 5.
      Vyber = DevExpress.Data.Filtering.CriteriaOperator.Parse("Banka=?", lBankovyDoklad.Banka)

      ' The column name and the bank filter are passed to the business object's
      ' ValidaciaDuplicityStlpca, and a False result is reported as a duplicate code.
      If Not BussinessObjekt.ValidaciaDuplicityStlpca("CisloDokladu", Vyber, False, Nothing) Then
        Sprava = My.Resources.Duplicitný_kód
        TypChyby = ErrorType.Warning
        Return False
      End If
      Return True
    End Function

  End Class
#End Region

#Region " ValidaciaDruhDokladu "
  ''' <summary>
  ''' Rule bound to DruhDokladu. A changed statement must have a document type set.
  ''' </summary>
  Public Class ValidaciaDruhDokladu
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "DruhDokladu"
    End Sub

    Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor)
      If BussinessObjekt.NovyZaznam Then
        Dim Doklady As tBankovyDoklad = BussinessObjekt
      End If
    End Sub

    Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
      MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt
      If Not lBankovyDoklad.MaZmeny Then Return True

      If lBankovyDoklad.DruhDokladu Is Nothing Then
        Sprava = My.Resources.Druh_dokladu_musí_byť_vyplnený
        TypChyby = ErrorType.Warning
        Return False
      End If
      Return True
    End Function
  End Class
#End Region

#Region " ValidaciaPolozky "
  ''' <summary>
  ''' Rule bound to the statement's Polozky collection, which links items to their statement.
  ''' </summary>
  Public Class ValidaciaPolozky
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Polozky"
    End Sub

    Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor)
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt
      Dim lBankovyDokladPol As tBankovyDokladPol = BussinessObjekt
      ' Copying the header date means a new item starts in the same month or period as its
      ' statement, so it meets the date match that ValidaciaDatumPolozky and ValidaciaDatumDokladu
      ' require.
      lBankovyDokladPol.BankovyDoklad = lBankovyDoklad
      lBankovyDokladPol.Datum = lBankovyDoklad.Datum
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt
      If Not lBankovyDoklad.MaZmeny Then Return True

      Return True
    End Function

    Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor,
                                       ByVal oldValue As Object, ByVal newValue As Object)
      MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt

      Dim Pol As tBankovyDokladPol = BussinessObjekt.Session.FindObject(Of tBankovyDokladPol)(Nothing)
      ' The new item is created in the same Session as the statement and then attached to it
      ' through BankovyDoklad.
      Pol = New tBankovyDokladPol(BussinessObjekt.Session)
      Pol.BankovyDoklad = lBankovyDoklad

    End Sub

  End Class
#End Region

#Region " ValidaciaCommitDoklad "
  ''' <summary>
  ''' Commit rule for the statement header. It checks the stored posting state and the bank's
  ''' closing exchange-rate difference.
  ''' </summary>
  Public Class ValidaciaCommitDoklad
    Inherits ValidaciaCommit

    Public Sub New()
      TypChyby = ErrorType.Warning
    End Sub

    Public Overrides Sub NastavDefaultHodnotu(ByVal Objekt As Fw.Data.XPObjectObneDor)
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      Dim Vysledok As Boolean = True

      Dim lBankovyDoklad As tBankovyDoklad = BussinessObjekt

      ' GetOldValue reads the value before the current edit, and CBool(Nothing) is False. So a
      ' commit that sets Zauct passes, but any commit on a statement already stored as posted
      ' fails, including one that clears Zauct.
      If CBool(lBankovyDoklad.GetOldValue("Zauct", Nothing)) Then
        Sprava = "Bankový výpis bol zaúčtovaný, nie je možné ho meniť"
        Return False

      End If
      ' Not binds tighter than And. Example: JeZavierkovyKR False and MaZavierkovyKR True block
      ' the commit, while a statement that is itself a closing difference passes.
      If Not lBankovyDoklad.JeZavierkovyKR And lBankovyDoklad.Banka.MaZavierkovyKR Then
        Sprava = "Banka má závierkový kurzový rozdiel, nie je možné vytvárať a meniť doklady"
        Return False
      End If
      ' Vysledok is never changed, so reaching this line means the commit passes.
      Return Vysledok
    End Function
  End Class
#End Region

#Region " ValidaciaDeleteDoklad "
  ''' <summary>
  ''' Delete rule for the statement header. It checks, in order, the base delete permission, the
  ''' posting state and the bank's closing exchange-rate difference.
  ''' </summary>
  Public Class ValidaciaDeleteDoklad
    Inherits ValidaciaDelete

    Public Sub New()
      PropertyName = "Deleted_BankovyDoklad"
      Sprava = ""
      TypChyby = ErrorType.Warning
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
      Dim Stav As Boolean
      Stav = MyBase.Validacia(BussinessObjekt)
      ' A failure of the base check is reported with the permission message.
      If Not Stav Then
        Sprava = "Nemáte oprávnenie na výmaz bankového výpisu"
        Return Stav
      End If

      Dim linPoklad As tBankovyDoklad = CType(BussinessObjekt, tBankovyDoklad)
      ' Unlike the commit rule, this reads the current Zauct value rather than the stored one.
      If linPoklad.Zauct Then
        Sprava = "Bankový výpis bol zaúčtovaný, nie je možné ho vymazať!"
        Return False
      End If
      ' This blocks deleting an ordinary statement of a bank that has a closing exchange-rate
      ' difference, using the same rule as the commit check.
      If Not linPoklad.JeZavierkovyKR And linPoklad.Banka.MaZavierkovyKR Then
        Sprava = "Banka má závierkový kurzový rozdiel, nie je možné vymazávať doklady"
        Return False
      End If
      ' Stav is True at this point, because a False base result returned earlier.
      Return Stav
    End Function
  End Class
#End Region

End Class
#End Region

End Namespace
