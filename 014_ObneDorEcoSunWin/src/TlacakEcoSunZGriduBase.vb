Imports DevExpress.XtraGrid
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.VXOznacAttribute
Imports ObneDor.Fw.Win

' Sú 3 stavy rádio boxov, závislosť: 
' 1. - vychádza sa z nastavení gridu: Ak nie je možnosť vybrať iba označené , vždy ide o aktuálny záznam. Ak je možnosť vybrať iba označené, ponúkne aj možnosť vybrať označené z gridu.
' 2.  - Vychádza sa z nastavení definovaných pre konkrétny report : 
'        Ak sa má vytlačiť grid a NIE JE možnosť vybrať iba označené, ponúkne sa výber ' aktuálny + všetko.
'        Ak je možnosť vybrať iba označené, sú tri možnosti, posledná ' označene
' 3.- z miesta kde je grid vie každý tlačivo, kde nie, treba to uviesť v dokumentácii ku každému formuláru

''' <summary>
''' Toto je báza na tlačové zostavy ktoré sa tlačia z gridového formulára EcoSun, oproti báze z knižnice Fw
''' pribúdajú záznamy , ktoré tlačivo pracuje a ako tlačivo pracuje s parametrami. 
''' </summary>
Public Class TlacakEcoSunZGriduBase
    Inherits TlacakBase
    ''' <summary>
    ''' Item values are eAkeZaznamyGridu members. CoeAkeZaznamyGridu reads the user's choice
    ''' back from EditValue.
    ''' </summary>
    Public WithEvents BRadioGroupBase As bRadioGroup
    ''' <summary>
    ''' Pri konštruktore sa predpokladá , že je to grid.
    ''' </summary> 
    Private litemRad As DevExpress.XtraEditors.Controls.RadioGroupItem
    Public Sub New()
    End Sub
    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Marks this panel as grid-driven, so its choices are built from the grid settings
        ' (PodlaGridu).
        Zgridu = True
        TypParametrov = eGroupNastavenieTlace.PodlaGridu
    End Sub
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' -1 means no report default. The default is selected only when an enabled item
        ' carries that value; otherwise the current selection stays.
        If DefaultAkeZaznamyGridu <> -1 Then
            For Each litem As DevExpress.XtraEditors.Controls.RadioGroupItem In BRadioGroupBase.Properties.Items
                If litem.Enabled AndAlso CInt(litem.Value) = DefaultAkeZaznamyGridu Then
                    BRadioGroupBase.EditValue = DefaultAkeZaznamyGridu
                    Exit For
                End If
            Next
        End If
    End Sub
    'Raz za formulár, akcia aby sa to nastavilo raz
    Dim TypOznacovaniaVX As TypOznacovaniaVX
    Public Overrides Sub ZmenTlacitka()
        MyBase.ZmenTlacitka()
        ' The grid template passes True here, while the other templates pass False.
        SchovajTlacitko(True)
    End Sub
    ''' <summary>
    ''' PŔiprava mojich parametrov , p0 sa zavolá systémová
    ''' </summary>
    Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
    ''' <summary>
    ''' Povie , aké zobrazenie A AK sú zobrazené základné zobrazenia knižnice Fw
    ''' Tato triedá je implementovaná pre Grid.
    ''' </summary>
    ''' <param name="lAkoZapnutGridove"></param>
    Public Overrides Sub PrepniNastavnia(lAkoZapnutGridove As AkoZapnutGridove)
        MyBase.PrepniNastavnia(lAkoZapnutGridove)
        ' Both checks run before Clear, so a foreign panel, or one with no Panel, keeps its
        ' existing items.
        If Not JeToMojPanel() Then Exit Sub
        If oTlacakParametreEcoSun.Panel Is Nothing Then Exit Sub
        ' Pri grdových treba vychádzať z aktuálneho gridu.
        ' Ak je iba aktuálny tak je to iba aktuálny, viacej 0
        ' ak ide o možnosť zvoliť aj iba označené tak aj tieto konštanty.
        'Vyzdvihnutie daných konštánt v RadioButn0
        BRadioGroupBase.Properties.Items.Clear()
        ' When the grid allows only all rows, that item is the only one and is preselected.
        ' The marking overload then adds nothing either.
        If lAkoZapnutGridove IsNot Nothing AndAlso lAkoZapnutGridove.ChcemLenVsetky Then
            litemRad = New DevExpress.XtraEditors.Controls.RadioGroupItem(eAkeZaznamyGridu.VsetkyZaznamyGrid, "Všetky záznamy")
            BRadioGroupBase.Properties.Items.Add(litemRad)
            BRadioGroupBase.EditValue = eAkeZaznamyGridu.VsetkyZaznamyGrid
            Exit Sub
        End If
        litemRad = New DevExpress.XtraEditors.Controls.RadioGroupItem(eAkeZaznamyGridu.AktualnyZaznamGrid, "Aktuálny (vybrané záznamy)")
        BRadioGroupBase.Properties.Items.Add(litemRad)
        litemRad = New DevExpress.XtraEditors.Controls.RadioGroupItem(eAkeZaznamyGridu.VsetkyZaznamyGrid, "Všetky záznamy")
        ' "All rows" stays listed but disabled unless the settings ask for it. With no
        ' settings it always stays disabled.
        litemRad.Enabled = False
        If lAkoZapnutGridove IsNot Nothing Then
            If lAkoZapnutGridove.ChcemVsetky Then litemRad.Enabled = True
        End If
        BRadioGroupBase.Properties.Items.Add(litemRad)
    End Sub
    Public Overrides Sub preverradioButton()
        ' Falls back to the current row when nothing is selected or the value is not a defined
        ' member.
        If BRadioGroupBase.EditValue Is Nothing OrElse Not System.Enum.IsDefined(GetType(eAkeZaznamyGridu), BRadioGroupBase.EditValue) Then
            BRadioGroupBase.EditValue = eAkeZaznamyGridu.AktualnyZaznamGrid
        End If
    End Sub
    ''' <summary>
    ''' Upravý zobrazenie radio Buttonov , prispôsobí sa označeniu Ackeov v Gridu, ktorý má viacej ako jeden označovací štvorček
    ''' </summary>
    ''' <param name="lTypOznacovaniaVX">Prenositeľ hodnôt definujúcich aký stĺpeček sa uprednostní</param>
    Public Overrides Sub PrepniNastavnia(lTypOznacovaniaVX As TypOznacovaniaVX)
        ' Appends to the items built by the other PrepniNastavnia, which clears the list, so
        ' this overload must run after that one.
        If Not JeToMojPanel() Then Exit Sub
        '-------------------- Oznacovanie v gride --------------------
        'malo by ísť o typ pri ktorom netreba všetky záznamy
        If oTlacakTree.GridoveParametre IsNot Nothing AndAlso oTlacakTree.GridoveParametre.ChcemLenVsetky Then
            ' potom nedáva problém nz je to vždy všetky
        Else
            ' Stored for CoeAkeZaznamyGridu, which remaps X and V choices by it. It is not
            ' stored when only all rows apply.
            TypOznacovaniaVX = lTypOznacovaniaVX
            ' aby bolo jasnejšie čo vybrať treba poukázať, ktoré možnosti za vzťahujújú na stĺpec starý alebo nový.
            If TypOznacovaniaVX = TypOznacovaniaVX.Jeden Or TypOznacovaniaVX = TypOznacovaniaVX.Niekolko Then
                ' X is offered for Jeden and Niekolko, and V only for Niekolko. The list
                ' switches to two columns once marking options exist.
                BRadioGroupBase.Properties.Columns = 2
                litemRad = New DevExpress.XtraEditors.Controls.RadioGroupItem(eAkeZaznamyGridu.OznaceneZaznamyOznacovacimStlpcomX, "Označené klávesou 'X'")
                BRadioGroupBase.Properties.Items.Add(litemRad)
            End If
            If TypOznacovaniaVX = TypOznacovaniaVX.Niekolko Then
                litemRad = New DevExpress.XtraEditors.Controls.RadioGroupItem(eAkeZaznamyGridu.OznaceneZaznamyOznacovacimStlpcomV, "Označené klávesou 'V'")
                BRadioGroupBase.Properties.Items.Add(litemRad)
            End If
        End If
        ' Runs even when nothing was added, so the selection always ends up a defined value.
        preverradioButton()
    End Sub
    Private _CoeAkeZaznamyGridu As eAkeZaznamyGridu
    Public ReadOnly Property CoeAkeZaznamyGridu As eAkeZaznamyGridu
        Get
            Dim lvy As eAkeZaznamyGridu
            _CoeAkeZaznamyGridu = eAkeZaznamyGridu.AktualnyZaznamGrid
            ' The report default wins over the radio choice, even when that item is not
            ' offered. Each read also overwrites _CoeAkeZaznamyGridu.
            If DefaultAkeZaznamyGridu <> -1 Then
                ' táto priorita je u určitých sestov ak treba tlačiť všetky vybrané.
                _CoeAkeZaznamyGridu = DefaultAkeZaznamyGridu
                Return _CoeAkeZaznamyGridu
            End If
            lvy = eAkeZaznamyGridu.AktualnyZaznamGrid
            If BRadioGroupBase.EditValue Is Nothing OrElse Not System.Enum.IsDefined(GetType(eAkeZaznamyGridu), BRadioGroupBase.EditValue) Then
                _CoeAkeZaznamyGridu = eAkeZaznamyGridu.AktualnyZaznamGrid
                Return _CoeAkeZaznamyGridu
            Else
                lvy = CType(BRadioGroupBase.EditValue, eAkeZaznamyGridu)
            End If
            'Ak sú nastavenia pri grid  vytlačenua označené pre x tak označnnej v
            If TypOznacovaniaVX = -1 And (lvy = eAkeZaznamyGridu.OznaceneZaznamyOznacovacimStlpcomX Or lvy = eAkeZaznamyGridu.OznaceneZaznamyOznacovacimStlpcomV) Then
                lvy = eAkeZaznamyGridu.AktualnyZaznamGrid
            ElseIf TypOznacovaniaVX = TypOznacovaniaVX.Jeden And lvy = eAkeZaznamyGridu.OznaceneZaznamyOznacovacimStlpcomV Then
                lvy = eAkeZaznamyGridu.OznaceneZaznamyOznacovacimStlpcomX
            ElseIf lvy = eAkeZaznamyGridu.VsetkyZaznamyGrid And ChcemVsetky = False Then
                lvy = eAkeZaznamyGridu.AktualnyZaznamGrid
            ElseIf lvy = -1 Then
                lvy = eAkeZaznamyGridu.AktualnyZaznamGrid
            End If
            _CoeAkeZaznamyGridu = lvy
            Return _CoeAkeZaznamyGridu
        End Get
    End Property
End Class
