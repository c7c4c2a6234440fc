Namespace EcoSun.Dbf.Import
    ''' <summary>
    ''' s17 g021f: the kinds of dbf import 021's VFP import (ImportVfpFENREVEL.4) routes rows by
    ''' (DbfImportHelper.TypImp). Each value is the one the import's own callers set before the read.
    ''' </summary>
    Public NotInheritable Class Pomocne
        Public Enum eTypImportu
            ''' <summary>par_*.dbf into ImpNetPar (the default TypImp 0)</summary>
            FenrevelCiselniky = 0
            ''' <summary>ImportFenrevelParDokladov: document parameters (TypImp 1)</summary>
            FenrevelDoklady = 1
            ''' <summary>ImportujPoznamkuKObjektu: poznamky.dbf (TypImp 10)</summary>
            FenrevelPoznamky = 10
            ''' <summary>notes of the cases (sz.dbf) only; no caller sets it yet</summary>
            FenrevelPoznamkySZ = 11
            ''' <summary>KARTY_DOP1.dbf, the card's additional data (TypImp 20)</summary>
            FenrevelKarta_AZ_A = 20
            ''' <summary>DbfImportPceny: pceny.dbf, supplier prices of the goods</summary>
            FenrevelKatalogDranodor = 30
            ''' <summary>KontrolaKartDranodor: the check of the cards (TypImp 40)</summary>
            FenrevelKatalogKontrola = 40
            ''' <summary>ZrovnajUhrady: VE_uhra.dbf (TypImp 1)</summary>
            Uhrady_1 = 1
            ''' <summary>ZrovnajUhrady: PE_uhra.dbf (TypImp 2)</summary>
            Uhrady_2 = 2
            ''' <summary>KontrolaUhradyNuhradene: NET_VeSaldo.dbf (eVfpFenrevelImport.UhradyKoVE)</summary>
            KontrolaUhrady = 130
            ''' <summary>KontrolaUhradyNuhradene: NET_PeSaldo.dbf (eVfpFenrevelImport.UhradyKoPE)</summary>
            KontrolaUhrady_2 = 131
        End Enum
    End Class
End Namespace
