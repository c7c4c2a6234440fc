' Prepares data for Fenrevel reports. A helper wraps one rptData and four XPO collections, and
' ConnectSessionFenrevel must run first: it binds the collections to the report's unit of work,
' filters them and takes over stored report parameters. The lazy properties then cache the first
' object of a collection or the parameter object. VratObrazokCesta resolves picture paths with
' catalog fallbacks, and PripravGrupu registers each document once in Rpt.GroupsDict. Option
' Compare Text makes string comparisons here, such as Koncovka = "*", case-insensitive.
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class RptHelperFenrevel
    Public Rpt As rptData
    Public XpCollectionFirma As XPCollectionSun
    Public XpCollectionUzivatel As XPCollectionSun
    Public XpCollectionNastGlobal As XPCollectionSun
    Public XpCollectionParametreRPT As XPCollectionSun

    Sub New(Report As rptData)
        Rpt = Report
    End Sub

    ''' <summary>
    ''' Call this before reading the properties. When the unit of work carries memory parameters,
    ''' the parameter collection is bound to their own memory unit of work rather than to the
    ''' report's.
    ''' </summary>
    Public Sub ConnectSessionFenrevel(lXpCollectionFirma As XPCollectionSun, lXpCollectionUzivatel As XPCollectionSun, lXpCollectionNastGlobal As XPCollectionSun, lXpCollectionParametreRPT As XPCollectionSun)
        XpCollectionFirma = lXpCollectionFirma
        XpCollectionUzivatel = lXpCollectionUzivatel
        XpCollectionNastGlobal = lXpCollectionNastGlobal
        XpCollectionParametreRPT = lXpCollectionParametreRPT
        ' The designer has no application data or user, so no filters are set there. At run time,
        ' missing application data is created so that the own-organization Oid and the current
        ' user can be read.
        If Not Systemove.IsDesignMode Then
            If Rpt.oAplikaciaData Is Nothing Then Rpt.oAplikaciaData = New AplikaciaDataEcosun(eAplikaciaTyp.EcoSunFenrevel, New SpolocneAppDataEcoSun())
            XpCollectionFirma.Criteria = CriteriaOperator.Parse("[Oid]=?", CType(Rpt.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
            XpCollectionUzivatel.Criteria = CriteriaOperator.Parse("[Oid]=?", Rpt.oAplikaciaData.AktualnyUzivatel.Oid)
        End If
        XpCollectionFirma.Session = CType(Rpt.uow, UnitOfWorkSun)
        XpCollectionUzivatel.Session = CType(Rpt.uow, UnitOfWorkSun)
        XpCollectionNastGlobal.Session = CType(Rpt.uow, UnitOfWorkSun)

        'ak sa generoval report z Evidencie parametrov
        If CType(Rpt.uow, UnitOfWorkSun).oMemoryParametreRpt IsNot Nothing Then
            Rpt.oMemoryParametreRpt = CType(Rpt.uow, UnitOfWorkSun).oMemoryParametreRpt
            XpCollectionParametreRPT.Session = Rpt.oMemoryParametreRpt.MemoryUow
            ' Load fills the parameter collection at once from the memory unit of work. The
            ' report's Tag is replaced only when the parameter object carries a ParamTagRep.
            XpCollectionParametreRPT.Load()
            If Rpt.oMemoryParametreRpt.oReportParObj IsNot Nothing Then
                Rpt.oReportParObj = Rpt.oMemoryParametreRpt.oReportParObj
                If Rpt.oMemoryParametreRpt.oReportParObj.ParamTagRep IsNot Nothing Then Rpt.Tag = Rpt.oMemoryParametreRpt.oReportParObj.ParamTagRep
            End If

        End If
    End Sub

    Dim _RptParam As tParametreReport
    Public ReadOnly Property RptParam As tParametreReport
        Get
            ' The value is cached only once it is found. While no memory parameters exist, this
            ' returns Nothing and tries again on the next read. The cast requires a
            ' MemoryParametreRptEcoSun.
            If _RptParam Is Nothing Then
                If Rpt.oMemoryParametreRpt IsNot Nothing Then _RptParam = CType(Rpt.oMemoryParametreRpt, MemoryParametreRptEcoSun).otPrametreRPT
            End If
            Return _RptParam
        End Get
    End Property

    Dim _RptGlobalEcoSun As tNastaveniaEcoSunGlobal
    Public ReadOnly Property RptGlobalEcoSun As tNastaveniaEcoSunGlobal
        Get
            If _RptGlobalEcoSun Is Nothing Then
                If XpCollectionNastGlobal.Count > 0 Then _RptGlobalEcoSun = CType(XpCollectionNastGlobal.Object(0), tNastaveniaEcoSunGlobal)
            End If
            Return _RptGlobalEcoSun
        End Get
    End Property

    Dim _RptVlastnaFirma As tOrganizacia
    Public ReadOnly Property RptVlastnaFirma As tOrganizacia
        Get
            If _RptVlastnaFirma Is Nothing Then
                ' Relies on the Oid filter from ConnectSessionFenrevel; without it this is just any
                ' first organization.
                If XpCollectionFirma.Count > 0 Then _RptVlastnaFirma = CType(XpCollectionFirma.Object(0), tOrganizacia)
            End If
            Return _RptVlastnaFirma
        End Get
    End Property

    ''' <summary>
    ''' Reads a member by name and converts it with CStr. A Nothing object or a Nothing value both
    ''' give an empty string.
    ''' </summary>
    Public Function VratTextTyp(zKoho As XPObjectObneDor, akePole As String) As String
        Dim retval As String = ""
        If zKoho IsNot Nothing Then
            retval = CStr(zKoho.GetMemberValue(akePole))
        End If
        Return If(retval, String.Empty)
    End Function

    ''' <summary>
    ''' Searches in this order: the NAME_POSTFIX.EXT file under the picture folder plus subdir, then
    ''' the SpolocnyObrazok of the catalog item whose Cislo matches the cleaned name, then the same
    ''' search for that item's group item. Returns an empty string when nothing exists.
    ''' </summary>
    Public Function VratObrazokCesta(nazovObraz As String, subdir As String, Koncovka As String, PostfixObrazku As Object) As String
        Dim retSuborObrazku As String = ""
        If String.IsNullOrEmpty(Koncovka) Then Koncovka = "*"

        ' Folder and subdir are joined without adding a separator, so the pieces must already
        ' carry their own path separators.
        Dim CestaPreObrazky = String.Concat(Rpt.cestaPreObrazky.Trim, subdir)
        If Not String.IsNullOrEmpty(nazovObraz) AndAlso PostfixObrazku IsNot Nothing Then
            ' Names are cleaned with OdstranZleZnaky and uppercased. If cleaning leaves "ab" as it
            ' is, a postfix text "S" and extension "png" give AB_S.png.
            Dim nazovObrazBezZleZnaky = tPostfixObrazky.OdstranZleZnaky(nazovObraz).ToUpper()
            ' With no extension given, "*" serves as a search pattern and the first matching file
            ' in the top folder is taken. A missing folder gives no match.
            If Koncovka = "*" Then
                ' v tomto pripade iba pre prvicku to poskladam ako hladam
                If Directory.Exists(CestaPreObrazky) Then
                    Dim polebobrazky = FastDirectoryEnumerator.GetFilesArray(CestaPreObrazky, nazovObrazBezZleZnaky + "_" + PostfixObrazku.Text + "." + Koncovka, SearchOption.TopDirectoryOnly)
                    If polebobrazky.Length > 0 Then
                        retSuborObrazku = polebobrazky(0)

                    End If
                End If
            Else
                retSuborObrazku = CestaPreObrazky + nazovObrazBezZleZnaky + "_" + PostfixObrazku.Text + "." + Koncovka
                If Not File.Exists(retSuborObrazku) Then retSuborObrazku = ""
            End If
        End If
        If retSuborObrazku = "" AndAlso Not String.IsNullOrEmpty(nazovObraz) Then
            Dim obrNazovBezZleZnaky = tPostfixObrazky.OdstranZleZnaky(nazovObraz).ToUpper()
            Dim uplneOblubeny As tKatalog = (From k As tKatalog In CType(Rpt.uow, UnitOfWorkSun).Query(Of tKatalog)() Where k.Cislo = obrNazovBezZleZnaky).FirstOrDefault

            If uplneOblubeny IsNot Nothing Then
                retSuborObrazku = CestaPreObrazky + uplneOblubeny.SpolocnyObrazok
            End If
            If Not File.Exists(retSuborObrazku) Then retSuborObrazku = ""
            ' An item that points to a group item gets the whole search again, using the group
            ' item's number with the same subdir, extension and postfix.
            If retSuborObrazku = "" AndAlso uplneOblubeny?.SkupinovaOid.IsNotEmpty Then
                Dim SkupinovyTovar As tKatalog = (From k As tKatalog In CType(Rpt.uow, UnitOfWorkSun).Query(Of tKatalog)() Where k.Oid = uplneOblubeny.SkupinovaOid).FirstOrDefault
                If SkupinovyTovar IsNot Nothing Then
                    retSuborObrazku = VratObrazokCesta(SkupinovyTovar.Cislo, subdir, Koncovka, PostfixObrazku)
                End If

            End If
        End If
        Return retSuborObrazku
    End Function

    ''' <summary>
    ''' A tZapocet goes to PripravGrupuZapocet and leaves doklad Nothing, so the block below is
    ''' skipped. Objects of neither type add nothing.
    ''' </summary>
    Public Sub PripravGrupu(lDoklado As XPObjectObneDor, NazovReportu As String, lIdcislo As String)
        Dim doklad As tDoklad
        If TypeOf lDoklado Is tZapocet Then
            PripravGrupuZapocet(CType(lDoklado, tZapocet), NazovReportu, lIdcislo)
        Else
            doklad = TryCast(lDoklado, tDoklad)
        End If
        If doklad IsNot Nothing Then
            ' Only one entry is kept per id number. A missing dictionary, an empty id or an id
            ' already present adds nothing, so the first document with a given id wins.
            If Rpt.GroupsDict IsNot Nothing AndAlso Not String.IsNullOrEmpty(lIdcislo) AndAlso Not Rpt.GroupsDict.ContainsKey(lIdcislo) Then
                Dim popisDoklad As String = String.Concat(NazovReportu, " ", lIdcislo)
                ' With Cyralio set, the description has no space between report name and number.
                If doklad.AplikaciaDataEcoSun.SpolocneAppData.Cyralio Then popisDoklad = String.Concat(NazovReportu, lIdcislo)
                Dim poslanmailu As String = ""
                Dim nazovOrg As String = ""
                Dim oidOrg As String = ""
                ' ked pre potreby cenovej ponuky potrebujeme znovu generovat cenovu ponuku a nemame parameter typu dokladu
                If CType(doklad, tDokladFenrevelShop)?.Organizacia IsNot Nothing Then
                    oidOrg = CType(doklad, tDokladFenrevelShop).Organizacia.Oid.ToString
                    poslanmailu = CType(doklad, tDokladFenrevelShop).Organizacia.Mail?.Cislo
                    If doklad.AdresaDorucenia?.Prevadzka?.Mail IsNot Nothing AndAlso Not doklad.AdresaDorucenia.Prevadzka.Mail.Cislo.IsEmpty Then poslanmailu = doklad.AdresaDorucenia.Prevadzka.Mail.Cislo.Trim
                    nazovOrg = CType(doklad, tDokladFenrevelShop).Organizacia.Nazov
                End If
                Dim CisloFaRoha As String = If(TypeOf doklad Is tDokladVE, CType(doklad, tDokladVE).CisloFa.ToString, "")

                Dim KeyDatCislo As String = lIdcislo
                ' Requires Rpt.oMemoryParametreRpt and its oReportParObj to be set, as
                ' ConnectSessionFenrevel does for reports started from stored parameters. The
                ' approval flag is true only in state Schválené.
                Rpt.GroupsDict.Add(KeyDatCislo, New GroupsReports(0, 0, popisDoklad, doklad, doklad.Oid.ToString, doklad.GetType, oidOrg, poslanmailu, nazovOrg, Rpt.oMemoryParametreRpt.oReportParObj.TypDokladu, doklad.StavSchvalenia = eWfsStavZaznamu.Schválené, CisloFaRoha))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Registers a tZapocet the same way, with these differences: the recipient falls back to the
    ''' organization's invoice mail when the general mail is empty, the approval flag is always True
    ''' and no invoice number is passed.
    ''' </summary>
    Private Sub PripravGrupuZapocet(lZapocet As tZapocet, NazovReportu As String, lIdcislo As String)

        If lZapocet IsNot Nothing Then
            If Rpt.GroupsDict IsNot Nothing AndAlso Not String.IsNullOrEmpty(lIdcislo) AndAlso Not Rpt.GroupsDict.ContainsKey(lIdcislo) Then
                Dim popisDoklad As String = String.Concat(NazovReportu, " ", lIdcislo)
                If lZapocet.AplikaciaDataEcoSun.SpolocneAppData.Cyralio Then popisDoklad = String.Concat(NazovReportu, lIdcislo)
                Dim poslanmailu As String = ""
                Dim nazovOrg As String = ""
                Dim oidOrg As String = ""
                ' ked pre potreby cenovej ponuky potrebujeme znovu generovat cenovu ponuku a nemame parameter typu dokladu
                If lZapocet.Organizacia IsNot Nothing Then
                    oidOrg = lZapocet.Organizacia.Oid.ToString
                    poslanmailu = lZapocet.Organizacia.Mail?.Cislo
                    If poslanmailu.IsEmpty Then poslanmailu = lZapocet.Organizacia.MailFaktura?.Cislo
                    nazovOrg = lZapocet.Organizacia.Nazov
                End If

                Dim KeyDatCislo As String = lIdcislo
                Rpt.GroupsDict.Add(KeyDatCislo, New GroupsReports(0, 0, popisDoklad, lZapocet, lZapocet.Oid.ToString, lZapocet.GetType, oidOrg, poslanmailu, nazovOrg, Rpt.oMemoryParametreRpt.oReportParObj.TypDokladu, True, ""))
            End If
        End If

    End Sub

End Class
End Namespace
