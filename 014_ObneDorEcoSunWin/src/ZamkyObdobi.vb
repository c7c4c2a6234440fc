' Dialog for choosing which months (01–12) of the year are locked, and how the year may be
' initialized. The caller passes the current lock string and the accounting year, NastavAplikaciu
' fills the editors from AplikaciaWin.ROT, and confirming with OK writes the checked months back
' into aih. Changing the initialization editor first looks for an import marker for the running
' application and asks before allowing initialization of an imported year. Option Compare Text
' makes every = string comparison in this file case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.UnitOfWork
Imports Xap = ObneDor.Xapi
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Util
Imports DevExpress.XtraEditors.Controls

Public Class ZamkyObdobi
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Lock string passed in and read back out. After OK it holds the combo's EditValue, such as
    ''' "01;03;12".
    ''' </summary>
    Public aih As String
    ''' <summary>
    ''' Accounting year handed to the enum binding of the initialization editor.
    ''' </summary>
    Public UctovnyRok As tUctovnyRok
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lzamkyObdoby As String, ByVal UctRokHladaj As tUctovnyRok)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        aih = lzamkyObdoby
        UctovnyRok = UctRokHladaj
        Me.NastavAplikaciu()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub NastavAplikaciu()
        BTextEdit1.EditValue = AplikaciaWin.ROT.Aplikacia.ToString()
        ItemEditRok.EditValue = AplikaciaWin.ROT.AppRok.Rok.ToString
        ItemEditObdobie.EditValue = AplikaciaWin.ROT.ObdobieStr

        ' The items are added and the separator set before EditValue is assigned, so the incoming
        ' string can be split on ';' and matched against existing month items.
        BComboBoxEditObdobie.Properties.Items.AddRange(GetListOfObdobie)
        BComboBoxEditObdobie.Properties.SeparatorChar = ";"c
        BComboBoxEditObdobie.EditValue = aih

        layInicializaciaRoka.Text = "Inicializácia roka " + AplikaciaWin.ROT.AppRok.Rok.ToString

        'možnosť inicializácie roka čistého účtovníka
        Dim lInicializaciaRoka As String = ""
        ' Only FENREVEL and PU check access rights. With no rights, both editors are disabled. JU has
        ' no check here.
        Select Case AplikaciaWin.ROT.Aplikacia
            Case eAplikaciaTyp.uctovnictvoFENREVEL
                lInicializaciaRoka = "InicializaciaFENREVEL"
                If AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZamknutieObdobi") = ePristup.Žiadny Then
                    Me.BComboBoxEditObdobie.Enabled = False
                    Me.BImageComboBoxInitRoka.Enabled = False
                End If
            Case eAplikaciaTyp.uctovnictvoPU
                lInicializaciaRoka = "InicializaciaPU"
                If AplikaciaData.AktualnyUzivatel.Pristup("PU_ZamknutieObdobi") = ePristup.Žiadny Then
                    Me.BComboBoxEditObdobie.Enabled = False
                    Me.BImageComboBoxInitRoka.Enabled = False
                End If
            Case eAplikaciaTyp.uctovnictvoJU
                lInicializaciaRoka = "InicializaciaJU"
        End Select

        ' Application types not listed in the Select, FENREVEL, PU and JU, leave the key empty, so
        ' initialization cannot be chosen at all.
        If lInicializaciaRoka.IsEmpty Then
            Me.BImageComboBoxInitRoka.Enabled = False
        Else
            SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxInitRoka, GetType(eInicializaciaRoka), lInicializaciaRoka, UctovnyRok, False)
            ' The NeInicializovat value is marked as disabled in the editor.
            BImageComboBoxInitRoka.NastavDisabledItem({eInicializaciaRoka.NeInicializovat})
        End If

    End Sub

    ''' <summary>
    ''' Builds twelve checked items "01" to "12". For example, i = 3 formats to "03", which matches
    ''' the two-digit tokens of the lock string.
    ''' </summary>
    Public Function GetListOfObdobie() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        Dim lMonths() As DevExpress.XtraEditors.Controls.CheckedListBoxItem = {}

        For i As Integer = 1 To 12
            lMonths.Add(New DevExpress.XtraEditors.Controls.CheckedListBoxItem(i.ToString("D2").PadLeft(2, "0"c)))
        Next

        Return lMonths
    End Function

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' The result is set before the lock string is copied, and callers should read aih only
        ' when the result is OK. Cancel leaves aih at the value passed in.
        Me.DialogResult = DialogResult.OK
        VratZamky()
        Me.Close()
    End Sub
    Private Sub VratZamky()
        aih = BComboBoxEditObdobie.EditValue.ToString
    End Sub

    Private Sub BImageComboBoxInitRoka_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles BImageComboBoxInitRoka.EditValueChanging
        'na povolenú inicializáciu sa kontroluje import z VFP
        Using lUnit As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lImport As tImportVfpRok = Nothing

            Select Case AplikaciaWin.ROT.Aplikacia
                Case eAplikaciaTyp.uctovnictvoFENREVEL
                    ' Only FENREVEL and PU have an import marker to look up. For JU lImport stays
                    ' Nothing, so JU never gets the warning.
                    lImport = lUnit.Query(Of tImportVfpRok)().FirstOrDefault(Function(i) i.Aplikacia = CInt(AplikaciaWin.ROT.Aplikacia) And i.Kod = "FenrevelKarty")
                Case eAplikaciaTyp.uctovnictvoPU
                    lImport = lUnit.Query(Of tImportVfpRok)().FirstOrDefault(Function(i) i.Aplikacia = CInt(AplikaciaWin.ROT.Aplikacia) And i.Kod = "PuDennik")
                Case eAplikaciaTyp.uctovnictvoJU
            End Select

            ' The warning appears only when a marker row exists, its Stav is nonzero and the new
            ' value is nonzero. For example, with Stav 1 and a chosen value of 2, declining the
            ' question sets e.Cancel, and the editor keeps its previous value.
            If Not lImport Is Nothing AndAlso CInt(lImport.Stav) <> 0 Then 'rok bol importovaný
                If CInt(e.NewValue) <> 0 Then
                    Info.Zakaz("Tento rok bol importovaný z VFP.", "Povolením inicializácie riskujete vytvorenie vážnych nezrovnalostí!")
                    If Not Info.Yn("Skutočne povoliť inicializáciu pre importovaný rok?") Then
                        e.Cancel = True
                    End If
                End If
            End If

        End Using

    End Sub

End Class
