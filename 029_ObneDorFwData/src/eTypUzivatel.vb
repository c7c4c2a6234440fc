Public Enum eTypUzivatel
    ''' <summary>
    ''' 1 to 3 stand outside the level pattern used below.
    ''' </summary>
    AdminSkupina = 1
    AdminUzivatel = 2
    AdminSystem = 3
    ''' <summary>
    ''' Tens digit gives the kind and units digit the level. For example, 32 is AdminUroven2 and 41
    ''' is UzivatelUroven1.
    ''' </summary>
    AdminSkupinaUroven0 = 10
    UzivatelSkupinaUroven0 = 20
    AdminUroven0 = 30
    UzivatelUroven0 = 40
    AdminSkupinaUroven1 = 11
    UzivatelSkupinaUroven1 = 21
    AdminUroven1 = 31
    UzivatelUroven1 = 41
    AdminSkupinaUroven2 = 12
    UzivatelSkupinaUroven2 = 22
    AdminUroven2 = 32
    UzivatelUroven2 = 42
    AdminSkupinaUroven3 = 13
    UzivatelSkupinaUroven3 = 23
    AdminUroven3 = 33
    UzivatelUroven3 = 43
    ' Names part 036 (ObneDor.Fw.Win) uses: the administrators' group, the main-menu entry, and the kinds
    ' of groups for employees and outside users (mobile, client zone, web agenda, REST service) with
    ' their hints to set those groups up.
    admin = 1
    Administrator = 1
    PreHlavnyMenu = 0
    zamestnanec = 50
    pouzivatelMobilnejAplikacie = 51
    pouzivatelKlientskejZoneIS = 52
    pouzivatelAplikacieWebAgenda = 53
    pouzivatelRestovejSluzbyIS = 54
    NastavteUzivatelskeSkupinyPrePristupKSkupinamMobilAplikacie = 61
    NastavteUzivatelskeSkupinyPrePristupKSkupinamWebuClientZone = 62
    NastavteUzivatelskeSkupinyPrePristupKSkupinamWebuAgendaIS = 63
    NastavteUzivatelskeSkupinyPrePristupKSkupinamWebuServiceClient = 64
    ' Names other files use for the members above, and user kinds of their own.
    SystemovaAdministracia = AdminSystem
    <Global.System.ComponentModel.Browsable(False)> VTZ = 1000
    <Global.System.ComponentModel.Browsable(False)> Manager = 1001
    AdministratorSkupina = AdminSkupina
    Systemovy = AdminSystem
End Enum
