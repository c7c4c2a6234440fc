' The designer files name the part's resources as Global.ObneDor.My.Resources.Resources.X, and the files of
' Namespace SelneRix.Win.Fenrevel as My.Resources.X (ObneDor.My): the part's resources designer stands in
' ObneDor.EcoSun.Win.Fenrevel.My.Resources (see ../MyComputerFenrevel.vb); these names read the same entries there.
Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The module is named Resources and sits in namespace My.Resources under the root ObneDor, so
    ''' the designer files' full form Global.ObneDor.My.Resources.Resources.X binds to it. Because a
    ''' Visual Basic module's members are also reached through its namespace, the short form
    ''' My.Resources.X binds too. HideModuleName only drops the module name from IntelliSense and
    ''' has no effect on binding.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        ''' <summary>
        ''' Every property here forwards to the property of the same name in the part's resources
        ''' designer, with the same return type, so call sites written against either name compile
        ''' unchanged. The module only holds these forwards, so a resource added to that designer is
        ''' reachable through ObneDor.My.Resources only after a property of the same name is added
        ''' here.
        ''' </summary>
        Friend ReadOnly Property Action_Close() As Global.System.Drawing.Bitmap
            Get
                ' The Global prefix is required. Inside ObneDor.My.Resources, an unqualified My
                ' resolves to ObneDor.My, so My.Resources.Resources.Action_Close would bind back
                ' to this very property and recurse without end. An unqualified ObneDor.EcoSun
                ' path would be looked up relative to the enclosing namespaces first.
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Action_Close
            End Get
        End Property

        Friend ReadOnly Property Action_New() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Action_New
            End Get
        End Property

        Friend ReadOnly Property Action_Save_Close() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Action_Save_Close
            End Get
        End Property

        ''' <summary>
        ''' add, add_16x16 and add_32x32 are three separate entries, each forwarded on its own. No
        ''' size is derived from another, so the 32x32 forms return whatever image that entry holds.
        ''' </summary>
        Friend ReadOnly Property add() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.add
            End Get
        End Property

        Friend ReadOnly Property add_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.add_16x16
            End Get
        End Property

        Friend ReadOnly Property add_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.add_32x32
            End Get
        End Property

        Friend ReadOnly Property addfile_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.addfile_16x16
            End Get
        End Property

        Friend ReadOnly Property addfile_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.addfile_32x32
            End Get
        End Property

        Friend ReadOnly Property addheader_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.addheader_16x16
            End Get
        End Property

        Friend ReadOnly Property addheader_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.addheader_32x32
            End Get
        End Property

        Friend ReadOnly Property AnimovanyWait() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.AnimovanyWait
            End Get
        End Property

        Friend ReadOnly Property apply_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.apply_16x16
            End Get
        End Property

        ''' <summary>
        ''' apply_16x16 and apply_16x161 name two distinct entries and are forwarded separately, so
        ''' changing one leaves the other as it is. The same holds for the other names ending in 1
        ''' below.
        ''' </summary>
        Friend ReadOnly Property apply_16x161() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.apply_16x161
            End Get
        End Property

        Friend ReadOnly Property backward_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.backward_16x16
            End Get
        End Property

        Friend ReadOnly Property barcode2_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.barcode2_16x16
            End Get
        End Property

        Friend ReadOnly Property BO_Note() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.BO_Note
            End Get
        End Property

        Friend ReadOnly Property BO_Organization() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.BO_Organization
            End Get
        End Property

        Friend ReadOnly Property BO_Task() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.BO_Task
            End Get
        End Property

        Friend ReadOnly Property bochangehistory_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.bochangehistory_16x16
            End Get
        End Property

        ''' <summary>
        ''' Unlike its neighbours, this entry is typed DevExpress.Utils.Svg.SvgImage, not Bitmap.
        ''' The forward's type must match the designer's, and callers must assign it where an
        ''' SvgImage is accepted, not a Bitmap.
        ''' </summary>
        Friend ReadOnly Property business_creditcard() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.business_creditcard
            End Get
        End Property

        Friend ReadOnly Property calririo_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.calririo_16x16
            End Get
        End Property

        Friend ReadOnly Property calririo_confirm_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.calririo_confirm_16x16
            End Get
        End Property

        Friend ReadOnly Property cancel_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.cancel_16x16
            End Get
        End Property

        Friend ReadOnly Property cashier_delete() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.cashier_delete
            End Get
        End Property

        Friend ReadOnly Property cashier_info() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.cashier_info
            End Get
        End Property

        Friend ReadOnly Property cd() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.cd
            End Get
        End Property

        Friend ReadOnly Property cennik() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.cennik
            End Get
        End Property

        Friend ReadOnly Property ceny() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.ceny
            End Get
        End Property

        Friend ReadOnly Property CisRad() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.CisRad
            End Get
        End Property

        Friend ReadOnly Property contentautoarrange_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.contentautoarrange_16x16
            End Get
        End Property

        Friend ReadOnly Property converttorange_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.converttorange_16x16
            End Get
        End Property

        Friend ReadOnly Property cp() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.cp
            End Get
        End Property

        Friend ReadOnly Property customizegrid_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.customizegrid_16x16
            End Get
        End Property

        Friend ReadOnly Property customizegrid_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.customizegrid_32x32
            End Get
        End Property

        Friend ReadOnly Property db_refresh() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.db_refresh
            End Get
        End Property

        Friend ReadOnly Property delete_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.delete_16x16
            End Get
        End Property

        Friend ReadOnly Property deleteheader_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.deleteheader_16x16
            End Get
        End Property

        Friend ReadOnly Property deleteheader_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.deleteheader_32x32
            End Get
        End Property

        Friend ReadOnly Property delivery_add() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.delivery_add
            End Get
        End Property

        Friend ReadOnly Property delivery_location() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.delivery_location
            End Get
        End Property

        Friend ReadOnly Property delivery_new() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.delivery_new
            End Get
        End Property

        Friend ReadOnly Property denna_uzavierka16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.denna_uzavierka16
            End Get
        End Property

        Friend ReadOnly Property DphDoklad() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.DphDoklad
            End Get
        End Property

        Friend ReadOnly Property DphPlnenie() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.DphPlnenie
            End Get
        End Property

        Friend ReadOnly Property druhy_platidiel16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.druhy_platidiel16
            End Get
        End Property

        Friend ReadOnly Property equalto_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.equalto_16x16
            End Get
        End Property

        Friend ReadOnly Property exporttoxls_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.exporttoxls_16x16
            End Get
        End Property

        Friend ReadOnly Property exporttoxls_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.exporttoxls_32x32
            End Get
        End Property

        Friend ReadOnly Property faktury() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.faktury
            End Get
        End Property

        Friend ReadOnly Property fiskalne_pokladne16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.fiskalne_pokladne16
            End Get
        End Property

        Friend ReadOnly Property fromERP() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.fromERP
            End Get
        End Property

        Friend ReadOnly Property gridlines_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.gridlines_16x16
            End Get
        End Property

        Friend ReadOnly Property groupfieldscollection_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.groupfieldscollection_16x16
            End Get
        End Property

        Friend ReadOnly Property insert_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.insert_16x16
            End Get
        End Property

        Friend ReadOnly Property karta_prepocet() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.karta_prepocet
            End Get
        End Property

        Friend ReadOnly Property karty_prepocet() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.karty_prepocet
            End Get
        End Property

        Friend ReadOnly Property katalog() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.katalog
            End Get
        End Property

        Friend ReadOnly Property kontacia() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.kontacia
            End Get
        End Property

        Friend ReadOnly Property language_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.language_16x16
            End Get
        End Property

        Friend ReadOnly Property linky() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.linky
            End Get
        End Property

        Friend ReadOnly Property list_edit() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.list_edit
            End Get
        End Property

        Friend ReadOnly Property listnumbers_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.listnumbers_16x16
            End Get
        End Property

        Friend ReadOnly Property Lock() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Lock
            End Get
        End Property

        Friend ReadOnly Property MenuBar_Print() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.MenuBar_Print
            End Get
        End Property

        ''' <summary>
        ''' merge_16x161 and merge_32x321 are forwarded under exactly these names; no merge_16x16 or
        ''' merge_32x32 forward exists in this module, so code using those plainer names will not
        ''' find them here.
        ''' </summary>
        Friend ReadOnly Property merge_16x161() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.merge_16x161
            End Get
        End Property

        Friend ReadOnly Property merge_32x321() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.merge_32x321
            End Get
        End Property

        Friend ReadOnly Property mj() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.mj
            End Get
        End Property

        Friend ReadOnly Property namemanager_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.namemanager_16x16
            End Get
        End Property

        Friend ReadOnly Property Notepad() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Notepad
            End Get
        End Property

        Friend ReadOnly Property nova_karta_katalog() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.nova_karta_katalog
            End Get
        End Property

        Friend ReadOnly Property objd() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.objd
            End Get
        End Property

        Friend ReadOnly Property ObjPrepocet() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.ObjPrepocet
            End Get
        End Property

        Friend ReadOnly Property objv() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.objv
            End Get
        End Property

        Friend ReadOnly Property obnak() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.obnak
            End Get
        End Property

        Friend ReadOnly Property Obrazky() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Obrazky
            End Get
        End Property

        Friend ReadOnly Property Paper_Clip() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Paper_Clip
            End Get
        End Property

        Friend ReadOnly Property pefa() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pefa
            End Get
        End Property

        Friend ReadOnly Property Peppol_Logo_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Peppol_Logo_16x16
            End Get
        End Property

        Friend ReadOnly Property peppol_pefa_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.peppol_pefa_16x16
            End Get
        End Property

        Friend ReadOnly Property pi() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pi
            End Get
        End Property

        Friend ReadOnly Property pivotgrid_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pivotgrid_16x16
            End Get
        End Property

        Friend ReadOnly Property platobny_terminal16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.platobny_terminal16
            End Get
        End Property

        Friend ReadOnly Property plu_gen() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.plu_gen
            End Get
        End Property

        Friend ReadOnly Property plu_man() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.plu_man
            End Get
        End Property

        Friend ReadOnly Property plu_rem() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.plu_rem
            End Get
        End Property

        Friend ReadOnly Property pocitace16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pocitace16
            End Get
        End Property

        Friend ReadOnly Property pol() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pol
            End Get
        End Property

        Friend ReadOnly Property polimport() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.polimport
            End Get
        End Property

        Friend ReadOnly Property Porovnanie() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Porovnanie
            End Get
        End Property

        Friend ReadOnly Property predaj_cez_pokladnu16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.predaj_cez_pokladnu16
            End Get
        End Property

        Friend ReadOnly Property prehlad_predaja16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.prehlad_predaja16
            End Get
        End Property

        Friend ReadOnly Property prehlady() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.prehlady
            End Get
        End Property

        Friend ReadOnly Property printarea_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.printarea_16x16
            End Get
        End Property

        ''' <summary>
        ''' printarea_16x16, printarea_16x161 and printarea_32x321 are three separate entries; only
        ''' the first two share a size suffix, and each reads its own entry.
        ''' </summary>
        Friend ReadOnly Property printarea_16x161() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.printarea_16x161
            End Get
        End Property

        Friend ReadOnly Property printarea_32x321() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.printarea_32x321
            End Get
        End Property

        Friend ReadOnly Property publish_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.publish_16x16
            End Get
        End Property

        Friend ReadOnly Property refresh2_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.refresh2_16x16
            End Get
        End Property

        Friend ReadOnly Property remove_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.remove_16x16
            End Get
        End Property

        Friend ReadOnly Property remove_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.remove_32x32
            End Get
        End Property

        ''' <summary>
        ''' Hands out the part designer's own ResourceManager instead of a second one. Lookups by
        ''' name through it, such as GetObject with a string key, therefore read the same entry set
        ''' as the typed properties around it, including entries that have no forward in this
        ''' module.
        ''' </summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.ResourceManager
            End Get
        End Property

        Friend ReadOnly Property richtext_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.richtext_16x16
            End Get
        End Property

        Friend ReadOnly Property SadzbaDPH() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.SadzbaDPH
            End Get
        End Property

        Friend ReadOnly Property showoutlineformpivottable_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.showoutlineformpivottable_16x16
            End Get
        End Property

        Friend ReadOnly Property sklad() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.sklad
            End Get
        End Property

        Friend ReadOnly Property SkladKomis() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.SkladKomis
            End Get
        End Property

        Friend ReadOnly Property SkladNeskl() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.SkladNeskl
            End Get
        End Property

        Friend ReadOnly Property SkladObal() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.SkladObal
            End Get
        End Property

        Friend ReadOnly Property SkladPozicia() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.SkladPozicia
            End Get
        End Property

        Friend ReadOnly Property SkladTovar() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.SkladTovar
            End Get
        End Property

        Friend ReadOnly Property SNAP_16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.SNAP_16
            End Get
        End Property

        Friend ReadOnly Property summary_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.summary_16x16
            End Get
        End Property

        Friend ReadOnly Property template_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.template_16x16
            End Get
        End Property

        Friend ReadOnly Property toERP() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.toERP
            End Get
        End Property

        Friend ReadOnly Property trash_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.trash_16x16
            End Get
        End Property

        ''' <summary>
        ''' TreeView and treeview_16x16 are distinct names here. Because Visual Basic ignores case
        ''' in identifiers, two designer entries differing only in case could not both get a forward
        ''' in this module. Inside this module, an unqualified TreeView means this property, not the
        ''' WinForms control type.
        ''' </summary>
        Friend ReadOnly Property TreeView() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.TreeView
            End Get
        End Property

        Friend ReadOnly Property treeview_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.treeview_16x16
            End Get
        End Property

        Friend ReadOnly Property ts() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.ts
            End Get
        End Property

        Friend ReadOnly Property TypyDokladov() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.TypyDokladov
            End Get
        End Property

        Friend ReadOnly Property udalosti() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.udalosti
            End Get
        End Property

        Friend ReadOnly Property uhrady_prijate() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.uhrady_prijate
            End Get
        End Property

        Friend ReadOnly Property ukolovy_listok() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.ukolovy_listok
            End Get
        End Property

        Friend ReadOnly Property variacie16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.variacie16
            End Get
        End Property

        Friend ReadOnly Property vedl() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.vedl
            End Get
        End Property

        Friend ReadOnly Property vefa() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.vefa
            End Get
        End Property

        Friend ReadOnly Property vi() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.vi
            End Get
        End Property

        Friend ReadOnly Property VykazPrace() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.VykazPrace
            End Get
        End Property

        Friend ReadOnly Property vykonova_norma() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.vykonova_norma
            End Get
        End Property

        Friend ReadOnly Property vyrobna_operacia() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.vyrobna_operacia
            End Get
        End Property

        ''' <summary>
        ''' watermark_16x161 and watermark_32x321 follow the same naming as the merge pair; they are
        ''' forwarded as they stand, with no plain-suffixed counterpart here.
        ''' </summary>
        Friend ReadOnly Property watermark_16x161() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.watermark_16x161
            End Get
        End Property

        Friend ReadOnly Property watermark_32x321() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.watermark_32x321
            End Get
        End Property

        Friend ReadOnly Property WebObchod() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.WebObchod
            End Get
        End Property

        Friend ReadOnly Property zakazka() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zakazka
            End Get
        End Property

        Friend ReadOnly Property zakaznicke_karty16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zakaznicke_karty16
            End Get
        End Property

        Friend ReadOnly Property zasuvka16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zasuvka16
            End Get
        End Property

        Friend ReadOnly Property zlava_mnozstevna() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zlava_mnozstevna
            End Get
        End Property

        Friend ReadOnly Property zlava_obratova() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zlava_obratova
            End Get
        End Property

        Friend ReadOnly Property zlava_tovarova() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zlava_tovarova
            End Get
        End Property

        Friend ReadOnly Property zlavy() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zlavy
            End Get
        End Property

        Friend ReadOnly Property zlavyp() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zlavyp
            End Get
        End Property

        Friend ReadOnly Property Zmena() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Zmena
            End Get
        End Property

        ''' <summary>
        ''' From this property on, the entries no longer follow the alphabetical order above. Order
        ''' has no effect, since each forward is bound by its name; a new forward can go anywhere in
        ''' the module.
        ''' </summary>
        Friend ReadOnly Property asset_info() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.asset_info
            End Get
        End Property

        Friend ReadOnly Property asset_ok() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.asset_ok
            End Get
        End Property

        Friend ReadOnly Property chartselectdata_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.chartselectdata_16x16
            End Get
        End Property

        Friend ReadOnly Property CiselnikBase() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.CiselnikBase
            End Get
        End Property

        Friend ReadOnly Property ColnySadzobnik() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.ColnySadzobnik
            End Get
        End Property

        Friend ReadOnly Property cpd() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.cpd
            End Get
        End Property

        Friend ReadOnly Property document_check() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.document_check
            End Get
        End Property

        Friend ReadOnly Property DruhyDokladov() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.DruhyDokladov
            End Get
        End Property

        Friend ReadOnly Property ecr() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.ecr
            End Get
        End Property

        Friend ReadOnly Property employees() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.employees
            End Get
        End Property

        Friend ReadOnly Property GenerovanieDavky() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.GenerovanieDavky
            End Get
        End Property

        Friend ReadOnly Property HS() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.HS
            End Get
        End Property

        Friend ReadOnly Property Inventura() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Inventura
            End Get
        End Property

        Friend ReadOnly Property KurzListok() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.KurzListok
            End Get
        End Property

        Friend ReadOnly Property Mail_Template() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Mail_Template
            End Get
        End Property

        Friend ReadOnly Property Navigation_Item_Dashboard() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Navigation_Item_Dashboard
            End Get
        End Property

        Friend ReadOnly Property objednavky() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.objednavky
            End Get
        End Property

        Friend ReadOnly Property pdf() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pdf
            End Get
        End Property

        Friend ReadOnly Property pdfd() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pdfd
            End Get
        End Property

        Friend ReadOnly Property pdfv() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pdfv
            End Get
        End Property

        Friend ReadOnly Property pedl() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pedl
            End Get
        End Property

        Friend ReadOnly Property pfd() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pfd
            End Get
        End Property

        Friend ReadOnly Property pfv() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.pfv
            End Get
        End Property

        Friend ReadOnly Property polzoznam() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.polzoznam
            End Get
        End Property

        Friend ReadOnly Property Predkontacie() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.Predkontacie
            End Get
        End Property

        Friend ReadOnly Property reklamacia() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.reklamacia
            End Get
        End Property

        Friend ReadOnly Property saldokonto() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.saldokonto
            End Get
        End Property

        Friend ReadOnly Property skladmenu() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.skladmenu
            End Get
        End Property

        Friend ReadOnly Property SkladPohyb() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.SkladPohyb
            End Get
        End Property

        Friend ReadOnly Property zapocet1() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zapocet1
            End Get
        End Property

        ''' <summary>
        ''' zapocet1 and zapocet2 read two separate entries. If an entry is removed or renamed in
        ''' the part's designer, the matching forward here stops compiling and must be removed or
        ''' renamed with it, together with any callers using that name.
        ''' </summary>
        Friend ReadOnly Property zapocet2() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Fenrevel.My.Resources.Resources.zapocet2
            End Get
        End Property

    End Module

End Namespace
