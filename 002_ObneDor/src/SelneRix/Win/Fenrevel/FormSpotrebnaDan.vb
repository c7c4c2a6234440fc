' Shows an excise tax amount for a tPolFS item and either writes it into the item's ON2 value or
' restores ON2 to its earlier value. The constructor keeps the item, builds the designer controls,
' sets a decimal-place mask from the application settings, fills the edits from the item, and then
' takes a snapshot of ON2. Save copies the computed edit into ON2 and closes with OK. Cancel
' writes the snapshot back through SetMemberValue and closes.
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data

Namespace SelneRix.Win.Fenrevel
Public Class FormSpotrebnaDan
    Inherits bXtraForm

    ''' <summary>
    ''' Snapshot of member values keyed by member name, which cancel writes back onto the item.
    ''' </summary>
    Private povodneHodnoty As New Dictionary(Of String, Decimal)
    Private polozkaPrepoctu As tPolFS = Nothing

    ' Constructors

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, pPolozka As tPolFS)
        MyBase.New(lAplikaciaWin)

        ' BindComponents reads this field rather than its parameter, so the field must be set
        ' before binding.
        polozkaPrepoctu = pPolozka
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        NastavMaskuZaokruhlenia()
        BindComponents(polozkaPrepoctu)
        ' Binding only reads the item, so the snapshot still holds the ON2 value from before the
        ' form opened.
        ZapamatajPovodneHotnoty(polozkaPrepoctu)
    End Sub

    ' Methods


    Private Sub BenzolPrepocetNafty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If polozkaPrepoctu.NovyZaznam Then
        End If
    End Sub

    Private Sub BindComponents(ByVal pPolozkaPrepoctu As ObneDor.EcoSun.Data.tPolFS)

        With Me.EditSpotrebnaDan
            .Value = polozkaPrepoctu.SkladKarta.Katalog.SpotrebnaDan
        End With

        With Me.EditVyslMnozstvo1
            ' Result is the unit excise tax times the received quantity, e.g. 0.5 × 100 gives 50.
            .Value = polozkaPrepoctu.SkladKarta.Katalog.SpotrebnaDan * polozkaPrepoctu.Prijem
        End With

    End Sub

    Private Sub ButtonUloz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUloz.Click

        ' Only ON2 is written back; the other edit values stay on the form.
        polozkaPrepoctu.ON2 = EditVyslMnozstvo1.Value
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub ButtonZrus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZrus.Click

        ' Restores the snapshot before closing, and no OK result is set.
        VratPovodneHodnoty()
        Me.Close()

    End Sub

    Private Sub ButtonResetTeplotu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetTeplotu.Click
    End Sub

    Private Sub ButtonResetSucinitel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetSucinitel.Click
    End Sub

    Private Sub ZapamatajPovodneHotnoty(ByVal pPolozkaPrepoctu As ObneDor.EcoSun.Data.tPolFS)
        povodneHodnoty = VratNaplnenySlovnik(pPolozkaPrepoctu)
    End Sub

    Private Sub VratPovodneHodnoty()
        For Each polozka In povodneHodnoty
            polozkaPrepoctu.SetMemberValue(polozka.Key, polozka.Value)
        Next
    End Sub

    Private Delegate Sub SetJKPOVDelegate()

    Private Sub SetJKPOV()

        Try

            Dim hodnota As Decimal = 0
            ' The value is parsed with the current culture, so the dot is first swapped for a
            ' comma.
            Dim stringHodnota As String = polozkaPrepoctu.Katalog.JKPOV.Replace("."c, ","c)

            ' If parsing fails, hodnota ends up 0 and that value is still stored.
            Decimal.TryParse(stringHodnota, hodnota)
            polozkaPrepoctu.SetMemberValue("SucinitelRoztaznosti", hodnota)

        Catch invalid As InvalidCastException
            Dim porusenePravidlo As String() = New String() {String.Format("Hodnotu {0} = {1} nemožno načítať. Zmente jej hodnotu tak aby vyjadrovala číslo.", "JKPOV", polozkaPrepoctu.Katalog.JKPOV)}
            Me.ZobrazPorusenePravidla(porusenePravidlo)
        End Try

    End Sub

    Private Delegate Sub SetRefTeplotaDelegate()

    Private Sub SetRefTeplota()

        polozkaPrepoctu.SetMemberValue("RefTeplotaNafty", 15)

    End Sub

    Private Sub ZobrazPorusenePravidla(ByVal pPorusenePravidla As String())
        Fw.Win.Info.Vystraha(pPorusenePravidla)
    End Sub

    Private Function VratNaplnenySlovnik(ByVal pPolozkaPrepoctu As ObneDor.EcoSun.Data.tPolFS) As Dictionary(Of String, Decimal)
        Dim vstup As Dictionary(Of String, Decimal) = New Dictionary(Of String, Decimal)
        ' Only ON2 goes into the snapshot, so cancel restores only that member.
        vstup.Add("ON2", CDec(pPolozkaPrepoctu.GetMemberValue("ON2")))
        Return vstup
    End Function

    Private Sub NastavMaskuZaokruhlenia()
        ' The mask format "n" plus the configured number of decimal places, e.g. "n3" for three.
        EditVyslMnozstvo.Properties.Mask.EditMask = $"n{CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.DesatinneMiestaPriMnozstve}"
        EditVyslMnozstvo.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub

End Class
End Namespace
