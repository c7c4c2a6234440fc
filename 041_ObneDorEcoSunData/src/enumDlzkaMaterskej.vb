' Lists entitlement lengths in which each labelled member's value equals the number in its label;
' for example, Osamelá_matka is 37 and shows "(37)". The Otec_ members hold the father's values,
' from 2 up to 35. No two members share a value.
Imports System.ComponentModel

Public Enum enumDlzkaMaterskej

    <Description("Zakladný nárok (34)")>
    Základny_narok = 34

    <Description("Osamelá matka (37)")>
    Osamelá_matka = 37

    <Description("Dve a viac detí (43)")>
    Viac_deti = 43

    <Description("Po narodení (2)")>
    Otec_po_ponarodeni = 2
    <Description("Druhá časť - základný (26)")>
    Otec_druha_cast = 26
    <Description("Základný nárok (28)")>
    Otec_zaklad = 28

    <Description("Druhá časť - osamelý (29)")>
    Otec_osamely_druha_cast = 29
    <Description("Osamelý otec (31)")>
    Otec_osamely = 31

    <Description("Druhá časť - viac detí (33)")>
    Otec_viac_deti_druha_cast = 33
    <Description("Viac detí (35)")>
    Otec_viac_deti = 35
    ''' <summary>
    ''' From here on, members carry no label and run 44–53 straight after 43. The number in a name
    ''' is not its value: Materske_278 is 44 and Materske_14 is 48.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Materske_278 = 44 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Materske_203 = 45
    <System.ComponentModel.Browsable(False)> Materske_196 = 46
    <System.ComponentModel.Browsable(False)> Materske_210 = 47
    <System.ComponentModel.Browsable(False)> Materske_14 = 48
    <System.ComponentModel.Browsable(False)> Materske_196_ = 49
    <System.ComponentModel.Browsable(False)> Materske_258 = 50
    <System.ComponentModel.Browsable(False)> MaterskeHosp_246 = 51
    <System.ComponentModel.Browsable(False)> MaterskeNaPrac_158 = 52
    <System.ComponentModel.Browsable(False)> OCR_8hod = 53
End Enum
