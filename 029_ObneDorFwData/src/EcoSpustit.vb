Imports DevExpress.XtraEditors
Imports System.Windows.Forms

''' <summary>
''' Vsetko is 0, the value of an unset field, and 1 to 5 each name a single step.
''' </summary>
Public Enum EcoSpustit
    Vsetko = 0
    LenStrukturuDBF = 1
    LenDefaultSDF = 2
    LenNaplnanieOpravneni = 3
    LenCiselnikoveData = 4
    LenNacitanieAktaulOpravnenia = 5
    ' Names part 036 (ObneDor.Fw.Win) passes: the start, a full conversion, the setup of a new user and
    ' the run without dialogs convert everything; code lists alone; nothing at all.
    Startovacieparametre = 0
    Konverzia = 0
    Setup = 0
    bezdialogusub = 0
    KonverziaCiselnikov = 4
    Nespustit = -1
    ' Names other files use: not run, the conversion, everything (forced, new database); the rest are runs of their own.
    Force = Vsetko
    Nemoze = Nespustit
    NaPoslednejVerzii = Konverzia
    nic = Nespustit
    Aktualizuj = Konverzia
    <Global.System.ComponentModel.Browsable(False)> Zaznamenat = 100
    Konvertuj = Konverzia
    <Global.System.ComponentModel.Browsable(False)> BezTestovOrTransakci = 101
    <Global.System.ComponentModel.Browsable(False)> IgnorovatPrepinacTestyKontroly = 102
    AutomatickaPoZmene = Konverzia
    <Global.System.ComponentModel.Browsable(False)> EditWinUI = 103
    NovaDatabaza = Vsetko
End Enum
