' Writes one "poistneZamestnanca" block for a report attachment into the shared writer lXml. There
' are two variants, and they differ only in the "icpv" and "rozsahSP" fields. The caller passes
' the attachment and its ordinal. Each method opens the element, writes the person, day counts,
' type code, assessment bases, premiums and exclusion period in a fixed order, and closes the
' element again. Every amount goes through the same two-decimal format with a forced dot
' separator. Two blocks also depend on the application's current year and period, which are read
' through uow.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

    ''' <summary>
    ''' Variant that writes "icpv" and accepts "rozsahSP" only when it holds the value "2". porc
    ''' becomes the "pc" value, so the caller decides the numbering, for example 1, 2, 3 for
    ''' consecutive attachments.
    ''' </summary>
    Private Sub PridajPrilohuMVPPText2021(ByVal prilohaVykazu As tVykazSocialnaPoistovnaPriloha, ByVal prilohaIndex As Int32, ByVal porc As Int32)

        ' Opens the element that all following writes in this method fill. The EndElement call at
        ' the end is its matching close, so the two must stay paired.
        lXml.StartElementText("poistneZamestnanca")

        lXml.ZapisAtributElementText(String.Empty, "pc", String.Empty, porc.ToString())

        ' The personal number is written only when both the employment relationship and its
        ' employee exist; otherwise the attribute is left out rather than written empty.
        ' DirectCast requires the employee object to be a tOsoba and throws InvalidCastException
        ' if it is not.
        If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Zamestnanec IsNot Nothing Then
            lXml.ZapisAtributElementText(String.Empty, "rc", String.Empty, DirectCast(prilohaVykazu.PracovnyPomer.Zamestnanec, tOsoba).RodneCislo.Trim())
        End If

        ' A null or empty value becomes twelve zeros. Otherwise the trimmed value is left-padded
        ' with zeros to 12 characters, so " 12345 " becomes "000000012345". PadLeft never
        ' shortens, so a value longer than 12 characters is written unchanged.
        If String.IsNullOrEmpty(prilohaVykazu.PracovnyPomer.ICPVznec) Then
            lXml.ZapisAtributElementText(String.Empty, "icpv", String.Empty, "000000000000")
        Else
            lXml.ZapisAtributElementText(String.Empty, "icpv", String.Empty, prilohaVykazu.PracovnyPomer.ICPVznec.Trim().PadLeft(12, "0"c))
        End If

        lXml.ZapisAtributElementText(String.Empty, "pocDni", String.Empty, prilohaVykazu.KalenarneDni.ToString())

        ' The type code is written only when the whole chain down to DruhRLFO exists, and it is
        ' remapped first. "ZECDDPP" always becomes "ZECD3V". ZECD1B and ZECD1DPP become "ZECD1V",
        ' and ZECD2B and ZECD2DPP become "ZECD2V", but only when VZSPZamestnanec is above zero.
        ' Wrapping the code in "|" makes Contains match whole codes only, so "ZECD1" does not
        ' match "|ZECD1B|". For example, ZECD2DPP with VZSPZamestnanec 0 falls to the last branch
        ' and is written as "ZECD2DPP".
        If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
            If prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDDPP" Then
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD3V")
            ElseIf "|ZECD1B|ZECD1DPP|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1V")
            ElseIf "|ZECD2B|ZECD2DPP|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2V")
            Else
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
            End If
        End If

        ' IIf returns Object, hence the ToString. A null or empty VynimkaVZ is written as "0", and
        ' any other value is written unchanged.
        lXml.ZapisAtributElementText(String.Empty, "vynimkaVZ", String.Empty, IIf(String.IsNullOrEmpty(prilohaVykazu.VynimkaVZ), "0", prilohaVykazu.VynimkaVZ).ToString())

        ' rozsahSP is written only when RozsahSPstr is non-empty and is a substring of "2". After
        ' the empty check this leaves just the exact value "2"; values such as "1" or "3" omit the
        ' attribute.
        If Not String.IsNullOrEmpty(prilohaVykazu.RozsahSPstr) Then
            If "2".Contains(prilohaVykazu.RozsahSPstr) Then
                lXml.ZapisAtributElementText(String.Empty, "rozsahSP", String.Empty, prilohaVykazu.RozsahSPstr)
            End If
        End If

        ' Each amount uses the custom format "############0.00", which gives at least one integer
        ' digit, two rounded decimals and no group separators. The interpolation uses the current
        ' culture, so its decimal comma is then replaced by a dot. For example, 1234.5 under a
        ' comma culture formats as "1234,50" and is written as "1234.50"; zero is written as
        ' "0.00".
        lXml.ZapisAtributElementText(String.Empty, "vzNp", String.Empty, $"{prilohaVykazu.VZNPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzSp", String.Empty, $"{prilohaVykazu.VZSPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzIp", String.Empty, $"{prilohaVykazu.VZIPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzPvn", String.Empty, $"{prilohaVykazu.VZPvNZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzUp", String.Empty, $"{prilohaVykazu.VZUPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzGp", String.Empty, $"{prilohaVykazu.VZGPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzRfs", String.Empty, $"{prilohaVykazu.VZRFSZamestnavatel:############0.00}".ToString.Replace(",", "."))

        ' The employee-side bases follow the employer-side ones, but only Np, Sp, Ip and Pvn are
        ' taken from the attachment.
        lXml.ZapisAtributElementText(String.Empty, "vzZecNp", String.Empty, $"{prilohaVykazu.VZNPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzZecSp", String.Empty, $"{prilohaVykazu.VZSPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzZecIp", String.Empty, $"{prilohaVykazu.VZIPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzZecPvn", String.Empty, $"{prilohaVykazu.VZPvNZamestnanec:############0.00}".ToString.Replace(",", "."))

        ' These three employee-side bases are formatted from the constant 0.0, so they are always
        ' "0.00" whatever the attachment holds.
        lXml.ZapisAtributElementText(String.Empty, "vzZecUp", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzZecGp", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzZecRfs", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))

        ' Written only when both ObecPolicajt and MaObecnuPoliciu are true. The code then builds
        ' the first day of the application's current period, with the year from ROT.AppRok.Rok and
        ' the month from ROT.Obdobie, and writes the value only from 1 April 2020 onward. For
        ' example, year 2020 with period 3 gives 1.3.2020, which is earlier, so the attribute is
        ' omitted; period 4 qualifies. Obdobie must be 1 to 12, or the DateTime constructor
        ' throws.
        If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu Then
            If Not (New DateTime(DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger(), DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1) < New DateTime(2020, 4, 1)) Then
                lXml.ZapisAtributElementText(String.Empty, "vzZecOsp", String.Empty, $"{prilohaVykazu.VZOSPZamestnanec:############0.00}".ToString.Replace(",", "."))
            End If
        End If

        ' Premiums follow as pairs per prefix, employer amount (Zamtel) first and employee amount
        ' (Zamnec) second, with the same amount format as the bases.
        lXml.ZapisAtributElementText(String.Empty, "npZamtel", String.Empty, $"{prilohaVykazu.NPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "npZamnec", String.Empty, $"{prilohaVykazu.NPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "spZamtel", String.Empty, $"{prilohaVykazu.SPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "spZamnec", String.Empty, $"{prilohaVykazu.SPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "ipZamtel", String.Empty, $"{prilohaVykazu.IPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "ipZamnec", String.Empty, $"{prilohaVykazu.IPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "pvnZamtel", String.Empty, $"{prilohaVykazu.PvNZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "pvnZamnec", String.Empty, $"{prilohaVykazu.PvNZamestnanec:############0.00}".ToString.Replace(",", "."))

        ' For the Up, Gp and Rfs prefixes only the employer amount comes from the attachment; the
        ' paired employee amount is the constant "0.00".
        lXml.ZapisAtributElementText(String.Empty, "upZamtel", String.Empty, $"{prilohaVykazu.UPZamestnavatel:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "upZamnec", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "gpZamtel", String.Empty, $"{prilohaVykazu.GPZamestnavatel:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "gpZamnec", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "rfsZamtel", String.Empty, $"{prilohaVykazu.RFSZamestnavatel:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "rfsZamnec", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))

        ' Uses the same flags and the same 1 April 2020 cutoff as vzZecOsp, so ospZamnec appears
        ' exactly when vzZecOsp does.
        If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu Then
            If Not (New DateTime(DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger(), DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1) < New DateTime(2020, 4, 1)) Then
                lXml.ZapisAtributElementText(String.Empty, "ospZamnec", String.Empty, $"{prilohaVykazu.OSPZamestnanec:############0.00}".ToString.Replace(",", "."))
            End If
        End If

        ' pocDniStrajku and vylucDobyTrva are always written, even as zero, while pocDniObdobia
        ' appears only when DniObdPar26 is positive.
        lXml.ZapisAtributElementText(String.Empty, "pocDniStrajku", String.Empty, prilohaVykazu.DniStrajku.ToString())

        If prilohaVykazu.DniObdPar26 > 0 Then lXml.ZapisAtributElementText(String.Empty, "pocDniObdobia", String.Empty, prilohaVykazu.DniObdPar26.ToString())
        ' A date equal to Nothing, the default of its type, is skipped. Otherwise it is written
        ' day first with dots, so 5 March 2021 becomes "05.03.2021". The two bounds are checked
        ' separately, so one can appear without the other.
        If prilohaVykazu.VylucDobyObdobieOd <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieOd", String.Empty, prilohaVykazu.VylucDobyObdobieOd.ToString("dd.MM.yyyy"))
        If prilohaVykazu.VylucDobyObdobieDo <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieDo", String.Empty, prilohaVykazu.VylucDobyObdobieDo.ToString("dd.MM.yyyy"))
        lXml.ZapisAtributElementText(String.Empty, "vylucDobyTrva", String.Empty, prilohaVykazu.VylucDobyTrva.ToString())

        ' Closes the element opened at the start; every path through the method reaches this call.
        lXml.EndElement()

    End Sub
    ''' <summary>
    ''' Variant without "icpv" that writes "rozsahSP" whatever its value. Apart from those two
    ''' fields, it produces the same attributes in the same order as PridajPrilohuMVPPText2021, with
    ''' the same type remapping, amount format and date cutoff.
    ''' </summary>
    Private Sub PridajPrilohuMVPPText(ByVal prilohaVykazu As tVykazSocialnaPoistovnaPriloha, ByVal prilohaIndex As Int32, ByVal porc As Int32)

        lXml.StartElementText("poistneZamestnanca")

        lXml.ZapisAtributElementText(String.Empty, "pc", String.Empty, porc.ToString())

        If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Zamestnanec IsNot Nothing Then
            ' The same null guard applies: rc is omitted when the relationship or its employee is
            ' missing.
            lXml.ZapisAtributElementText(String.Empty, "rc", String.Empty, DirectCast(prilohaVykazu.PracovnyPomer.Zamestnanec, tOsoba).RodneCislo.Trim())
        End If

        ' Because this variant has no icpv, pocDni follows rc directly.
        lXml.ZapisAtributElementText(String.Empty, "pocDni", String.Empty, prilohaVykazu.KalenarneDni.ToString())

        If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
            ' Same remapping as the 2021 variant. For example, ZECD1B with VZSPZamestnanec 250
            ' becomes "ZECD1V", while with 0 it stays "ZECD1B".
            If prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDDPP" Then
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD3V")
            ElseIf "|ZECD1B|ZECD1DPP|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1V")
            ElseIf "|ZECD2B|ZECD2DPP|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2V")
            Else
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
            End If
        End If

        lXml.ZapisAtributElementText(String.Empty, "vynimkaVZ", String.Empty, IIf(String.IsNullOrEmpty(prilohaVykazu.VynimkaVZ), "0", prilohaVykazu.VynimkaVZ).ToString())
        ' Unlike the 2021 variant, this writes whatever RozsahSPstr holds. A value of "1" is
        ' written here but omitted there.
        lXml.ZapisAtributElementText(String.Empty, "rozsahSP", String.Empty, prilohaVykazu.RozsahSPstr)

        ' Same formatting as in the 2021 variant: two rounded decimals, no grouping, and a comma
        ' decimal separator replaced by a dot.
        lXml.ZapisAtributElementText(String.Empty, "vzNp", String.Empty, $"{prilohaVykazu.VZNPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzSp", String.Empty, $"{prilohaVykazu.VZSPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzIp", String.Empty, $"{prilohaVykazu.VZIPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzPvn", String.Empty, $"{prilohaVykazu.VZPvNZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzUp", String.Empty, $"{prilohaVykazu.VZUPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzGp", String.Empty, $"{prilohaVykazu.VZGPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzRfs", String.Empty, $"{prilohaVykazu.VZRFSZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzZecNp", String.Empty, $"{prilohaVykazu.VZNPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzZecSp", String.Empty, $"{prilohaVykazu.VZSPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzZecIp", String.Empty, $"{prilohaVykazu.VZIPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "vzZecPvn", String.Empty, $"{prilohaVykazu.VZPvNZamestnanec:############0.00}".ToString.Replace(",", "."))

        ' Constant zero bases, written as "0.00" regardless of the attachment, as in the 2021
        ' variant.
        lXml.ZapisAtributElementText(String.Empty, "vzZecUp", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzZecGp", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzZecRfs", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))

        ' Same ObecPolicajt and MaObecnuPoliciu check and the same 1 April 2020 cutoff on the
        ' application's current year and period.
        If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu Then
            If Not (New DateTime(DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger(), DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1) < New DateTime(2020, 4, 1)) Then
                lXml.ZapisAtributElementText(String.Empty, "vzZecOsp", String.Empty, $"{prilohaVykazu.VZOSPZamestnanec:############0.00}".ToString.Replace(",", "."))
            End If
        End If

        lXml.ZapisAtributElementText(String.Empty, "npZamtel", String.Empty, $"{prilohaVykazu.NPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "npZamnec", String.Empty, $"{prilohaVykazu.NPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "spZamtel", String.Empty, $"{prilohaVykazu.SPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "spZamnec", String.Empty, $"{prilohaVykazu.SPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "ipZamtel", String.Empty, $"{prilohaVykazu.IPZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "ipZamnec", String.Empty, $"{prilohaVykazu.IPZamestnanec:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "pvnZamtel", String.Empty, $"{prilohaVykazu.PvNZamestnavatel:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "pvnZamnec", String.Empty, $"{prilohaVykazu.PvNZamestnanec:############0.00}".ToString.Replace(",", "."))

        ' Again only the employer amounts for Up, Gp and Rfs come from the attachment; the
        ' employee amounts are fixed at "0.00".
        lXml.ZapisAtributElementText(String.Empty, "upZamtel", String.Empty, $"{prilohaVykazu.UPZamestnavatel:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "upZamnec", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "gpZamtel", String.Empty, $"{prilohaVykazu.GPZamestnavatel:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "gpZamnec", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))

        lXml.ZapisAtributElementText(String.Empty, "rfsZamtel", String.Empty, $"{prilohaVykazu.RFSZamestnavatel:############0.00}".ToString.Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "rfsZamnec", String.Empty, $"{0.0:############0.00}".ToString.Replace(",", "."))

        ' Shares the condition of vzZecOsp above, so the two OSP values are written together or
        ' not at all.
        If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu Then
            If Not (New DateTime(DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger(), DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1) < New DateTime(2020, 4, 1)) Then
                lXml.ZapisAtributElementText(String.Empty, "ospZamnec", String.Empty, $"{prilohaVykazu.OSPZamestnanec:############0.00}".ToString.Replace(",", "."))
            End If
        End If

        lXml.ZapisAtributElementText(String.Empty, "pocDniStrajku", String.Empty, prilohaVykazu.DniStrajku.ToString())

        ' Same rules as the 2021 variant: positive-only day count, default dates skipped, dates in
        ' "dd.MM.yyyy" form, and vylucDobyTrva always written.
        If prilohaVykazu.DniObdPar26 > 0 Then lXml.ZapisAtributElementText(String.Empty, "pocDniObdobia", String.Empty, prilohaVykazu.DniObdPar26.ToString())
        If prilohaVykazu.VylucDobyObdobieOd <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieOd", String.Empty, prilohaVykazu.VylucDobyObdobieOd.ToString("dd.MM.yyyy"))
        If prilohaVykazu.VylucDobyObdobieDo <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieDo", String.Empty, prilohaVykazu.VylucDobyObdobieDo.ToString("dd.MM.yyyy"))
        lXml.ZapisAtributElementText(String.Empty, "vylucDobyTrva", String.Empty, prilohaVykazu.VylucDobyTrva.ToString())

        ' Closes the "poistneZamestnanca" element opened at the top of this variant.
        lXml.EndElement()

    End Sub
End Class
End Namespace
