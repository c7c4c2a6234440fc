Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.LookAndFeel.ActiveSkin
Imports DevExpress.LookAndFeel
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025

    Inherits _frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        CType(Me.BCs06r058.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06r057.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06r056.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs06DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.BCs05r054a.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r50a_04odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r50a_02strata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r48_04odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r48_03odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r48_02strata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r47_04odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r47_03odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r47_02strata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1br01koniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1br01zaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1br02koniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r054.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r053.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r052.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r051.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r50_04odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r50_03odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r50_02strata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r49_04odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r49_03odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r49_02strata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r046.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r045.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r044.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r043.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r042.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r041.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r040.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05r039.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1br02zaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs05dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.BCs04tab1ar06koniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar06zaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCS04tab1r07vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1r07prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar02koniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04Tab1ar01koniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar01zaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04ukoncujemKRPar6ods34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04ukoncujemKRPar6ods12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04uplatnujemKRPar6ods34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04uplatnujemKRPar6ods12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04vydavkyPercPar6ods4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04vydavkyPercPar6ods12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04vydavkyPar6ods4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04vydavkyPar6ods3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04vydavkyPar6ods12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04mikrodanovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar05zaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar05koniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar04zaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar04koniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar03zaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar03koniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04tab1ar02zaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04poistne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r13vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r12vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r11vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r10vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r09vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r08vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r13prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r12prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r11prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r10prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r09prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r08prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs04DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.BDs03r35datumZmluvaUver.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs03r35datumZmluvaUver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r06vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r05vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r04vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r03vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r02vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r35danovyBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs03r35datumUrocenieUveru.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs03r35datumUrocenieUveru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r35mesiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r06prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r05prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r04prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r03prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r02prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r01prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r01vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r38.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r36a.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r35zaplateneUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs03dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.BTs02r28email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r27telefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34zakladDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34rocneZuctovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34podalaDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34Rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r34meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r34RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r34RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_uplatnujem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_a.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4R01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_4meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_4RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_4RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_3meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_3RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_3RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2R01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_2meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_2RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_2RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1R01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_1meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_1RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_1RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r31manzelRCza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r31manzelRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r31manzelMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r32manzelUplatnujem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r29poberalDochodok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r30sumaDochodku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34azakladDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r32manzelMesiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r32manzelPrijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.BD_s01_r12_tin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BT_s01_r12_do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BT_s01_r12_do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BT_s01_r12_od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BT_s01_r12_od.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r21rodneCisloZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r26stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r22ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r21rodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r20titulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r20titulPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r19meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r16psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r17obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BChs01_nerezident.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r06TitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r06TitulPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r05Meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BChs01_prepojenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r24psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R23supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R25obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r18priezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r03HlavnaCinnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r15supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r14ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R09psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R08supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r11stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r10obecDanovnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r07ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r04priezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditS01R03SkNaceStr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokPriznania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDPdod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDPopr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPriznaniaDodat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditS01R01DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditS01r02datumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditS01r02datumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDieta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDieta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDieta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDieta4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDietaSpolu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladDanovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladDruhaOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPocetDeti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPercentoZoZakladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrepocitanyZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZdenníka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemss014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemss015, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemss016, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemss018, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSS019, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSS020, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSS021, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSs022, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSS023, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSSprijmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSSvydavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemNapocetzHK, Me.BarButtonItemNapocetVlOrg})
        Me.BarManagerEdit.MaxItemId = 21
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemNapocetVlOrg, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemNapocetzHK, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl20)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl19)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl11)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl8)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl18)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl17)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestaNaUlozenieXML)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl16)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl15)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl14)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl13)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl12)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl10)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl9)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl7)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl6)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl5)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl4)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl3)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamknuty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(925, 250, 426, 486)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'XtraScrollableControl20
        '
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r14)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r13)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r12)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r11)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r10)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r9)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r8)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r7)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r6)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r5)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r4)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r3)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r2)
        Me.XtraScrollableControl20.Controls.Add(Me.BCs19r1)
        Me.XtraScrollableControl20.Controls.Add(Me.BTs19dic)
        Me.XtraScrollableControl20.Controls.Add(Me.PictureBox20)
        resources.ApplyResources(Me.XtraScrollableControl20, "XtraScrollableControl20")
        Me.XtraScrollableControl20.Name = "XtraScrollableControl20"
        '
        'BCs19r14
        '
        Me.BCs19r14.EnterIndex = 0
        Me.BCs19r14.EnterStop = False
        Me.BCs19r14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r14, "BCs19r14")
        Me.BCs19r14.MenuManager = Me.BarManagerEdit
        Me.BCs19r14.Name = "BCs19r14"
        Me.BCs19r14.NemenitDisabledColor = False
        Me.BCs19r14.NezobrazovatKalkulacku = True
        Me.BCs19r14.NezobrazovatNulu = False
        Me.BCs19r14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r14.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r14.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r13
        '
        Me.BCs19r13.EnterIndex = 0
        Me.BCs19r13.EnterStop = False
        Me.BCs19r13.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r13, "BCs19r13")
        Me.BCs19r13.MenuManager = Me.BarManagerEdit
        Me.BCs19r13.Name = "BCs19r13"
        Me.BCs19r13.NemenitDisabledColor = False
        Me.BCs19r13.NezobrazovatKalkulacku = True
        Me.BCs19r13.NezobrazovatNulu = False
        Me.BCs19r13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r13.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r12
        '
        Me.BCs19r12.EnterIndex = 0
        Me.BCs19r12.EnterStop = False
        Me.BCs19r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r12, "BCs19r12")
        Me.BCs19r12.MenuManager = Me.BarManagerEdit
        Me.BCs19r12.Name = "BCs19r12"
        Me.BCs19r12.NemenitDisabledColor = False
        Me.BCs19r12.NezobrazovatKalkulacku = True
        Me.BCs19r12.NezobrazovatNulu = False
        Me.BCs19r12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r11
        '
        Me.BCs19r11.EnterIndex = 0
        Me.BCs19r11.EnterStop = False
        Me.BCs19r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r11, "BCs19r11")
        Me.BCs19r11.MenuManager = Me.BarManagerEdit
        Me.BCs19r11.Name = "BCs19r11"
        Me.BCs19r11.NemenitDisabledColor = False
        Me.BCs19r11.NezobrazovatKalkulacku = True
        Me.BCs19r11.NezobrazovatNulu = False
        Me.BCs19r11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r11.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r10
        '
        Me.BCs19r10.EnterIndex = 0
        Me.BCs19r10.EnterStop = False
        Me.BCs19r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r10, "BCs19r10")
        Me.BCs19r10.MenuManager = Me.BarManagerEdit
        Me.BCs19r10.Name = "BCs19r10"
        Me.BCs19r10.NemenitDisabledColor = False
        Me.BCs19r10.NezobrazovatKalkulacku = True
        Me.BCs19r10.NezobrazovatNulu = False
        Me.BCs19r10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r9
        '
        Me.BCs19r9.EnterIndex = 0
        Me.BCs19r9.EnterStop = False
        Me.BCs19r9.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r9, "BCs19r9")
        Me.BCs19r9.MenuManager = Me.BarManagerEdit
        Me.BCs19r9.Name = "BCs19r9"
        Me.BCs19r9.NemenitDisabledColor = False
        Me.BCs19r9.NezobrazovatKalkulacku = True
        Me.BCs19r9.NezobrazovatNulu = False
        Me.BCs19r9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r9.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r9.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r8
        '
        Me.BCs19r8.EnterIndex = 0
        Me.BCs19r8.EnterStop = False
        Me.BCs19r8.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r8, "BCs19r8")
        Me.BCs19r8.MenuManager = Me.BarManagerEdit
        Me.BCs19r8.Name = "BCs19r8"
        Me.BCs19r8.NemenitDisabledColor = False
        Me.BCs19r8.NezobrazovatKalkulacku = True
        Me.BCs19r8.NezobrazovatNulu = False
        Me.BCs19r8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r8.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r8.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r7
        '
        Me.BCs19r7.EnterIndex = 0
        Me.BCs19r7.EnterStop = False
        Me.BCs19r7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r7, "BCs19r7")
        Me.BCs19r7.MenuManager = Me.BarManagerEdit
    End Sub

End Class
End Namespace
