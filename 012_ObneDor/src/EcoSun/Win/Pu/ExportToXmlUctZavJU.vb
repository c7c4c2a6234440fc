' Fills an accounting-statement XML template for one record of type tUctZavVykazJU and then
' decides where the resulting file should be stored. RozhodniAkyXml takes the record from the
' inherited sourceObject and prepares the template through InicializujParametre. It then hands
' over to DanovePriznanie2Xml2020, which writes the header (//hlavicka) and the two body sections
' (//telo/ucFo1, //telo/ucFo2) through the inherited lXml. That method then calls SaveXML and sets
' VyslednaCielovaCesta. Both methods share lDP, so DanovePriznanie2Xml2020 relies on
' RozhodniAkyXml having assigned it first.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports System
Imports System.Xml
Imports System.Xml.Serialization

Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils

Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI

Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
Public Class ExportToXmlUctZavJU
    Inherits ExportToXML

    ''' <summary>
    ''' Record being exported. It is assigned only in RozhodniAkyXml and read by every element write
    ''' in DanovePriznanie2Xml2020, so calling the latter directly without the former leaves it
    ''' unset.
    ''' </summary>
    Public lDP As tUctZavVykazJU

#Region " Variables "
    ''' <summary>
    ''' Passed as the directory argument of InicializujParametre when the template is prepared.
    ''' </summary>
    Private tempUserDirectory As String
#End Region

#Region " Properties "

#End Region

#Region "Constructors "
    ''' <summary>
    ''' Hands the application data to ExportToXML, which owns the shared export state (lXml, uow,
    ''' sourceObject, VyslednaCielovaCesta).
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)

    End Sub
#End Region

    ''' <summary>
    ''' lAke and lNeprepisuj are forwarded unchanged to InicializujParametre, and lAke is also
    ''' passed on to the filling step. Without a source object the method returns silently and
    ''' nothing is prepared or written.
    ''' </summary>
    Public Sub RozhodniAkyXml(ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)
        If Me.sourceObject Is Nothing Then Exit Sub

        ' The assignment converts sourceObject to tUctZavVykazJU, so a source of any other type
        ' raises InvalidCastException here, before the template is touched.
        lDP = Me.sourceObject

        Dim nule As String = String.Empty

        Dim aXmlNazov As String = String.Empty
        ' Both branches choose the same base name, so "uzfo2014.xml" is used for the template and
        ' target arguments whatever RokUZ holds.
        If lDP.RokUZ = 2024 Then
            aXmlNazov = "uzfo2014"
        Else
            aXmlNazov = "uzfo2014"
        End If
        ' Must run before DanovePriznanie2Xml2020, which checks ChybaPriTvorbeXML right away and
        ' writes into lXml.
        InicializujParametre("UZFO", tempUserDirectory, aXmlNazov & ".xml", "", aXmlNazov & ".xml", "", lAke, lNeprepisuj)
        DanovePriznanie2Xml2020(lAke)
    End Sub

    Friend Sub DanovePriznanie2Xml2020(ByVal lAke As Integer)
        ' A negative ChybaPriTvorbeXML stops the method before any element is written, the
        ' document is saved or a target path is chosen.
        If ChybaPriTvorbeXML < 0 Then Return

        ' The settings come from the application data of the unit of work. Of the objects read
        ' here, only the organisation's tax office (DU) is used later, as the fallback folder for
        ' the output path.
        Dim S As NastaveniaEcoSun = CType(Me.uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia

        Dim DU As tDanovyUrad = S.Global.VlastnaOrganizacia.DanovyUrad
        Dim lOrgZ As tOrganizacia = S.Global.VlastnaOrganizacia
        Dim aICP As String = lOrgZ.ICDPH
        Dim aDrO As String = String.Empty
        '===============================================================================================
        lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "den", If(lDP.DatumUctZav = Nothing, "", lDP.DatumUctZav.ToString("dd")))
        ' A Date compared with Nothing tests for its default value (DateTime.MinValue), so an
        ' unset closing date writes empty day, month and year elements instead of zeros.
        lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "mesiac", If(lDP.DatumUctZav = Nothing, "", lDP.DatumUctZav.ToString("MM")))
        lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "rok", If(lDP.DatumUctZav = Nothing, "", lDP.DatumUctZav.ToString("yyyy")))

        '================================ Úvodné stiahnuté z registrov ===================================
        lXml.SetElementValueByParentPath("//hlavicka", "dic", 0, 0, "dic", lDP.S01DIC)
        lXml.SetElementValueByParentPath("//hlavicka", "ico", 0, 0, "ico", lDP.S01ICO)
        ' The activity code is split by fixed positions, with separators expected at indexes 2 and
        ' 5. For "01.11.0" (length 7), k1 = "01", k2 = "11" and k3 = "0". A shorter code fills
        ' only the parts its length allows: "01.1" writes only k1. With ?. a null code gives a
        ' null Length, which If treats as False, so nothing is written.
        If lDP.S01SkNaceStr?.Length > 2 Then lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "k1", lDP.S01SkNaceStr.Substring(0, 2))
        If lDP.S01SkNaceStr?.Length > 4 Then lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "k2", lDP.S01SkNaceStr.Substring(3, 2))
        If lDP.S01SkNaceStr?.Length > 6 Then lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "k3", lDP.S01SkNaceStr.Substring(6, 1))


        ' These three flags form a one-of-three choice: at most one gets "1". If
        ' DruhUctovnejZavierky matches none of the three values, all of them are "0".
        lXml.SetElementValueByParentPath("//hlavicka/uctovnaZavierka", "uctovnaZavierka", 0, 0, "riadna", If(lDP.DruhUctovnejZavierky = eUZFOdruh.UZ_riadna, "1", "0"))
        lXml.SetElementValueByParentPath("//hlavicka/uctovnaZavierka", "uctovnaZavierka", 0, 0, "mimoriadna", If(lDP.DruhUctovnejZavierky = eUZFOdruh.UZ_mimoriadna, "1", "0"))
        lXml.SetElementValueByParentPath("//hlavicka/uctovnaZavierka", "uctovnaZavierka", 0, 0, "priebezna", If(lDP.DruhUctovnejZavierky = eUZFOdruh.UZ_priebežná, "1", "0"))

        ' The "00" format pads months to two digits (3 becomes "03") and leaves four-digit years
        ' unchanged (2024 stays "2024").
        lXml.SetElementValueByParentPath("//hlavicka/zaObdobie/od", "od", 0, 0, "mesiac", lDP.MesOD.ToString("00"))
        lXml.SetElementValueByParentPath("//hlavicka/zaObdobie/od", "od", 0, 0, "rok", lDP.RokOD.ToString("00"))
        lXml.SetElementValueByParentPath("//hlavicka/zaObdobie/do", "do", 0, 0, "mesiac", lDP.MesDO.ToString("00"))
        lXml.SetElementValueByParentPath("//hlavicka/zaObdobie/do", "do", 0, 0, "rok", lDP.RokDO.ToString("00"))

        ' The same month/year layout for the preceding period, taken from the p-suffixed fields.
        lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "mesiac", lDP.MesODp.ToString("00"))
        lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "rok", lDP.RokODp.ToString("00"))
        lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "mesiac", lDP.MesDOp.ToString("00"))
        lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "rok", lDP.RokDOp.ToString("00"))

        ' Name and address fields are copied as stored on the record, with no trimming or
        ' formatting.
        lXml.SetElementValueByParentPath("//hlavicka/nazovUJ", "nazovUJ", 0, 0, "riadok", lDP.S01nazov)
        lXml.SetElementValueByParentPath("//hlavicka/miestoPodnikania", "miestoPodnikania", 0, 0, "ulica", lDP.S01Ulica)
        lXml.SetElementValueByParentPath("//hlavicka/miestoPodnikania", "miestoPodnikania", 0, 0, "cislo", lDP.S01SupisneCislo)
        lXml.SetElementValueByParentPath("//hlavicka/miestoPodnikania", "miestoPodnikania", 0, 0, "psc", lDP.S01psc)
        lXml.SetElementValueByParentPath("//hlavicka/miestoPodnikania", "miestoPodnikania", 0, 0, "obec", lDP.S01obec)
        lXml.SetElementValueByParentPath("//hlavicka/miestoPodnikania", "miestoPodnikania", 0, 0, "telefon", lDP.S01telefon)
        lXml.SetElementValueByParentPath("//hlavicka/miestoPodnikania", "miestoPodnikania", 0, 0, "email", lDP.S01email)

        ' In a custom format string "." is a literal, so the date always comes out as
        ' day.month.year with dots whatever the current culture is. An unset date writes an empty
        ' value.
        lXml.SetElementValueByParentPath("//hlavicka", "zostaveneDna", 0, 0, "zostaveneDna", If(lDP.DatumZostavena = Nothing, "", lDP.DatumZostavena.ToString("dd.MM.yyyy")))
        '=================================================================================================================
        Dim lOK As Boolean = True
        ' ucFo1 holds twelve flat children, r01 to r12, each filled from the S02 field with the
        ' same row number. Every amount is passed through ZaokruhliUctZavJU with the argument 2
        ' before it is written.
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r01", ZaokruhliUctZavJU(lDP.S02r01PredajTovaru, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r02", ZaokruhliUctZavJU(lDP.S02r02PredajVyrobkov, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r03", ZaokruhliUctZavJU(lDP.S02r03ostatnePrijmy, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r04", ZaokruhliUctZavJU(lDP.S02r04prijmyCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r05", ZaokruhliUctZavJU(lDP.S02r05zasoby, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r06", ZaokruhliUctZavJU(lDP.S02r06sluzby, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r07", ZaokruhliUctZavJU(lDP.S02r07mzdy, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r08", ZaokruhliUctZavJU(lDP.S02r08poistne, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r09", ZaokruhliUctZavJU(lDP.S02r09socFond, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r10", ZaokruhliUctZavJU(lDP.S02r10vydavky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r11", ZaokruhliUctZavJU(lDP.S02r11vydavkyCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo1", "ucFo1", 0, 0, "r12", ZaokruhliUctZavJU(lDP.S02r12rozdielPV, 2))

        Dim lOK1 As Boolean = True

        ' ucFo2 nests one element per row, r01 to r21, each with two columns. The p-prefixed S03
        ' field always goes to s1 and the b-prefixed field to s2, so swapping these would silently
        ' exchange the two columns for that row.
        lXml.SetElementValueByParentPath("//telo/ucFo2/r01", "r01", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r01pnehmotnyMajetok, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r01", "r01", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r01bnehmotnyMajetok, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r02", "r02", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r02phmotnyMajetok, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r02", "r02", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r02bhmotnyMajetok, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r03", "r03", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r03pfinancnyMajetok, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r03", "r03", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r03bfinancnyMajetok, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r04", "r04", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r04pzasobyCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r04", "r04", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r04bzasobyCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r05", "r05", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r05pmaterial, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r05", "r05", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r05bmaterial, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r06", "r06", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r06ptovar, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r06", "r06", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r06btovar, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r07", "r07", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r07pvyrobky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r07", "r07", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r07bvyrobky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r08", "r08", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r08ppohladavky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r08", "r08", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r08bpohladavky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r09", "r09", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r09pfinancnyCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r09", "r09", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r09bfinancnyCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r10", "r10", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r10ppeniaze, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r10", "r10", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r10bpeniaze, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r11", "r11", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r11pucty, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r11", "r11", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r11bucty, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r12", "r12", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r12pfinMaj, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r12", "r12", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r12bfinMaj, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r13", "r13", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r13ppriebeznePolozky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r13", "r13", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r13bpriebeznePolozky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r14", "r14", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r14popravnePolozky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r14", "r14", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r14bopravnePolozky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r15", "r15", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r15pmajetokCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r15", "r15", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r15bmajetokCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r16", "r16", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r16prezervy, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r16", "r16", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r16brezervy, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r17", "r17", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r17pzavazky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r17", "r17", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r17bzavazky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r18", "r18", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r18puvery, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r18", "r18", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r18buvery, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r19", "r19", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r19popravnaPolozka, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r19", "r19", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r19bopravnaPolozka, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r20", "r20", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r20pzavazkyCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r20", "r20", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r20bzavazkyCelkom, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r21", "r21", 0, 0, "s1", ZaokruhliUctZavJU(lDP.S03r21prozdielMajetokZavazky, 2))
        lXml.SetElementValueByParentPath("//telo/ucFo2/r21", "r21", 0, 0, "s2", ZaokruhliUctZavJU(lDP.S03r21brozdielMajetokZavazky, 2))

        '=================================================================================================================
        lXml.SaveXML()
        If My.Computer.FileSystem.FileExists(DajCielovySuborNazovXML) Then
        End If

        ' The target path is decided only after SaveXML has run. A folder stored on the record
        ' takes priority over the tax office's folder.
        VyslednaCielovaCesta = lDP.CestaNaUlozenieXML
        Dim Ps As String = String.Empty

        ' In Visual Basic a Nothing string equals String.Empty, so a record path that was never
        ' set also falls through to the tax office branch.
        If VyslednaCielovaCesta <> String.Empty Then
            ' Both branches append the same name, with 2024 fixed in it, so the file name is
            ' "UZFO_2024" followed by Ps and ".xml" whatever RokUZ holds.
            If lDP.RokUZ = 2024 Then
                VyslednaCielovaCesta = VyslednaCielovaCesta & "\UZFO_" & 2024.ToString & Ps & ".xml"
            Else
                VyslednaCielovaCesta = VyslednaCielovaCesta & "\UZFO_" & 2024.ToString & Ps & ".xml"
            End If
        Else
            ' A missing tax office, or one with no folder configured, leads to the marker value
            ' rather than to a path.
            If DU IsNot Nothing Then
                If DU.CestaNaUlozenieDanPrehl <> String.Empty Then
                    If lDP.RokUZ = 2024 Then
                        VyslednaCielovaCesta = DU.CestaNaUlozenieDanPrehl & "\UZFO_" & 2024.ToString & Ps & ".xml"
                    Else
                        VyslednaCielovaCesta = DU.CestaNaUlozenieDanPrehl & "\UZFO_" & 2024.ToString & Ps & ".xml"
                    End If
                Else
                    ' "NeexistujeAdresar" is a literal marker, not a folder. Anything that reads
                    ' VyslednaCielovaCesta has to compare against this exact text to tell that no
                    ' destination folder was found.
                    VyslednaCielovaCesta = "NeexistujeAdresar"
                End If
            Else
                VyslednaCielovaCesta = "NeexistujeAdresar"
            End If
        End If

    End Sub

End Class
End Namespace
