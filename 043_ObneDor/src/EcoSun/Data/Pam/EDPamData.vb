' Declares integer-valued enumerations. Each member has an explicit number, and most also carry a
' System.ComponentModel Description attribute that holds a Slovak display label, which can differ
' from the underscored identifier. The types share no state and need no call order; they only fix
' codes and labels.
Imports ObneDor.Fw.Data.XpoDB
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam

    ''' <summary>
    ''' The values are explicit and spaced out (20, 30, 35, …), so a stored integer keeps its
    ''' meaning even if members are reordered or inserted between them.
    ''' </summary>
    Public Enum enumTypPN
        <Description("Nemoc")> Nemoc = 20
        <Description("Ošetrovné")> Ošetrovné = 30
        <Description("Ošetrovné od 11 dňa")> Ošetrovné_od_11_dňa = 35
        <Description("Nepracovný úraz")> Nepracovný_úraz = 40
        <Description("Pracovný úraz")> Pracovný_úraz = 50
        <Description("Materské")> Materské = 60
        <Description("Rodičovská dovolenka")> Rodičovská_dovolenka = 100
    End Enum


    ''' <summary>
    ''' Members are listed out of numeric order (1019 comes before 1017), and 36 lies outside the
    ''' 1009–1086 span, so conversions depend on the numbers and not on position.
    ''' </summary>
    Public Enum enumDruhHodinovejNepritomnosti
        <Description("Riadna dovolenka")> Riadna_dovolenka = 1009
        <Description("Pracovné voľno s náhradou")> Pracovné_voľno_s_náhradou = 1010
        <Description("PV s náhradou nesledované")> PV_s_náhradou_nesledované = 1016
        <Description("PV odbory a zamestnanecká rada")> PV_odbory_a_zamestnanecká_rada = 1019
        <Description("Pracovné voľno bez náhrady")> Pracovné_voľno_bez_náhrady = 1017
        <Description("Sprevádzanie člena rodiny")> Sprevádzanie_člena_rodiny = 1018
        <Description("Náhradné voľno")> Náhradné_voľno = 1011
        <Description("Školské voľno")> Školské_voľno = 1012
        <Description("Neplatené voľno")> Neplatené_voľno = 1014
        <Description("Absencia")> Absencia = 1015
        <Description("Nariadené voľno 60 percent zamestnávateľom")> Nariadené_voľno_60_percent_zamestnávateľom = 1026
        <Description("Štrajk")> Štrajk = 1086
        <Description("Poveternostné vplyvy")> Poveternostné_vplyvy = 36
    End Enum

    ''' <summary>
    ''' Unlike the other enumerations, these members carry no Description attribute.
    ''' </summary>
    Public Enum enumPracovnyPomerNaDobu
        Určitú = 1
        Neurčitú = 2
    End Enum

    Public Enum enumPracovnyPomerPodlaZakona
        <Description("Podľa zakona 311")> Podľa_zakona_311 = 1
        <Description("Podľa zakona 312")> Podľa_zakona_312 = 10
        <Description("Podľa zakona 553")> Podľa_zakona_553 = 20
        <Description("Podľa zákonníka práce")> Podľa_zákonníka_práce = 30
    End Enum

    Public Enum enumPracovnyPomerTyp
        <Description("Pracovný pomer")> Pracovný_pomer = 1
        <Description("Štátnozamestnanecký pomer")> Štátnozamestnanecký_pomer = 2
    End Enum
End Namespace
