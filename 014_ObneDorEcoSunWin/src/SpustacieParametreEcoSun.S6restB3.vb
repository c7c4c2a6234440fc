' Written from its caller (SpustParametre, switch -?EN / -HELP, which shows it with Info.Oznam): the help text of the
' command line, listing the switches SpustParametre handles.
Partial Public Class SpustacieParametreEcoSun

    ''' <summary> Pomoc k prepínačom príkazového riadku (prepínače, ktoré obsluhuje SpustParametre). </summary>
    Private ReadOnly Property InfoParam As String
        Get
            Dim prepinace As String() = {"-SILENT:", "-RUN:", "-ZASTUP:", "-ZAL:", "-rPOHLVFP", "-rFENREVEL2CRM", "-INI", "-rSGE", "-rSGI", "-rM", "-rCCD", "-rCCM", "-rRALRAREX", "-rNOTIFCPA", "-rTRZBA24", "-rGLS", "-rSOFTIP", "-rSFTMSSQL", "-rDOBROTAIN", "-rDOBROTAOUT", "-RILSY", "-rPREPSKL", "-rPREPOBRATUAZLAVY", "-rABSECENY2", "-rPodpisAPosliFA",  "-rTestPodpisAPosliFA", "-rHromadnePosielanieFA", "-rOdoslatStavyObjNaClickEshop", "-rAKTSTAVOVBALIKOV", "-rGENEROVANIEPREVODIEK", "-rNOTIFMD", "-rNOTIFKAR", "-rHROMADNEMAILY", "-D:", "-BJSCANBOXES", "-BJSCAN", "-BJPREHSTROJBOXES", "-BJPREHSTROJ", "-BJPREHODDBOXES", "-BJPREHODD", "-DALLEVIOSKSYNCHRONIZACIA", "-ABI", "-EUBI", "-APITBvypis", "-rImportEdiObj", "-rImportMrpObjV", "-rExportObrarelObjV", "-rZAKKARNAR", "-rImportBASEObjD", "-rRemoteSyncKartyUplne", "-rRemoteSyncKartyRychle", "-rPosliMiMailAkMamPrijateEFaktury", "-rSpustiPrijatieEFaktur", "-rImportujEFakturyDoFaDoslych", "-rSpustiPrijatieAImportEFakturDoFaDoslych", "-rSpustiOdosielanieEFaktur"}
            Return "Prepínače príkazového riadku:" & vbCrLf &
                   "-SILENT:<profil.ini> aplikácia beží bez rozhrania, -RUN:<profil> spustí profil a hneď importuje," & vbCrLf &
                   "-D:<prostredie> názov s medzerami treba dať do úvodzoviek." & vbCrLf & vbCrLf &
                   String.Join(", ", prepinace)
        End Get
    End Property

End Class
