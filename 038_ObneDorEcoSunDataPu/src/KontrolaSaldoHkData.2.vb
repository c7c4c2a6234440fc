' Shared helpers for Pohyb records: placing an amount into either the MD or Dal pair of fields,
' copying a record property by property, stamping source data onto it, and building a text key
' from a year and a Guid.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Pu.KontrolaSaldoHk

Partial Public Class KontrolaSaldoHkData

  ''' <summary>
  ''' Exactly one side of each pair gets the value and the other is zeroed, so no stale value
  ''' survives; for example, suma 100 with md False gives MD 0 and Dal 100.
  ''' </summary>
  Private Shared Sub NastavSumu(ByVal p As KontrolaSaldoHk.Pohyb, ByVal suma As Decimal, ByVal cm As Decimal, ByVal md As Boolean)
    p.MD = If(md, suma, 0D)
    p.Dal = If(md, 0D, suma)
    p.MdCM = If(md, cm, 0D)
    p.DalCM = If(md, 0D, cm)
  End Sub

  Private Shared Function Kopia(ByVal p As KontrolaSaldoHk.Pohyb) As KontrolaSaldoHk.Pohyb
    Dim KopiaP = New KontrolaSaldoHk.Pohyb
    ' Copies each public property through reflection; reference-type values end up shared between
    ' both records.
    For Each prop In GetType(KontrolaSaldoHk.Pohyb).GetProperties
      prop.SetValue(KopiaP, prop.GetValue(p, Nothing), Nothing)
    Next
    Return KopiaP
  End Function

  Private Shared Sub PouziZdroj(ByVal p As KontrolaSaldoHk.Pohyb, ByVal z As KontrolaSaldoHkData.Zdroj, ByVal param As KontrolaSaldoHk.Parametre)
    p.DennikDokladOid = z.DennikDokladOid
    p.DennikOid = z.DennikOid
    p.GroupOid = z.GroupOid
    p.UctovnyDatum = z.Datum
    p.Obdobie = z.Obdobie
    ' Overene can only be cleared here, never set back to True; a manual or non-posting source
    ' clears it and appends its note below.
    p.Overene = p.Overene AndAlso Not z.Manualna AndAlso Not z.Neuctovat
    If z.Manualna Then p.Poznamka &= " Manuálna kontácia: overuje sa finančný obsah norritec, rozpis vyžaduje preverenie."
    If z.Neuctovat Then p.Poznamka &= " Zdroj má vypnuté účtovanie."
  End Sub

  Private Shared Function Kluc(ByVal rok As String, ByVal oid As Guid) As String
    ' The "|" separator keeps the year and the id apart, giving a key like "R|guid".
    Return rok & "|" & oid.ToString
  End Function

End Class
