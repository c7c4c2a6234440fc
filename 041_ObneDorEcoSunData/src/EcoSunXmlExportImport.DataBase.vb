' Helpers for an import that map XML records onto database objects in the given unit of work, plus
' exchange-rate helpers. Each get-or-create function returns Nothing for a Nothing record. It
' first tries to reuse an existing object, matching by Oid only when DruhOperacie is
' Import_KompletVrataneOid and otherwise by a business key. Failing that, it creates a new object
' in the unit of work and copies the record's fields. Nothing is committed here.
Imports System.Runtime.CompilerServices
Imports System.Xml
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports Newtonsoft.Json
Imports ObneDor.Fw.Data.GlobalDataError
Imports ObneDor.EcoSun.Data.EcosunXmlStruktury
Imports ObneDor.EcoSun.Data.EcosunXmlBase
Imports ObneDor.EcoSun.Data.ReadKLFromFrankfurter

Partial Public Class EcoSunXmlExportImport
    Inherits EcosunXmlBase

#Region "Funkcie pre Get or Create"

    ''' <summary>
    ''' Looks up the group by Skupina first and tries Oid only after that, which is the reverse of
    ''' the other lookups in this region.
    ''' </summary>
    Private Function NajdiAleboVytvorSkupinuKariet(ByVal uow As UnitOfWorkEcoSun, xmlSkup As XmlKartaSkupina) As tKartaSkupina
        If xmlSkup Is Nothing Then Return Nothing
        ' The second XPQuery argument (True) makes the query also see uncommitted objects in this
        ' unit of work, so a group created earlier in the same import is found again instead of
        ' being duplicated.
        Dim skup As tKartaSkupina = (From x As tKartaSkupina In New XPQuery(Of tKartaSkupina)(uow, True)
                                     Where x.Skupina = xmlSkup.Skupina).FirstOrDefault

        If skup Is Nothing AndAlso Me.DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            skup = (From x As tKartaSkupina In New XPQuery(Of tKartaSkupina)(uow, True)
                    Where x.Oid = xmlSkup.Oid).FirstOrDefault
        End If

        If skup Is Nothing Then
            skup = New tKartaSkupina(uow)
            ' The record's Oid is copied only in the Oid-preserving mode, so the new row keeps the
            ' identifier the XML references; in other modes the object gets its own Oid.
            If Me.DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then skup.Oid = xmlSkup.Oid
            skup.Skupina = xmlSkup.Skupina
            skup.Nazov = xmlSkup.Nazov
        End If
        Return skup
    End Function

    ''' <summary>
    ''' Lookup order for the status is Oid first (Oid-preserving mode only), then a match on Popis
    ''' alone, and only then creation.
    ''' </summary>
    Private Function NajdiAleboVytvorStavOD(ByVal uow As UnitOfWorkEcoSun, xmlStavOD As XmlStavOD) As tStavOD
        If xmlStavOD Is Nothing Then Return Nothing

        Dim stavOd As tStavOD = Nothing

        If stavOd Is Nothing AndAlso Me.DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            stavOd = (From x In New XPQuery(Of tStavOD)(uow, True)
                      Where x.Oid = xmlStavOD.Oid).FirstOrDefault
        End If

        If stavOd Is Nothing Then
            stavOd = (From x In New XPQuery(Of tStavOD)(uow, True)
                      Where x.Popis = xmlStavOD.Popis).FirstOrDefault
        End If

        If stavOd Is Nothing Then
            stavOd = New tStavOD(uow)
            If Me.DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then stavOd.Oid = xmlStavOD.Oid
            stavOd.Popis = xmlStavOD.Popis
        End If
        Return stavOd
    End Function


    Private Function NajdiAleboVytvorDopravu(ByVal uow As UnitOfWorkEcoSun, xml As XmlDoprava) As tDoprava
        If xml Is Nothing Then Return Nothing

        Dim ojb As tDoprava = Nothing

        If ojb Is Nothing AndAlso Me.DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            ojb = (From x In New XPQuery(Of tDoprava)(uow, True)
                   Where x.Oid = xml.Oid).FirstOrDefault
        End If


        ' A transport is reused only when both Nazov and Prepravca match; two records that share a
        ' Nazov but have different carriers produce two objects.
        If ojb Is Nothing Then
            ojb = (From x In New XPQuery(Of tDoprava)(uow, True)
                   Where x.Nazov = xml.Nazov AndAlso x.Prepravca = xml.Prepravca).FirstOrDefault
        End If

        If ojb Is Nothing Then
            ojb = New tDoprava(uow)
            If Me.DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then ojb.Oid = xml.Oid
            ojb.Nazov = xml.Nazov
            ojb.Prepravca = xml.Prepravca
            ' The intrastat transport is resolved only when a new transport is created; an
            ' existing transport that is found keeps its current DopravaIntrastat, even if the XML
            ' names a different one.
            ojb.DopravaIntrastat = NajdiAleboVytvorDopravuIntrastat(uow, xml.DopravaIntrastat)
        End If
        Return ojb
    End Function

    Private Function NajdiAleboVytvorDopravuIntrastat(ByVal uow As UnitOfWorkEcoSun, xml As XmlDopravaIntrastat) As tDopravaIntrastat
        If xml Is Nothing Then Return Nothing

        Dim ojb As tDopravaIntrastat = Nothing

        If ojb Is Nothing AndAlso Me.DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            ojb = (From x In New XPQuery(Of tDopravaIntrastat)(uow, True)
                   Where x.Oid = xml.Oid).FirstOrDefault
        End If

        If ojb Is Nothing Then
            ' Fallback match requires both Kod and Nazov, so the same Kod with a different Nazov
            ' creates a new intrastat record.
            ojb = (From x In New XPQuery(Of tDopravaIntrastat)(uow, True)
                   Where x.Kod = xml.Kod AndAlso x.Nazov = xml.Nazov).FirstOrDefault
        End If

        If ojb Is Nothing Then
            ojb = New tDopravaIntrastat(uow)
            If Me.DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then ojb.Oid = xml.Oid
            ojb.Kod = xml.Kod
            ojb.Nazov = xml.Nazov
        End If
        Return ojb
    End Function


#End Region


#Region "Pomocné funkcie"

    Private Sub NacitajKurzList()

        ' Asks the shared app data to load the rate list with the Dni90 range from the ECB enum.
        Call ADE.SpolocneAppDataEcoSun.NacitajKurzListok(ReadKLFromECB.eRozsahStiahnutiaECB.Dni90)
    End Sub

    ''' <summary>
    ''' Zistí kurz medzi 2 menami na základe ich názvov menaKodZdroj a menaKodCiel.
    ''' Napr. 1 EUR = 1.39 USD
    ''' </summary>
    ''' <param name="menaKodZdroj">Mena zdrojová, napr. EUR</param>
    ''' <param name="menaKodCiel">Mena cieľová, napr. USD</param>
    ''' <param name="datumDokladu">Dátum, ku ktorému sa hľadá kurz</param>
    ''' <returns></returns>
    Private Function VratKurzMedziInymiMenami(ByVal menaKodZdroj As String, menaKodCiel As String,
                                                     ByVal datumDokladu As Date) As Decimal
        ' The request carries the source and target currency codes, the document date and the
        ' lookup flags as set here; the shared app data performs the actual rate lookup.
        Dim req As New clsFrankfurterKurzReq With {.MenaZdroj = menaKodZdroj, .MenaCiel = menaKodCiel, .DatumKurzu = datumDokladu, .PozriKurzPreDatumMinus1Den = True, .PodlaECB = False, .PodlaNarodnejBankyZdrojovejMeny = True}

        Dim Rsp As clsFrankfurterKurzRsp = ADE.SpolocneAppDataEcoSun.NacitajKurzMedziInymiMenami(req)
        ' On a failed response the function returns no fallback value such as 0 or 1 and throws
        ' with the response message, so callers must handle the exception.
        If Rsp.Ok Then
            Return Rsp.Kurz
        Else
            Throw New Exception(Rsp.Sprava)
        End If
    End Function

#End Region


#Region "Import firma do dataabázy"
#End Region

End Class
