' Edits one bank account that is bound to an XPO object in the form's own unit of work, and keeps
' the bank code, SWIFT, account prefix, account number and IBAN consistent in both directions.
' Typing a bank code looks up the bank. Choosing a bank fills in the code and SWIFT and narrows
' the address list. Editing the prefix, number or code rebuilds the IBAN, and typing an IBAN
' splits it back into code, prefix and number. Recalculations are queued with BeginInvoke, so they
' run after the current editor event has finished, and the MenimUcet flag keeps the two directions
' from triggering each other.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

Public Class EditBankovyUcet

    Private UzNabehol As Boolean = False
    ''' <summary>
    ''' Starts True, so change events raised while the constructor binds the editors queue nothing.
    ''' OnFormLoaded clears it, and ZmenIban and ZmenUcet set it while they run. Handlers test it
    ''' when the event fires, not when the queued call runs.
    ''' </summary>
    Private MenimUcet As Boolean = True

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Typed view of EditObject as the account being edited.
    ''' </summary>
    Private ReadOnly Property EditUcet As tBankovyUcet
        Get
            Return EditObject
        End Get
    End Property

    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Must run after InitializeComponent, because it binds the editors that the designer
        ' creates.
        InitProperties()

    End Sub

    Private Sub InitProperties()
        If EditMod = EditMod.VytvaratNovyDetailAleboZvolHlavny Or
            EditMod = EditMod.VytvaratNovyDetailIneVymazHlavny Then

            If ParentObject IsNot Nothing Then
                ' The parent is fetched again through EditUnitOfWork, so the assigned reference
                ' lives in the same session as the edited account. Organisations match by TypeOf,
                ' so derived types qualify, while tKmen and tPamKmen must match exactly.
                If TypeOf ParentObject Is tOrganizacia Then
                    CType(EditObject, tBankovyUcet).Organizacia = EditUnitOfWork.FindObject(ParentObject.GetType, CriteriaOperator.Parse("Oid=?", ParentObject.Oid))
                ElseIf ParentObject.GetType Is GetType(tKmen) Or ParentObject.GetType Is GetType(tPamKmen) Then
                    CType(EditObject, tBankovyUcet).Kmen = EditUnitOfWork.FindObject(ParentObject.GetType, CriteriaOperator.Parse("Oid=?", ParentObject.Oid))
                End If
            End If

        End If

        BindXpoTextEdit(BTextEditKodBanky, "KodBanky")
        BindXpoTextEdit(BTextEditKodPobocky, "KodPobocky")
        BindXpoTextEdit(BTextEditNazovUctu, "NazovBankovehoUctu")
        BindXpoTextEdit(BTextEditSwift, "Swift")
        BindXpoTextEdit(BTextEditPopisBanka, tBankovyUcet.Fields.Popis.PropertyName)
        BindXpoTextEdit(BTextEditUcet, tBankovyUcet.Fields.CisloUctu.PropertyName)
        BindXpoTextEdit(BTextEditIbanCislo, tBankovyUcet.Fields.IBAN.PropertyName)
        BindXpoTextEdit(BTextEditPredCislo, tBankovyUcet.Fields.PredCisloUctu.PropertyName)
        BindXpoLookup(BLookUpEditXpcKodBanky, "CelyNazov", New XPCollectionSun(EditUnitOfWork, GetType(tBankovyUstav)), "BankUstav!",
                       New String() {"Kod", "Nazov", "Skratka"})

        ' The address list starts filtered on a fixed Oid. ZmenAdresy replaces it once a bank is
        ' chosen, so addresses are offered per bank.
        lXPCollectionAdresy = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tInaAdresa), CriteriaOperator.Parse("Banka.Oid = ?", Guid.Empty), False)
        BindXpoGridLookup(BLookUpEditXpcKontAdresa, "CelaAdresa", lXPCollectionAdresy, "KontAdresa!", New String() {"CelaAdresa", "Mesto"}, 0)
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                      "Organizacia!", New String() {"IdOrganizacie", "Nazov"}, 0)
        BindXpoGridLookup(BGridLookUpEditXnoOsoba, "CeleMeno", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKmen)),
                      "Kmen!", New String() {"CeleMeno"}, 0)
        BindXpoCheckEdit(BCheckEditNeplany, "Neplatny")
    End Sub

    ''' <summary>
    ''' parentOrganizacia is typed Object, so HlavnyUcet, Save and Session are resolved late, at run
    ''' time. A parent without them fails only when this runs. The commit goes through the parent's
    ''' own session.
    ''' </summary>
    Private Sub SaveHlavnyUcet(ByVal parentOrganizacia As Object)
        parentOrganizacia.HlavnyUcet = EditObject

        parentOrganizacia.Save()
        CType(parentOrganizacia.Session, UnitOfWorkSun).CommitChanges()

    End Sub

    Private lXPCollectionAdresy As XPServerCollectionSourceSun
    Private Sub OnFormLoaded(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        'z nejakeho dovodu nastavi focus na banku a je ho potreba zmenit na IBAN
        BTextEditIbanCislo.Select()

        EnterKlavesControlsInicializacia(BLayoutControl1)

        ' Cleared last, so the automatic IBAN and account recalculation is switched on only after
        ' every load-time value change has happened.
        MenimUcet = False
    End Sub

    ''' <summary>
    ''' Guarded by Loaded, so binding the stored bank during load does not overwrite the saved code
    ''' and SWIFT.
    ''' </summary>
    Private Sub BLookUpEditXpcKodBanky_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditXpcKodBanky.EditValueChanged
        If Loaded Then
            ZmenAdresy()
        End If
    End Sub



    ''' <summary>
    ''' Deferred with BeginInvoke, so the lookup runs after validation has finished with the typed
    ''' code.
    ''' </summary>
    Private Sub BTextEditKodBanky_Validating(sender As Object, e As CancelEventArgs) Handles BTextEditKodBanky.Validating
        BeginInvoke(New InvokeDelegate(AddressOf ZmenKod))
    End Sub
    ''' <summary>
    ''' When a bank is selected, it becomes the account's BankUstav, the address lookup is rebuilt
    ''' for that bank, and its Kod and SWIFT are copied into the editors. Copying Kod raises the
    ''' code editor's change handler, which queues ZmenIban unless MenimUcet is set. With no bank,
    ''' the address lookup is disabled and the code and address are cleared, while
    ''' EditUcet.BankUstav is left unchanged.
    ''' </summary>
    Private Sub ZmenAdresy()
        If MaHodnotu(BLookUpEditXpcKodBanky.EditValue) Then
            BLookUpEditXpcKontAdresa.Enabled = True
            If BLookUpEditXpcKodBanky.EditValue IsNot Nothing Then
                EditUcet.BankUstav = BLookUpEditXpcKodBanky.EditValue
                If EditUcet.BankUstav Is Nothing Then Exit Sub

                lXPCollectionAdresy = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tInaAdresa), CriteriaOperator.Parse("Banka.Oid = ?", EditUcet.BankUstav.Oid), False)
                CType(BLookUpEditXpcKontAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = lXPCollectionAdresy
                BLookUpEditXpcKontAdresa.ParentObject = EditUcet.BankUstav
                BTextEditKodBanky.EditValue = CType(BLookUpEditXpcKodBanky.EditValue, tBankovyUstav).Kod
                BTextEditSwift.EditValue = CType(BLookUpEditXpcKodBanky.EditValue, tBankovyUstav).SWIFT
            End If

        Else
            BLookUpEditXpcKontAdresa.Enabled = False
            BTextEditKodBanky.EditValue = Nothing
            BLookUpEditXpcKontAdresa.EditValue = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Leaving the prefix or number editor queues an IBAN rebuild, unless a recalculation is
    ''' already writing values.
    ''' </summary>
    Private Sub UcetTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditUcet.Validating, BTextEditPredCislo.Validating
        If MenimUcet = False Then
            BeginInvoke(New InvokeDelegate(AddressOf ZmenIban))

        End If
    End Sub
    Private Sub BTextEditKodBanky_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditKodBanky.EditValueChanged

        If MenimUcet = False Then
            BeginInvoke(New InvokeDelegate(AddressOf ZmenIban))

        End If
    End Sub

    Private Sub BTextEditIbanCislo_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditIbanCislo.EditValueChanged

        ' Only changes made while the IBAN editor has focus count as user input; in every other
        ' case the three account editors are simply re-enabled.
        If BTextEditIbanCislo.ContainsFocus Then    'kontrola, ci zmena hodnoty bola iniciovana uzivatelom a nie programom
            If Not String.IsNullOrEmpty(BTextEditIbanCislo.EditValue.ToString) Then
                If BTextEditIbanCislo.EditValue.ToString.Length >= 2 Then
                    ' lPovolit is True when the value starts with SK, CZ, PL, AT, FR, DE, LT or
                    ' IT. Any other start, e.g. "HU", disables and clears the code, prefix and
                    ' number editors. String.Equals compares ordinally and ignores Option Compare
                    ' Text, so "sk" is not accepted.
                    Dim lPovolit As Boolean = Not (Not String.IsNullOrEmpty(BTextEditIbanCislo.EditValue.ToString) AndAlso
                                                Not BTextEditIbanCislo.EditValue.ToString.Substring(0, 2).Equals("SK") AndAlso
                                                Not BTextEditIbanCislo.EditValue.ToString.Substring(0, 2).Equals("CZ") AndAlso
                                                Not BTextEditIbanCislo.EditValue.ToString.Substring(0, 2).Equals("PL") AndAlso
                                                Not BTextEditIbanCislo.EditValue.ToString.Substring(0, 2).Equals("AT") AndAlso
                                                Not BTextEditIbanCislo.EditValue.ToString.Substring(0, 2).Equals("FR") AndAlso
                                                Not BTextEditIbanCislo.EditValue.ToString.Substring(0, 2).Equals("DE") AndAlso
                                                Not BTextEditIbanCislo.EditValue.ToString.Substring(0, 2).Equals("LT")) OrElse
                                                BTextEditIbanCislo.EditValue.ToString.Substring(0, 2).Equals("IT")

                    NastavEnableKomponentom(lPovolit)
                    'stalo sa, že dlho sa píše iban a nakoniec sa ruší
                    If lPovolit Then
                        If MenimUcet = False Then
                            If BTextEditIbanCislo.EditValue IsNot Nothing Then
                                BeginInvoke(New InvokeDelegate(AddressOf ZmenUcet))
                            End If
                        End If

                    End If

                Else
                    NastavEnableKomponentom(True)
                End If
            Else
                NastavEnableKomponentom(True)
            End If
        Else
            NastavEnableKomponentom(True)
        End If
    End Sub

    ''' <summary>
    ''' Only a 4- or 5-character code is looked up by Kod, e.g. "1100" is searched while "110"
    ''' clears the bank lookup. A found bank goes into the lookup, whose change handler updates the
    ''' addresses, and its SWIFT is shown. An unknown code clears both, and an empty code changes
    ''' nothing.
    ''' </summary>
    Private Sub ZmenKod()
        Dim lTuzemskaBanka As tBankovyUstav = Nothing
        If MaHodnotu(BTextEditKodBanky.EditValue) Then
            If Not String.IsNullOrEmpty(BTextEditKodBanky.EditValue.ToString) AndAlso (BTextEditKodBanky.EditValue.ToString.Length = 4 Or BTextEditKodBanky.EditValue.ToString.Length = 5) Then
                lTuzemskaBanka = EditUnitOfWork.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Kod=?", BTextEditKodBanky.EditValue))
                If lTuzemskaBanka IsNot Nothing Then
                    BLookUpEditXpcKodBanky.EditValue = lTuzemskaBanka
                    BTextEditSwift.EditValue = lTuzemskaBanka.SWIFT
                Else
                    BLookUpEditXpcKodBanky.EditValue = Nothing
                    BTextEditSwift.EditValue = Nothing
                End If
            Else
                BLookUpEditXpcKodBanky.EditValue = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the IBAN from the selected bank, prefix and number. EndCurrentEdit first pushes
    ''' pending editor values into the bound account, because the PL branch reads the prefix from
    ''' EditUcet rather than from the editor.
    ''' </summary>
    Private Sub ZmenIban()
        MenimUcet = True

        Dim lCisloUctu As String
        Dim lKodBanky As String
        Dim lKodPobocky As String
        Dim lCisloUctuStandard As String
        Dim lPredCisloUctuStandard As String

        Me.BindingContext(EditCollection).EndCurrentEdit()

        ' lCisloUctu holds the prefix editor's text and lCisloUctuStandard holds the number. At
        ' least one of them must be filled.
        lCisloUctu = BTextEditPredCislo.Text
        lCisloUctuStandard = BTextEditUcet.Text
        If MaHodnotu(BLookUpEditXpcKodBanky.EditValue) And (lCisloUctu.IsNotEmpty OrElse lCisloUctuStandard.IsNotEmpty) Then

            Dim lIban As String = String.Empty
            Dim lTuzemskaBanka As tBankovyUstav = CType(BLookUpEditXpcKodBanky.EditValue, tBankovyUstav)
            Dim lSwift As String = lTuzemskaBanka.SWIFT

            ' A bank whose Kod does not evaluate to a positive number with Val builds nothing. The
            ' country comes from characters 5 and 6 of the SWIFT code, and under Option Compare
            ' Text these = comparisons ignore case.
            If Not String.IsNullOrEmpty(lSwift) AndAlso Val(lTuzemskaBanka.Kod) > 0 Then
                ' A filled branch code selects the PL or FR builder, and with any other country it
                ' builds nothing. Without a branch code, AT and DE have their own builders and
                ' every other country falls to the SK one.
                If MaHodnotu(BTextEditKodPobocky.EditValue) AndAlso Not String.IsNullOrEmpty(lSwift) Then

                    If lSwift.Substring(4, 2) = "PL" Then

                        lIban = IbanUctu.VratIbanUctuPL(EditUcet.PredCisloUctu, lCisloUctuStandard,
                                                lTuzemskaBanka.Kod, CType(BTextEditKodPobocky.EditValue, String), False, lTuzemskaBanka.SWIFT)
                    ElseIf lSwift.Substring(4, 2) = "FR" Then
                        lIban = IbanUctu.VratIbanUctuFR(lCisloUctu, lCisloUctuStandard,
                                                lTuzemskaBanka.Kod, CType(BTextEditKodPobocky.EditValue, String), False, lTuzemskaBanka.SWIFT)
                    End If
                Else
                    If lSwift.Substring(4, 2) = "AT" Then
                        lIban = IbanUctu.VratIbanUctuAT(lCisloUctu, lCisloUctuStandard,
                                                lTuzemskaBanka.Kod, False, lTuzemskaBanka.SWIFT)
                    ElseIf lSwift.Substring(4, 2) = "DE" Then
                        lIban = IbanUctu.VratIbanUctuDE(lCisloUctu, lCisloUctuStandard,
                                                lTuzemskaBanka.Kod, False, lTuzemskaBanka.SWIFT)
                    Else
                        lIban = IbanUctu.VratIbanUctuSK(lCisloUctu, lCisloUctuStandard,
                                                        lTuzemskaBanka.Kod, False, lTuzemskaBanka.SWIFT)
                    End If
                End If
            End If
            ' For LT and IT banks the IBAN editor keeps its value. Otherwise lIban is written, so
            ' when no builder ran, for example with a branch code and an AT bank, the empty string
            ' clears the field.
            If lSwift?.Substring(4, 2) = "LT" Or lSwift?.Substring(4, 2) = "IT" Then
                Dim lMintComment As String = ""
            Else
                BTextEditIbanCislo.EditValue = lIban
            End If

        End If

        MenimUcet = False
    End Sub


    ''' <summary>
    ''' Parameterless signature, used with BeginInvoke to queue the recalculation methods on the
    ''' form's UI thread.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
    ''' <summary>
    ''' Splits the IBAN typed by the user into bank code, prefix and number, and writes each part
    ''' both to its editor and to the bound account. MenimUcet stays set throughout, so the change
    ''' handlers raised by these writes queue no IBAN rebuild.
    ''' </summary>
    Private Sub ZmenUcet()
        MenimUcet = True

        Dim lKodBanky As String
        Dim lKodPobocky As String
        Dim lPredcislo As String
        Dim lCisloUctu As String

        Me.BindingContext(EditCollection).EndCurrentEdit()

        lKodBanky = String.Empty
        lKodPobocky = String.Empty
        lPredcislo = String.Empty
        lCisloUctu = String.Empty

        Me.BindingContext(EditCollection).EndCurrentEdit()
        If String.IsNullOrEmpty(BTextEditIbanCislo.Text) Then
            MenimUcet = False
            Return
        End If
        Dim lTuzemskaBanka As tBankovyUstav
        ' Spaces are removed first. Positions are zero-based, and a part is taken only when the
        ' string is long enough, otherwise it stays empty. Any prefix without its own branch uses
        ' the final layout, e.g. a 24-character SK value gives a 4-character code at 4, a
        ' 6-character prefix at 8 and a 10-character number at 14.
        Dim lIban As String = BTextEditIbanCislo.Text.Replace(" ", String.Empty)
        ' AT: 5-character code at 4 and 11-character number at 9, so the number needs 20
        ' characters. There is no prefix.
        If lIban.Substring(0, 2) = "AT" Then
            If lIban.Length > 8 Then
                lKodBanky = lIban.Substring(4, 5)
            End If
            lPredcislo = String.Empty
            If lIban.Length > 19 Then
                lCisloUctu = lIban.Substring(9, 11)
            End If
        ElseIf lIban.Substring(0, 2) = "DE" Then
            ' DE: 8-character code at 4 and 10-character number at 12, so the number needs 22
            ' characters.
            If lIban.Length > 11 Then
                lKodBanky = lIban.Substring(4, 8)
            End If
            lPredcislo = String.Empty
            If lIban.Length > 21 Then
                lCisloUctu = lIban.Substring(12, 10)
            End If
        ElseIf lIban.Substring(0, 2) = "FR" Then
            ' FR: 5-character code at 4, 5-character branch at 9, written straight to the editor
            ' and the account, and 11-character number at 14, which needs 25 characters.
            If lIban.Length > 8 Then
                lKodBanky = lIban.Substring(4, 5)
            End If
            If lIban.Length > 13 Then
                lKodPobocky = lIban.Substring(9, 5)
                BTextEditKodPobocky.EditValue = lKodPobocky
                EditUcet.KodPobocky = lKodPobocky
            End If
            lPredcislo = String.Empty
            If lIban.Length > 24 Then
                lCisloUctu = lIban.Substring(14, 11)
            End If

        ElseIf lIban.Substring(0, 2) = "LT" Then
            If lIban.Length > 8 Then
                lKodBanky = lIban.Substring(4, 4)
            End If
            lPredcislo = String.Empty
            If lIban.Length > 19 Then
                lCisloUctu = lIban.Substring(9, 11)
            End If
        ElseIf lIban.Substring(0, 2) = "IT" Then
            ' IT: 4 characters from index 6 as the code and 5 from index 10 as the prefix. The
            ' 12-character number is taken only when the value is exactly 27 characters long.
            If lIban.Length > 12 Then
                lKodBanky = lIban.Substring(6, 4)
                If lIban.Length > 18 Then
                    lPredcislo = lIban.Substring(10, 5)
                    If lIban.Length = 27 Then
                        lCisloUctu = lIban.Substring(15, 12)
                    End If

                End If
            End If
        Else
            If lIban.Length > 8 Then
                lKodBanky = lIban.Substring(4, 4)
            End If

            If lIban.Length > 14 Then
                lPredcislo = lIban.Substring(8, 6)
            End If
            If lIban.Length > 23 Then
                lCisloUctu = lIban.Substring(14, 10)
            End If
        End If

        ' The bank is looked up by the extracted code even when that code is empty. If no bank is
        ' found, SWIFT and BankUstav are cleared but the extracted code is kept.
        lTuzemskaBanka = EditUnitOfWork.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Kod=?", lKodBanky))
        BTextEditKodBanky.EditValue = lKodBanky
        EditUcet.KodBanky = lKodBanky
        BTextEditPredCislo.EditValue = lPredcislo
        EditUcet.PredCisloUctu = lPredcislo
        BTextEditUcet.EditValue = lCisloUctu
        EditUcet.CisloUctu = lCisloUctu

        If lTuzemskaBanka IsNot Nothing Then
            BLookUpEditXpcKodBanky.EditValue = lTuzemskaBanka
            EditUcet.BankUstav = BLookUpEditXpcKodBanky.EditValue


            BTextEditSwift.EditValue = lTuzemskaBanka.SWIFT
        Else
            BTextEditSwift.EditValue = Nothing
            EditUcet.BankUstav = Nothing
            BTextEditKodBanky.EditValue = lKodBanky

        End If
        MenimUcet = False
    End Sub

    ''' <summary>
    ''' Enables or disables the code, prefix and number editors together. Disabling also clears
    ''' them, so they hold no values beside an IBAN from a country that is not accepted.
    ''' </summary>
    Private Sub NastavEnableKomponentom(ByVal aPovolit As Boolean)
        BTextEditKodBanky.Enabled = aPovolit
        BTextEditPredCislo.Enabled = aPovolit
        BTextEditUcet.Enabled = aPovolit

        If aPovolit Then
            'nič
        Else
            BTextEditKodBanky.EditValue = Nothing
            BTextEditPredCislo.EditValue = String.Empty
            BTextEditUcet.EditValue = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Runs ZmenIban at once, skipping the MenimUcet check that the change handlers apply.
    ''' </summary>
    Private Sub BSimpleButtonRefreshIBAN_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRefreshIBAN.Click
        ZmenIban()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BTextEditIbanCislo_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditIbanCislo.ButtonClick
        ' Passes the bound account object, not the editor text, to the shared IBAN check.
        SpolFunES.KontrolaIbanNaFS(EditUcet)
    End Sub
End Class
