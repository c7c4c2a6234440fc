' Shared helpers for the EcoSun data layer: choosing a PLU number for a card, listing
' accounting-year names, building a fresh application-data context from an existing one, marking
' orders as shipped and notifying about finished tasks. Almost every method reaches its settings
' through the unit of work's AplikaciaDataEcoSun, so switches such as DuplicitaPLUVsetkySklady,
' Miverio and CrmUlohyInfoMailDokoncena decide which branch runs. VratNoveAppData has to run its
' steps in order, because the ROT and its dictionary entry are set up before the year list and the
' main data are filled.
Option Strict Off
Option Explicit On
Imports System.Drawing
Imports System.Web.UI
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports ObneDor.EcoSun.Base
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Utils
Imports ObneDor.EcoSun.Win
Imports System.Management
Imports FMKasoTaxIS
Imports DevExpress.Dialogs.Win
Imports DevExpress.Printing.Core.Native
Imports DevExpress.Utils.Design
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.DTO
Imports System.Net.Http
Imports System.Net.Http.Json
Imports System.Text.Json

Partial Public Class DataSpolfunEcoSun

    ''' <summary>
    ''' Below the maximum from VratVolnePLU_Max, the result is the smallest CisloPLU at or above
    ''' pHladatOdPLU that passes the self-join on CisloPLU, plus one. When the start is at or above
    ''' that maximum, the maximum is returned unchanged.
    ''' </summary>
    Public Shared Function VratVolnePLU_Diera(pKarta As tKarta, pHladatOdPLU As Integer) As Integer
        Dim ito = pKarta
        Dim itn = pHladatOdPLU
        Dim MaxPLU = VratVolnePLU_Max(ito)
        If itn < MaxPLU Then
            ' When PLU numbers may not repeat across all warehouses, the search is limited to
            ' cards in the same Sklad as pKarta. Otherwise cards from every warehouse are counted.
            If ito.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DuplicitaPLUVsetkySklady = False Then
                Return (From l In ito.Uow.Query(Of tKarta)()
                        Join r In ito.Uow.Query(Of tKarta)() On l.CisloPLU Equals r.CisloPLU - 1
                        Where r Is Nothing AndAlso l.Sklad.Oid = ito.Sklad.Oid AndAlso l.CisloPLU >= itn
                        Select l.CisloPLU).Min() + 1
            Else
                Return (From l In ito.Uow.Query(Of tKarta)()
                        Join r In ito.Uow.Query(Of tKarta)() On l.CisloPLU Equals r.CisloPLU - 1
                        Where r Is Nothing AndAlso l.CisloPLU >= itn
                        Select l.CisloPLU).Min() + 1
            End If
        Else
            Return MaxPLU
        End If
    End Function

    ''' <summary>
    ''' Returns the names of accounting years from newest to oldest, starting at the application's
    ''' current year.
    ''' </summary>
    Public Shared Function DajUctovneRokyPrePoslednuNC(uow As UnitOfWorkEcoSun) As List(Of String)
        Dim xpr = From l In uow.Query(Of tUctovnyRok) Select l
        Dim ret As List(Of tUctovnyRok)
        ' Calendar years and the Utility application compare only the start year with Rok and sort
        ' by Nazov. Any other year setup compares full start dates with the current year's start
        ' and sorts by Zaciatok.
        If uow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny OrElse uow.AplikaciaDataEcoSun.ROT.Aplikacia = eAplikaciaTyp.Utility Then
            ret = (From p In xpr Where p.Zaciatok.Year <= CInt(uow.AplikaciaDataEcoSun.Rok)).OrderByDescending(Function(p) p.Nazov).Select(Function(p) p).ToList

        Else
            ret = (From p In xpr Where p.Zaciatok.Date <= uow.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Date).OrderByDescending(Function(p) p.Zaciatok).Select(Function(p) p).ToList
        End If
        Dim retStr As New List(Of String)
        For Each r In ret
            ' The list stops at the first year flagged BezDatFENREVEL. That year and every older
            ' year after it are left out, so the descending order matters.
            If r.BezDatFENREVEL Then Exit For
            retStr.Add(r.Nazov)
        Next
        Return retStr
    End Function

    ''' <summary>
    ''' Vrati novy AplikaciaDataEcoSun pre rok, obdobie a aplikaciu podla ZdrojADE.
    ''' </summary>
    Public Shared Function VratNoveAppData(ZdrojADE As AplikaciaDataEcosun) As AplikaciaDataEcosun
        Dim pRok = ZdrojADE.Rok()
        Dim pObdobie = ZdrojADE.ROT.Obdobie
        Dim pAplikacia = ZdrojADE.ROT.Aplikacia
        Dim pAppRok = ZdrojADE.ROT.AppRok
        Dim b_DictionarySun = ZdrojADE.DictionarySun
        Dim b_ConnectionString As String = ZdrojADE.SpolocneAppData.ConnectStringSun
        Dim b_AktualneDatoveProstredie = ZdrojADE.AktualneDatoveProstredie
        Dim b_Oid = ZdrojADE.AktualnyUzivatel.Oid
        Dim b_odkazAplikaciaWin = ZdrojADE.odkazAplikaciaWin
        Dim spolocneData = New SpolocneAppDataEcoSun
        ' The object is created as Cash, but its ROT is given the source's Aplikacia below, so the
        ' ROT carries the source's application type.
        Dim ApplicationData As New AplikaciaDataEcosun(eAplikaciaTyp.Cash, spolocneData)
        '------------------------------------------------------------------definovanie ROT a dictionary
        Dim newAppRok As New AppRok
        newAppRok.BolaZmenaUzivatelov = pAppRok.BolaZmenaUzivatelov
        newAppRok.KonverziaRoku = pAppRok.KonverziaRoku
        newAppRok.PopisRoku = pAppRok.PopisRoku
        newAppRok.Rok = pRok
        newAppRok.RokuKoniec = pAppRok.RokuKoniec
        newAppRok.RokuZaciatok = pAppRok.RokuZaciatok
        newAppRok.VerziaDatRoku = pAppRok.VerziaDatRoku

        Dim actROT As New AppRokObdobieTyp
        actROT.AppRok = newAppRok
        actROT.Obdobie = pObdobie
        actROT.Aplikacia = pAplikacia
        ApplicationData.ROT = actROT
        Dim mc As New ROTDict
        ' The dictionary key is "rok;obdobie;aplikacia" with the application enum as its integer,
        ' for example year R, period O and application 3 give "R;O;3".
        Dim st = String.Format("{0};{1};{2}", pRok, pObdobie, CInt(pAplikacia))
        mc.ROT.Add(st, actROT)
        ApplicationData.ROTDict = mc
        ' The year list is filled from a unit of work opened on the source for the same year,
        ' after ROT and ROTDict are already set on the new object.
        Using uow = ZdrojADE.DajUowRok(pRok, "1")
            SpolocneAppDataEcoSun.NaplnZoznamRokov(uow, ApplicationData)
        End Using
        Dim oAppMainData As New AplikaciaMain
        oAppMainData.AddToDict(ApplicationData.StartRot, b_odkazAplikaciaWin)
        oAppMainData.ROTDict = ApplicationData.ROTDict
        ApplicationData.oAplikaciaMainData = oAppMainData
        ApplicationData.odkazAplikaciaWin = b_odkazAplikaciaWin
        ApplicationData._DictionarySun = b_DictionarySun
        ' The data layer assumes the schema already exists and creates none. The connection string
        ' is also copied into the new shared data.
        ApplicationData.NastavDefaultDataLayerPreDP(b_ConnectionString, AutoCreateOption.SchemaAlreadyExists, True)
        ApplicationData.SpolocneAppDataEcoSun.ConnectStringSun = b_ConnectionString
        ApplicationData.AktualneDatoveProstredie = b_AktualneDatoveProstredie
        ' The user is looked up again by Oid through the new object, after its data layer is set,
        ' and that user's permissions are then loaded.
        ApplicationData.AktualnyUzivatel = DataSpolFun.UzivatelByOid(b_Oid, ApplicationData)
        ApplicationData.NacitajOpravnenieAktualnehoUzivatela(False)
        Return ApplicationData
    End Function

#Region "Generovanie Dokladov priebehov"

    Public Shared Sub NastavExpedovaneNaObjednavky(dok As tDokladVE)
        ' This only applies when Miverio is set. Orders with no source document are skipped.
        If dok.Uow.AplikaciaDataEcoSun.SpolocneAppData.Miverio Then
            For Each dokP As tDokladOPF2FS In dok.Objednavky
                Dim objOUpdate = dokP.Objednavka
                If objOUpdate?.ZdrojDokladOpf IsNot Nothing Then
                    ' Application logic is switched off on the source order before its state
                    ' changes. The order is then cloned into the order's ZdrojRok.
                    objOUpdate.ZdrojDokladOpf.AplikacnaLogikaVypnuta = True
                    objOUpdate.ZdrojDokladOpf.StavOBJ = tDokladOPF.eStavObjednavky.Expedovana
                    objOUpdate.ZdrojDokladOpf.KlonujDoRoku(False, objOUpdate.ZdrojRok)
                End If
            Next
        End If

    End Sub

#End Region

#Region "kompatibilita s minuloročnými verziami: --------------------"

    ''' <summary>
    ''' Returns (False, "") when the task or its assigner is missing. Otherwise it starts as (True,
    ''' "") and changes only when a mail is attempted or the assigner has no address.
    ''' </summary>
    Public Shared Function NotifikaciaMailDokoncenaUloha(EditUloha As tUloha, predDokoncene As Boolean, SposobOdoslania As eMailySposobOdoslania) As (Ok As Boolean, Msg As String)
        If EditUloha Is Nothing Then Return (False, "")
        If EditUloha.Zadal Is Nothing Then Return (False, "")
        Dim res = (True, "")
        Dim Sprava = ""
        Dim ado = EditUloha.Uow.AplikaciaData
        If CType(ado, AplikaciaDataEcoSun).Nastavenia.Uzivatel.CrmUlohyInfoMailDokoncena Then
            If EditUloha.Dokoncene Then
                ' Notification runs only on the change from not done to done, so saving an already
                ' finished task again sends nothing.
                If predDokoncene = False Then
                    If Not ZhodaZadavatelVykonal(ado, EditUloha) Then
                        If String.IsNullOrEmpty(EditUloha.Zadal.Mail) = False Then
                            '------------------------------Sledovatelia-----------------------------
                            Dim adresati() As String = Nothing
                            ' Assigning Nothing to a Boolean and an Integer gives False and 0, the
                            ' starting values handed to PridajAdresatov.
                            Dim kopirovat As Boolean = Nothing
                            Dim pocetadresatov As Integer = Nothing
                            DataSpolFun.PridajAdresatov(EditUloha.SledujuOid, adresati, kopirovat, pocetadresatov, EditUloha.Uow)
                            res = PosliMailPriDokoncenejUlohe(EditUloha.Zadal.Mail, adresati, EditUloha, SposobOdoslania)
                        Else
                            Sprava = String.Format(My.Resources.Pro_DataSpolfunEcoSun_NieJeDefinovanyEMailPrePouzivatela0, EditUloha.Zadal.LoginMeno)
                            res = (False, Sprava)
                        End If
                    End If
                    ' The mobile notification is sent on every completion change. That includes
                    ' cases where the assigner also did the task or where the mail failed.
                    PosliMobilnuNotifikaciuPriUlohe(False, EditUloha)
                End If
            End If
        End If
        Return res

    End Function

    Public Shared Function NotifikaciaMailNovaUloha(EditUloha As tUloha, predTermin As Date,
                                          predZodpovedny As tUzivatel, SposobOdoslania As eMailySposobOdoslania, predNovyZaznam As Boolean) As (Ok As Boolean, Msg As String)
        ' Keeps the older five-argument form working by passing False as the extra last argument
        ' of the fuller overload.
        Return NotifikaciaMailNovaUloha(EditUloha, predTermin, predZodpovedny, SposobOdoslania, predNovyZaznam, False)
    End Function

#End Region

End Class
