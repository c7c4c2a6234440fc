' A dialog edits one tPolFS item through data bindings and lets the user either keep the edits or
' throw them away. The constructor binds the editors straight to the item and then snapshots five
' of its numeric members, so every edit changes the caller's object at once. Load fills default
' values only when the item is a new record. Save closes with DialogResult.OK. Cancel writes the
' snapshot back through SetMemberValue before closing.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class BenzolPrepocetNafty

    ''' <summary>
    ''' The caller owns this item and passes it in. The bindings write into it directly, which is
    ''' why cancel has to restore values instead of simply discarding them.
    ''' </summary>
    Private polozkaPrepoctu As tPolFS = Nothing

    ''' <summary>
    ''' Maps member names to their values from before editing. Vydaj is not in the snapshot, so
    ''' cancel leaves it as the bindings last set it.
    ''' </summary>
    Private povodneHodnoty As New Dictionary(Of String, Decimal)


#Region "ProcedureNastavenia"
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, pPolozka As tPolFS)
        MyBase.New(lAplikaciaWin)

        polozkaPrepoctu = pPolozka

        InitializeComponent()
        NastavMaskuZaokruhlenia()
        BindComponents(polozkaPrepoctu)
        ' The snapshot is taken after binding but before Load runs. For a new record, cancel
        ' therefore also undoes the defaults that Load writes.
        ZapamatajPovodneHotnoty(polozkaPrepoctu)
    End Sub
#End Region

    Private Sub BenzolPrepocetNafty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Existing records keep their stored reference temperature and coefficient. The reset
        ' buttons can still overwrite them.
        If polozkaPrepoctu.NovyZaznam Then
            SetRefTeplota()
            SetJKPOV()
        End If
    End Sub

#Region "Procedury"

    Private Sub BindComponents(pPolozkaPrepoctu As tPolFS)
        EditMnozstvo.DataBindings.Add(New Binding("EditValue", polozkaPrepoctu, "MnozstvoNafty", True))
        EditHustota.DataBindings.Add(New Binding("EditValue", polozkaPrepoctu, "HustotaNafty", True))
        EditTeplota.DataBindings.Add(New Binding("EditValue", polozkaPrepoctu, "TeplotaNafty", True))
        EditRefTeplota.DataBindings.Add(New Binding("EditValue", polozkaPrepoctu, "RefTeplotaNafty", True))
        EditTeplotnySucRoztaznosti.DataBindings.Add(New Binding("EditValue", polozkaPrepoctu, "SucinitelRoztaznosti", True))
        EditVyslMnozstvo.DataBindings.Add(New Binding("EditValue", polozkaPrepoctu, "Vydaj", True))
    End Sub

    Private Sub ButtonUloz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonUloz.Click
        ' Only this path sets OK. Closing through ButtonZrus leaves DialogResult at its default,
        ' so callers can tell the two outcomes apart.
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub ButtonZrus_Click(sender As Object, e As EventArgs) Handles ButtonZrus.Click
        VratPovodneHodnoty()
        Close()
    End Sub

    Private Sub ButtonResetTeplotu_Click(sender As Object, e As EventArgs) Handles ButtonResetTeplotu.Click
        SetRefTeplota()
    End Sub

    Private Sub ButtonResetSucinitel_Click(sender As Object, e As EventArgs) Handles ButtonResetSucinitel.Click
        SetJKPOV()
    End Sub

    Private Sub ZapamatajPovodneHotnoty(pPolozkaPrepoctu As tPolFS)
        povodneHodnoty = VratNaplnenySlovnik(pPolozkaPrepoctu)
    End Sub

    Private Sub VratPovodneHodnoty()
        ' Each stored member is written back by name, in the order VratNaplnenySlovnik added them.
        For Each polozka In povodneHodnoty
            polozkaPrepoctu.SetMemberValue(polozka.Key, polozka.Value)
        Next
    End Sub

#End Region

#Region "NastyliProcedur"
    Private Delegate Sub SetJKPOVDelegate()
    Private Sub SetJKPOV()
        Try
            Dim jkpov As Decimal = 0
            ' The '.'-to-',' swap lets a value such as "0.5" parse as ",5" under a comma-decimal
            ' culture. If TryParse fails, jkpov stays 0 and 0 is written without any message.
            Decimal.TryParse(polozkaPrepoctu.Katalog.JKPOV.Replace("."c, ","c), jkpov)
            polozkaPrepoctu.SetMemberValue("SucinitelRoztaznosti", jkpov)
        Catch ex As InvalidCastException
            ZobrazPorusenePravidla(New String() {String.Format("Hodnotu {0} = {1} nemožno načítať. Zmente jej hodnotu tak aby vyjadrovala číslo.", "JKPOV", polozkaPrepoctu.Katalog.JKPOV)})
        End Try

    End Sub

    Private Delegate Sub SetRefTeplotaDelegate()
    Private Sub SetRefTeplota()
        ' Resets RefTeplotaNafty to the fixed value 15, whatever was entered before.
        polozkaPrepoctu.SetMemberValue("RefTeplotaNafty", 15)
    End Sub
#End Region

#Region "Udalosti"

    Private Sub ZobrazPorusenePravidla(pPorusenePravidla() As String)
        Fw.Win.Info.Vystraha(pPorusenePravidla)
    End Sub

#End Region

#Region "Pomocne"

    ''' <summary>
    ''' Reads the five members the dialog can restore and converts each one to Decimal.
    ''' </summary>
    Private Function VratNaplnenySlovnik(pPolozkaPrepoctu As tPolFS) As Dictionary(Of String, Decimal)
        Dim pomocnySl As New Dictionary(Of String, Decimal)
        pomocnySl.Add("MnozstvoNafty", CType(pPolozkaPrepoctu.GetMemberValue("MnozstvoNafty"), Decimal))
        pomocnySl.Add("HustotaNafty", CType(pPolozkaPrepoctu.GetMemberValue("HustotaNafty"), Decimal))
        pomocnySl.Add("TeplotaNafty", CType(pPolozkaPrepoctu.GetMemberValue("TeplotaNafty"), Decimal))
        pomocnySl.Add("RefTeplotaNafty", CType(pPolozkaPrepoctu.GetMemberValue("RefTeplotaNafty"), Decimal))
        pomocnySl.Add("SucinitelRoztaznosti", CType(pPolozkaPrepoctu.GetMemberValue("SucinitelRoztaznosti"), Decimal))

        Return pomocnySl
    End Function

    ''' <summary>
    ''' Adds one Critical row for each required member that equals zero, and RefTeplotaNafty is not
    ''' checked. An empty list means all four checks passed.
    ''' </summary>
    Private Function VratPorusenePodmienky(ByVal pPolozkaPrepoctu As tPolFS) As List(Of Fw.Win.Info.ListRiadok)
        Dim vysl As New List(Of Fw.Win.Info.ListRiadok)

        If CType(pPolozkaPrepoctu.GetMemberValue("MnozstvoNafty"), Decimal) = 0 Then
            vysl.Add(New Fw.Win.Info.ListRiadok() With {.Typ = ErrorType.Critical, .Text = "Množstvo musí byť zadané"})
        End If
        If CType(pPolozkaPrepoctu.GetMemberValue("HustotaNafty"), Decimal) = 0 Then
            vysl.Add(New Fw.Win.Info.ListRiadok() With {.Typ = ErrorType.Critical, .Text = "Hustota musí byť zadaná"})
        End If
        If CType(pPolozkaPrepoctu.GetMemberValue("TeplotaNafty"), Decimal) = 0 Then
            vysl.Add(New Fw.Win.Info.ListRiadok() With {.Typ = ErrorType.Critical, .Text = "Teplota musí byť zadaná"})
        End If
        If CType(pPolozkaPrepoctu.GetMemberValue("SucinitelRoztaznosti"), Decimal) = 0 Then
            vysl.Add(New Fw.Win.Info.ListRiadok() With {.Typ = ErrorType.Critical, .Text = "Teplotný súčiniteľ rozťažnosti musí byť zadaný. Nastavte ho na karte položky"})
        End If

        Return vysl
    End Function

    Private Sub NastavMaskuZaokruhlenia()
        ' The mask comes from the application setting. For example, DesatinneMiestaPriMnozstve = 3
        ' gives "n3", a number with three decimal places.
        EditVyslMnozstvo.Properties.Mask.EditMask = String.Format("n{0}", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.DesatinneMiestaPriMnozstve)
        ' Makes the displayed value use the same rounding as the edit mask.
        EditVyslMnozstvo.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub

#End Region
End Class
End Namespace
