' Holds process-wide settings shared through one VB module: writable flags that switch
' customer-specific labels and colours, groupings of eTpoh document kinds, theme-aware colours,
' and label lookups over My.Resources. Every colour property calls AplikaciaData.TmavySkin() on
' each read to pick a dark or light value, and the four switched Pripad colours check ZalderaConst
' before the theme. The label properties choose between resource variants by WelnedorConst or
' TelvinorConst when they are read, so a flag must be set before the labels it affects are read.
' InList tests membership in the eTpoh lists, and two set-once properties hold lists assigned by
' other code.
Imports System.Drawing
Imports ObneDor.Fw.Data

Public Module Konstanty

    ''' <summary>
    ''' A module has one copy of each field for the whole process. The non-Const fields here, such
    ''' as VyvojovaVerzia, ZaokruhlenieDokladov (default 2) and PrebiehaNapocetKV (default False),
    ''' can be reassigned by any caller, and every other caller sees the change.
    ''' </summary>
    Public VyvojovaVerzia As Boolean = True
    ''' <summary>
    ''' Far-future upper bound for a validity-to date. It is a writable field, so reassigning it
    ''' changes the bound for every reader.
    ''' </summary>
    Public MaxDatumPlatnostDo As Date = New Date(2999, 12, 31)

    ''' <summary>
    ''' Despite the Const suffix, these three are writable Boolean fields that start False.
    ''' WelnedorConst switches the client and contact labels, ZalderaConst overrides the Pripad
    ''' colours in both themes, and TelvinorConst switches the device labels. Each flag is read at
    ''' the moment a property is accessed, so a change applies from the next read.
    ''' </summary>
    Public WelnedorConst As Boolean = False
    Public ZalderaConst As Boolean = False
    Public TelvinorConst As Boolean = False
    ''' <summary>
    ''' A true Const, so its value is copied into any referencing assembly at compile time, and
    ''' changing it requires those assemblies to be rebuilt.
    ''' </summary>
    Public Const INT_PotrebnaVerziaDat As Integer = 3865

    Public MapyOSMConst As Boolean = True

    Public ZaokruhlenieDokladov As Integer = 2
    Public PrebiehaNapocetKV As Boolean = False


    ''' <summary>
    ''' The eTpoh groupings are public, writable List fields, so adding or removing an item changes
    ''' the result of every InList call on that list. The sets overlap: VE is in Externe,
    ''' VydajeSkladove, Predajne, MD, DPH, Vydaje and Uctovane.
    ''' </summary>
    Public eTpohExterne As New List(Of eTpoh) From {eTpoh.VE, eTpoh.PE, eTpoh.PDFD, eTpoh.CD, eTpoh.OV_PFD, eTpoh.PDFV, eTpoh.CP, eTpoh.OD_PFV, eTpoh.SHOP}
    Public eTpohInterne As New List(Of eTpoh) From {eTpoh.VI, eTpoh.PI}
    ''' <summary>
    ''' The two skladove lists split eTpohUctovane by direction: PI and PE go to receipts, VI and VE
    ''' go to issues. SHOP is added to the issue side even though it is not in eTpohUctovane.
    ''' </summary>
    Public eTpohPrijmySkladove As New List(Of eTpoh) From {eTpoh.PI, eTpoh.PE}
    Public eTpohVydajeSkladove As New List(Of eTpoh) From {eTpoh.VI, eTpoh.VE, eTpoh.SHOP}
    Public eTpohPredajne As New List(Of eTpoh) From {eTpoh.VE, eTpoh.CP, eTpoh.OD_PFV, eTpoh.SHOP}
    Public eTpohNakupne As New List(Of eTpoh) From {eTpoh.PE, eTpoh.CD, eTpoh.OV_PFD}
    ''' <summary>
    ''' eTpohMD is eTpohPredajne plus PDFV, and eTpohDL is eTpohNakupne plus PDFD, so each
    ''' advance-payment kind sits on one side only.
    ''' </summary>
    Public eTpohMD As New List(Of eTpoh) From {eTpoh.VE, eTpoh.CP, eTpoh.OD_PFV, eTpoh.SHOP, eTpoh.PDFV}
    Public eTpohDL As New List(Of eTpoh) From {eTpoh.PE, eTpoh.CD, eTpoh.OV_PFD, eTpoh.PDFD}
    Public eTpohDPH As New List(Of eTpoh) From {eTpoh.VE, eTpoh.PE, eTpoh.PDFD, eTpoh.PDFV, eTpoh.SHOP}
    ''' <summary>
    ''' CSP, INV and VP appear here but in neither eTpohExterne nor eTpohInterne, and CSV appears
    ''' only in eTpohVydaje. An income or expense check can therefore be true for kinds that the
    ''' external/internal split does not cover.
    ''' </summary>
    Public eTpohPrijmy As New List(Of eTpoh) From {eTpoh.PE, eTpoh.PI, eTpoh.PDFD, eTpoh.CD, eTpoh.OV_PFD, eTpoh.CSP, eTpoh.INV, eTpoh.VP}
    Public eTpohVydaje As New List(Of eTpoh) From {eTpoh.VE, eTpoh.VI, eTpoh.PDFV, eTpoh.CP, eTpoh.OD_PFV, eTpoh.CSV, eTpoh.SHOP}
    Public eTpohUctovane As New List(Of eTpoh) From {eTpoh.VE, eTpoh.VI, eTpoh.PE, eTpoh.PI}
    ''' <summary>
    ''' In line with this, PDFD and PDFV appear in neither eTpohUctovane nor the two skladove lists.
    ''' </summary>
    Public eTpohPreddavky As New List(Of eTpoh) From {eTpoh.PDFD, eTpoh.PDFV}  ' Prijaté a vydané prevadzkové preddavky - nikdy nie su uctovane a nikdy nie su v skladoch
    ''' <summary>
    ''' Both members are also in eTpohDL and eTpohDPH.
    ''' </summary>
    Public eTpohPrijataDPH As New List(Of eTpoh) From {eTpoh.PDFD, eTpoh.PE}  ' Doklady nie su filtrovane podla uctovania , MD/DL ale ich DPH sa musi zohladnit ! 
   

    ''' <summary>
    ''' No colour getter caches its result, so a theme change shows up the next time the property is
    ''' read. Here the dark value is lighter than Color.RoyalBlue (65, 105, 225) in every channel,
    ''' the opposite direction from the background colours below.
    ''' </summary>
    Public ReadOnly Property ColorPrijmu As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(145, 164, 229)
            Else
                Return Color.RoyalBlue
            End If

        End Get
    End Property
    Public ReadOnly Property BackColorVE As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(66, 105, 68)
            Else
                Return Color.FromArgb(186, 225, 168)
            End If
        End Get
    End Property
    ''' <summary>
    ''' For most BackColor properties, the dark colour is the light one with 120 subtracted from
    ''' each channel, floored at 0. For example, BackColorPE turns 235,185,185 into 115,65,65.
    ''' BackColorVE, BackColorPripadProjekt and BackColorPripadReklamacia use dark values chosen
    ''' separately.
    ''' </summary>
    Public ReadOnly Property BackColorPE As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(115, 65, 65)
            Else
                Return Color.FromArgb(235, 185, 185)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorVI As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(59, 107, 106)
            Else
                Return Color.FromArgb(179, 227, 226)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorPI As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(113, 115, 65)
            Else
                Return Color.FromArgb(233, 235, 185)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorOVPFD As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(115, 83, 65)
            Else
                Return Color.FromArgb(235, 203, 185)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorODPFV As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(48, 104, 79)
            Else
                Return Color.FromArgb(168, 224, 199)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorCD As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(97, 65, 115)
            Else
                Return Color.FromArgb(217, 185, 235)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorCP As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(84, 104, 48)
            Else
                Return Color.FromArgb(204, 224, 168)
            End If
        End Get
    End Property

    Public ReadOnly Property BackColorPDFV As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(64, 87, 65)
            Else
                Return Color.FromArgb(184, 207, 185)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorPDFD As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(89, 79, 72)
            Else
                Return Color.FromArgb(209, 199, 192)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorSaldo As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(127, 104, 41)
            Else
                Return Color.FromArgb(247, 224, 161)
            End If
        End Get
    End Property

    Public ReadOnly Property BackColorKatalog As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(60, 86, 120)
            Else
                Return Color.FromArgb(180, 206, 240)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorKarty As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(74, 79, 120)
            Else
                Return Color.FromArgb(194, 199, 240)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorOrganizacie As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(127, 116, 41)
            Else
                Return Color.FromArgb(247, 236, 161)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorPrevadzky As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(125, 130, 57)
            Else
                Return Color.FromArgb(245, 250, 177)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorOsoby As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(107, 130, 57)
            Else
                Return Color.FromArgb(227, 250, 177)
            End If
        End Get
    End Property

    Public ReadOnly Property BackColorUlohy As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(135, 50, 41)
            Else
                Return Color.FromArgb(255, 170, 161)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorPripadObchod As Color
        Get
            ' With ZalderaConst set, the case colours ignore the theme and return the same colour
            ' in light and dark. The non-Zaldera values here are the same as BackColorZariadenie.
            If ZalderaConst Then
                Return Color.FromArgb(144, 238, 144)
            Else
                If AplikaciaData.TmavySkin() Then
                    Return Color.FromArgb(135, 45, 0)
                Else
                    Return Color.FromArgb(255, 165, 0)
                End If
            End If
        End Get
    End Property

    Public ReadOnly Property BackColorPripadProjekt As Color
        Get
            ' ZalderaConst is checked before the theme, so the Zaldera colour wins in both themes.
            If ZalderaConst Then
                Return Color.FromArgb(250, 128, 114)
            Else
                If AplikaciaData.TmavySkin() Then
                    Return Color.FromArgb(0, 99, 105)
                Else
                    Return Color.FromArgb(95, 158, 160)
                End If
            End If
        End Get
    End Property

    Public ReadOnly Property BackColorPripadReklamacia As Color
        Get
            ' The Zaldera colour here is the same as the light BackColorPrehliadka.
            If ZalderaConst Then
                Return Color.FromArgb(250, 235, 215)
            Else
                If AplikaciaData.TmavySkin() Then
                    Return Color.FromArgb(112, 50, 50)
                Else
                    Return Color.FromArgb(205, 92, 92)
                End If
            End If
        End Get
    End Property

    Public ReadOnly Property BackColorPripadServis As Color
        Get
            ' The Zaldera colour is the light Servis colour of the other branch, and the light
            ' Obchod colour under ZalderaConst.
            If ZalderaConst Then
                ' 65, 105, 225 is the same value as Color.RoyalBlue, which is the light
                ' ColorPrijmu.
                Return Color.FromArgb(65, 105, 225)
            Else
                If AplikaciaData.TmavySkin() Then
                    Return Color.FromArgb(24, 118, 24)
                Else
                    Return Color.FromArgb(144, 238, 144)
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' Unlike the four Pripad colours above, this one is not switched by ZalderaConst, and neither
    ''' is BackColorPripadZakazka below; only the theme decides.
    ''' </summary>
    Public ReadOnly Property BackColorPripadSchvalovanie As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(102, 64, 15)
            Else
                ' Several light values in this group match named System.Drawing colours:
                ' 222,184,135 is BurlyWood, 135,206,250 is LightSkyBlue, 255,192,203 is Pink,
                ' 255,165,0 is Orange, 250,235,215 is AntiqueWhite and 255,182,193 is LightPink.
                Return Color.FromArgb(222, 184, 135)
            End If
        End Get
    End Property

    Public ReadOnly Property BackColorPripadZakazka As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(15, 86, 130)
            Else
                Return Color.FromArgb(135, 206, 250)
            End If
        End Get
    End Property

    Public ReadOnly Property BackColorPraca As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(135, 72, 83)
            Else
                Return Color.FromArgb(255, 192, 203)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Shares both values with BackColorPripadObchod outside ZalderaConst, so changing one without
    ''' the other makes the two colours differ.
    ''' </summary>
    Public ReadOnly Property BackColorZariadenie As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(135, 45, 0)
            Else
                Return Color.FromArgb(255, 165, 0)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorPrehliadka As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(130, 115, 95)
            Else
                Return Color.FromArgb(250, 235, 215)
            End If
        End Get
    End Property
    Public ReadOnly Property BackColorPorucha As Color
        Get
            If AplikaciaData.TmavySkin() Then
                Return Color.FromArgb(135, 62, 73)
            Else
                Return Color.FromArgb(255, 182, 193)
            End If
        End Get
    End Property


#Region "ALSARIO - Registraturny denik"

    ''' <summary>
    ''' Stays Nothing until the first non-Nothing assignment, so readers of AlsarioPomocka must
    ''' allow for Nothing.
    ''' </summary>
    Private _alsarioPomocka As List(Of AlsarioRegistraturnyDennikPomocka)
    Public Property AlsarioPomocka As List(Of AlsarioRegistraturnyDennikPomocka)
        Get
            Return _alsarioPomocka
        End Get
        Set(value As List(Of AlsarioRegistraturnyDennikPomocka))
            ' The setter tests the property, which reads the same field. Assigning Nothing while
            ' the field is empty keeps it empty, so a later list is still accepted. Once a list is
            ' held, every later value, Nothing included, is ignored. The list is stored by
            ' reference, so later changes the caller makes to it are seen here.
            If AlsarioPomocka Is Nothing Then _alsarioPomocka = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same Nothing-until-first-list rule as _alsarioPomocka.
    ''' </summary>
    Private _alsarioUseky As List(Of AlsarioRegistraturnyDennikPomockaUsek)
    Public Property AlsarioUseky As List(Of AlsarioRegistraturnyDennikPomockaUsek)
        Get
            Return _alsarioUseky
        End Get
        Set(value As List(Of AlsarioRegistraturnyDennikPomockaUsek))
            ' Same set-once rule as AlsarioPomocka: once a list is held, further assignments are
            ' dropped without error.
            If AlsarioUseky Is Nothing Then _alsarioUseky = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Integer constants that, like INT_PotrebnaVerziaDat, are copied into callers at compile time.
    ''' This module gives their values no meaning of its own.
    ''' </summary>
    Public Const CRM_CISELNIKY As Integer = 130
    Public Const PAM_CISELNIKY As Integer = 272
    Public Const ECOSUN_CISELNIKY As Integer = 129
    Public Const OASIS_CISELNIKY As Integer = 48
    Public Const PU_CISELNIKY As Integer = 63
    Public Const VTZ_CISELNIKY As Integer = 43
    Public Const UTZ_CISELNIKY As Integer = 1
    Public Const ESC_CISELNIKY As Integer = 4
    Public Const ESW_CISELNIKY As Integer = 1

    ''' <summary>
    ''' A registry subkey path with no hive prefix, so it is relative to whichever root key the
    ''' caller opens it under.
    ''' </summary>
    Public Const STR_RegistrySoftwareObneDorEcoSun As String = "Software\ObneDor\EcoSun"

    Public Const DxdRes As String = "EcoSunDataRes"
    Public Const eFakturaPovolena As Boolean = True
    ''' <summary>
    ''' Declared as a String, so comparisons against it are text comparisons, not numeric ones.
    ''' </summary>
    Public Const DPH_UcetAanalytika As String = "343"
    Public Const PropertyGridRecordWidth As Integer = 50

    ''' <summary>
    ''' Returns the Klienti label under WelnedorConst and the Subjekty label otherwise. The other
    ''' switched labels follow the same pattern.
    ''' </summary>
    Public ReadOnly Property STR_Klienti As String
        Get
            If WelnedorConst Then
                Return My.Resources.Klienti
            Else
                Return My.Resources.Subjekty
            End If
        End Get
    End Property
    Public ReadOnly Property STR_Klient As String
        Get
            If WelnedorConst Then
                Return My.Resources.Klient0
            Else
                Return My.Resources.Subjekt
            End If
        End Get
    End Property
    ''' <summary>
    ''' Not switched by WelnedorConst, so it returns the same resource for every customer.
    ''' </summary>
    Public ReadOnly Property STR_Organizácie As String
        Get
            Return My.Resources.subjektu
        End Get
    End Property
    ''' <summary>
    ''' Not switched by WelnedorConst: every customer gets the ID_subjektu resource.
    ''' </summary>
    Public ReadOnly Property STR_IDKlienta As String
        Get
            Return My.Resources.ID_subjektu
        End Get
    End Property
    Public ReadOnly Property STR_TypKlienta As String
        Get
            If WelnedorConst Then
                Return My.Resources.Typ_klienta
            Else
                Return My.Resources.Typ_subjektu
            End If
        End Get
    End Property
    Public ReadOnly Property STR_NovyKlient As String
        Get
            If WelnedorConst Then
                Return My.Resources.Nový_klient
            Else
                Return My.Resources.Nový_subjekt
            End If
        End Get
    End Property
    ''' <summary>
    ''' Not switched by WelnedorConst.
    ''' </summary>
    Public ReadOnly Property STR_Klientovi As String
        Get
            Return My.Resources.subjektu0
        End Get
    End Property
    ''' <summary>
    ''' The non-Welnedor branch reads the nested EcoSunDataRes resources, not the top-level ones.
    ''' </summary>
    Public ReadOnly Property STR_Kontakt As String
        Get
            If WelnedorConst Then
                Return My.Resources.Osoba0
            Else
                Return My.Resources.EcoSunDataRes.Kontakt
            End If
        End Get
    End Property
    Public ReadOnly Property STR_Kontakty As String
        Get
            If WelnedorConst Then
                Return My.Resources.Osoby1
            Else
                Return My.Resources.EcoSunDataRes.Kontakty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Outside WelnedorConst this reads the top-level kontaktu resource, unlike STR_Kontakt and
    ''' STR_Kontakty, which read EcoSunDataRes.
    ''' </summary>
    Public ReadOnly Property STR_Osoby As String
        Get
            If WelnedorConst Then
                Return My.Resources.osoby0
            Else
                Return My.Resources.kontaktu
            End If
        End Get
    End Property
    ''' <summary>
    ''' These pass-throughs fetch the resource again on each access, so the text follows the
    ''' resource culture in effect at that moment.
    ''' </summary>
    Public ReadOnly Property STR_Spisy As String
        Get
            Return My.Resources.Spisy
        End Get
    End Property
    Public ReadOnly Property STR_Spis As String
        Get
            Return My.Resources.Spis
        End Get
    End Property
    Public ReadOnly Property STR_CisloSpisu As String
        Get
            Return My.Resources.Číslo_spisu
        End Get
    End Property
    Public ReadOnly Property STR_NovySpis As String
        Get
            Return My.Resources.Nový_spis
        End Get
    End Property
    Public ReadOnly Property STR_IcoRc As String
        Get
            Return My.Resources.IČO_R_Č
        End Get
    End Property
    Public ReadOnly Property STR_Ico As String
        Get
            Return My.Resources.IČO
        End Get
    End Property
    ''' <summary>
    ''' Unlike the neighbouring labels, STR_Nosic, STR_Nosice and STR_NovyNosic return literal
    ''' strings, not resources, so they stay the same under every resource culture.
    ''' </summary>
    Public ReadOnly Property STR_Nosic As String
        Get
            Return "Nosič"
        End Get
    End Property
    Public ReadOnly Property STR_Nosice As String
        Get
            Return "Nosiče"
        End Get
    End Property
    Public ReadOnly Property STR_NovyNosic As String
        Get
            Return "Nový nosič"
        End Get
    End Property
    '---------- Ciselnik Hotel - Akcie ------------------------------------------------------------------------------------
    Public ReadOnly Property Hotel_Akcie As String
        Get
            Return My.Resources.Hotel_Akcie
        End Get
    End Property
    Public ReadOnly Property Hotel_Akcia As String
        Get
            Return My.Resources.Hotel_Akcia
        End Get
    End Property
    Public ReadOnly Property Hotel_NovaAkcia As String
        Get
            Return My.Resources.Hotel_NovaAkcia
        End Get
    End Property
    Public ReadOnly Property Hotel_Zákazníci As String
        Get
            Return My.Resources.Hotel_Zákazníci
        End Get
    End Property
    Public ReadOnly Property Hotel_Zákazník As String
        Get
            Return My.Resources.Hotel_Zákazník
        End Get
    End Property
    Public ReadOnly Property Hotel_NovýZákazník As String
        Get
            Return My.Resources.Hotel_NovýZákazník
        End Get
    End Property
    '----------- Ciselnik 43 Typ ulohy VTZ ----------------------------------------------------------------------------------
    Public ReadOnly Property STR_TypUlohyFinalneSchvalovanie As String
        Get
            Return My.Resources.Finálne_schvaľovanie
        End Get
    End Property
    Public ReadOnly Property STR_TypUlohyPrehliadkyVtz As String
        Get
            Return My.Resources.Prehliadka_Vtz
        End Get
    End Property
    ''' <summary>
    ''' STR_PopisAktivityPrehliadkyUtz returns this same Prehliadka_vykonaná resource, so editing
    ''' that resource changes both labels.
    ''' </summary>
    Public ReadOnly Property STR_PopisAktivityPrehliadkyVtz As String
        Get
            Return My.Resources.Prehliadka_vykonaná
        End Get
    End Property
    Public ReadOnly Property STR_PopisAktivityPoruchyVtz As String
        Get
            Return My.Resources.Porucha_odstránená
        End Get
    End Property
    Public ReadOnly Property STR_TypUlohySkolenieVtz As String
        Get
            Return My.Resources.Školenie
        End Get
    End Property
    Public ReadOnly Property STR_PopisAktivitySkolenieVtz As String
        Get
            Return My.Resources.Školenie_vykonané
        End Get
    End Property
    Public ReadOnly Property STR_ÚradnáSkúška As String
        Get
            Return My.Resources.Úradná_skúška
        End Get
    End Property

    Public ReadOnly Property STR_VonkPrehliadka As String
        Get
            Return My.Resources.Vonkajšia_prehliadka
        End Get
    End Property

    Public ReadOnly Property STR_VnútornáPrehliadka As String
        Get
            Return My.Resources.Vnútorná_prehliadka
        End Get
    End Property

    Public ReadOnly Property STR_TlakováSkúška As String
        Get
            Return My.Resources.Tlaková_skúška
        End Get
    End Property
    Public ReadOnly Property STR_TypUlohyCertifikaciaVtz As String
        Get
            Return My.Resources.Certifikácia_Vtz
        End Get
    End Property
    ''' <summary>
    ''' Switched by TelvinorConst, not by WelnedorConst.
    ''' </summary>
    Public ReadOnly Property STR_Zariadenie As String
        Get
            If TelvinorConst Then
                Return My.Resources.Budova
            Else
                Return My.Resources.Zariadenie0
            End If
        End Get

    End Property
    ''' <summary>
    ''' The plural pair of STR_Zariadenie, switched by the same TelvinorConst flag. Keep the two in
    ''' step when changing either.
    ''' </summary>
    Public ReadOnly Property STR_Zariadenia As String
        Get
            If TelvinorConst Then
                Return My.Resources.Budovy
            Else
                Return My.Resources.Zariadenia0
            End If
        End Get
    End Property
    Public ReadOnly Property STR_Rozvod As String
        Get
            Return My.Resources.Rozvod
        End Get
    End Property

    Public ReadOnly Property STR_Bleskozvod As String
        Get
            Return My.Resources.Bleskozvod
        End Get
    End Property
    Public ReadOnly Property STR_OdbornaPrehliadka As String
        Get
            Return My.Resources.Odborná_prehliadka
        End Get
    End Property
    Public ReadOnly Property STR_OdbornaSkuska As String
        Get
            Return My.Resources.Odborná_skúška
        End Get
    End Property
    Public ReadOnly Property STR_PravidelnaPrehliadka As String
        Get
            Return My.Resources.Pravidelná_prehliadka
        End Get
    End Property
    Public ReadOnly Property STR_VykonavatelOpravnenaOsoba As String
        Get
            Return My.Resources.Opráv_práv_osoba
        End Get
    End Property
    Public ReadOnly Property STR_VykonavatelReviznyTechnik As String
        Get
            Return My.Resources.Revízny_technik
        End Get
    End Property
    Public ReadOnly Property STR_VykonavatelIna As String
        Get
            Return My.Resources.Iná_osoba
        End Get
    End Property
    ''' <summary>
    ''' Reads Oprávnená_osoba, which is a different resource from the Opráv_práv_osoba used by
    ''' STR_VykonavatelOpravnenaOsoba.
    ''' </summary>
    Public ReadOnly Property STR_VykonavatelOpravnenaOsoba1 As String
        Get
            Return My.Resources.Oprávnená_osoba
        End Get
    End Property
    Public ReadOnly Property STR_ZariadenieVyradeneZPrevadzky As String
        Get
            Return My.Resources.Vyradené_z_prevádzky
        End Get
    End Property
    Public ReadOnly Property STR_TypUlohyPrehliadkyUtz As String
        Get
            Return My.Resources.Prehliadka_Utz
        End Get
    End Property
    Public ReadOnly Property STR_PopisAktivityPrehliadkyUtz As String
        Get
            Return My.Resources.Prehliadka_vykonaná
        End Get
    End Property

    ''' <summary>
    ''' Uses List.Contains with the enum's default equality, so duplicates in a list make no
    ''' difference. An empty list gives False, and a list of Nothing throws NullReferenceException.
    ''' For example, InList(eTpoh.SHOP, eTpohVydajeSkladove) is True, and InList(eTpoh.PDFV,
    ''' eTpohUctovane) is False.
    ''' </summary>
    Public Function InList(tpoh As eTpoh, list As List(Of eTpoh)) As Boolean
        Return list.Contains(tpoh)
    End Function

End Module

''' <summary>
''' Declares no members, so an instance carries no state of its own.
''' </summary>
Public Class MailingEcoSun

End Class
