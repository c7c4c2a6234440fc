' Labels how a balance entry was paired, from keys built on VS with organization, amount or order
' VS, through manual, split and multiple-record outcomes, to prescription and helper-set kinds.
Imports System.ComponentModel

Public Enum eSaldoParovanieZhoda
    <Description(" ")>
    Žiadna = 0
    <Description("VS+Organizácia")>
    VsOrganizacia = 1
    <Description("VS+Čiastka")>
    VsCiastka = 2
    <Description("VS")>
    Vs = 3
    <Description("Čiastka + VS OBJ (z FA/DL)")>
    VSObjCiastkaVE = 4
    <Description("Čiastka + VS OBJ (z OBJ/PF)")>
    VSObjCiastkaODPFV = 5
    <Description("Id Organizácie + Čiastka")>
    IdOrgCiastka = 6
    <Description("Rozdel")>
    Rozdel = 100
    <Description("Ručne")>
    Ručne = 99
    ''' <summary>
    ''' The only negative value, set apart from the positive match kinds.
    ''' </summary>
    <Description("Viac záznamov")>
    ViacZaznamov = -1
    <Description("Predpis")>
    Predpis = 200
    ' r5e: the matches ZapisSaldoHelper sets
    <Description("Neznáma")>
    NeznamaZhoda = 201
    <Description("VS - rozdiel")>
    Vs_rozdiel = 202
    <Description("VS - denník vnútra (ODPFV)")>
    VS_DennikVnutra_odpFV = 203
    <Description("VS - denník vonku (výdajka FV)")>
    VS_DennikVonku_vydajkaFV = 204
End Enum
