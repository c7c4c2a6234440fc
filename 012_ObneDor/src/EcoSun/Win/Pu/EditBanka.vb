' Edits a bank record (tBanka) on a form. Editors are bound to the object's properties, and
' lookups supply accounts, document types, number series and currencies. A nested error provider
' checks the bank number and IBAN while they are typed, before the value reaches the object. While
' those editors hold focus, its result overrides the error the base provider would show. The IBAN
' text is normalized by one shared function, both for that live check and when the binding parses
' the value into the object, so both see the same text.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.Text.RegularExpressions
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
Public Class EditBanka

    Private Class BankaDXErrorProvider
        Inherits bDXErrorProvider

        Private ReadOnly _formular As EditBanka

        Public Sub New(formular As EditBanka)
            MyBase.New(formular.AplikaciaData)
            _formular = formular
        End Sub

        ''' <summary>
        ''' Returns Nothing to let the normal validation of the stored object decide, and a tuple to
        ''' replace it. It applies only to the focused editor, whose text may not yet be in the
        ''' object.
        ''' </summary>
        Private Function OverRozpisanuHodnotu(editor As Control) As (chyba As String, Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType)?
            Dim banka As tBanka = TryCast(_formular.EditObject, tBanka)
            If banka Is Nothing OrElse Not editor.ContainsFocus Then Return Nothing
            If editor Is _formular.BTextEditCislo Then
                Dim nahradaCisla = editor.Text
                ' Text equal to the stored number, with Nothing compared as empty, means nothing
                ' new was typed, so normal validation decides.
                If String.Equals(nahradaCisla, If(banka.Cislo, String.Empty), StringComparison.Ordinal) Then Return Nothing
                If String.IsNullOrEmpty(nahradaCisla) Then
                    Return ("Číslo banky musí byť vyplnené", DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
                Else
                    ' A non-empty new number clears any error. A (Nothing, None) tuple is not the
                    ' same as returning Nothing, which would defer to the base check.
                    Return (Nothing, DevExpress.XtraEditors.DXErrorProvider.ErrorType.None)
                End If
            ElseIf editor Is _formular.BTextEditBankaIban Then
                ' Normalizes the typed text the same way the binding's Parse will, e.g. "sk12 34"
                ' becomes "SK1234", so the check matches what would be stored.
                Dim zadanyIban As String = HodnotaIbanNaUlozenie(editor.Text, banka.BankaIBAN)
                ' An IBAN equal to the stored one is left to normal validation, and only a changed
                ' value gets the format and checksum check.
                If Not String.Equals(If(zadanyIban, String.Empty), If(banka.BankaIBAN, String.Empty), StringComparison.Ordinal) Then
                    Return tBankaValidator.ValidaciaIBAN.OverFormatAKontrolnySucet(zadanyIban)
                End If
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Called on TextChanged. With no live result it asks the base provider to re-evaluate the
        ''' control. Otherwise it shows the live result directly, with Nothing text shown as empty.
        ''' </summary>
        Public Sub ObnovChybuEditora(editor As Control)
            Dim overena = OverRozpisanuHodnotu(editor)
            If overena Is Nothing Then
                RefreshControl(editor)
            Else
                SetErrorInfo(editor, If(overena.Value.chyba, String.Empty), overena.Value.Typ)
            End If
        End Sub

        ''' <summary>
        ''' Every error the base provider sets passes through here. Its check of the stored object
        ''' therefore cannot overwrite the live result for the focused editor while the user is
        ''' still typing.
        ''' </summary>
        Protected Overrides Sub SetErrorInfo(control As Control, errorText As String, errorType As DevExpress.XtraEditors.DXErrorProvider.ErrorType)
            Dim overena = OverRozpisanuHodnotu(control)
            If overena IsNot Nothing Then
                errorText = If(overena.Value.chyba, String.Empty)
                errorType = overena.Value.Typ
            End If
            MyBase.SetErrorInfo(control, errorText, errorType)
        End Sub

    End Class

    ''' <summary>
    ''' Set only in VytvorDXErrorProvider and Nothing before that, hence the null-conditional calls
    ''' in the handlers.
    ''' </summary>
    Private _bankaErrorProvider As BankaDXErrorProvider

    Protected Overrides Function VytvorDXErrorProvider() As bDXErrorProvider
        _bankaErrorProvider = New BankaDXErrorProvider(Me)
        Return _bankaErrorProvider
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto text volá Windows Form Designer
        InitializeComponent()
        'Zinicializujeme properties
        InitProperties()
    End Sub

    ''' <summary>
    ''' Binds each editor to the tBanka property of the given name, and each lookup lists the given
    ''' columns. Analytic account lookups are filtered by DajCriteriaAnalytUcet, and document type
    ''' lookups to rows with Neplatny=False.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoCheckEdit(BCheckEditDevizova, "Devizova")
        BindXpoCheckEdit(BCheckEditNekontrolovatDatum, "NekontrolovatDatum")
        BindXpoTextEdit(BTextEditBankaUcet, "BankaUcet")
        BindXpoTextEdit(BTextEditBankaKod, "BankaKod")
        BindXpoTextEdit(BTextEditBankaIban, "BankaIBAN")
        ' Must follow the IBAN binding, because the handler is attached to the EditValue binding
        ' it creates. The handler normalizes the value before it is written to the object.
        AddHandler BTextEditBankaIban.DataBindings("EditValue").Parse, AddressOf BankaIban_Parse
        BindXpoTextEdit(BTextEditBankaSwift, "BankaSWIFT")
        BindXpoLookupView(BLookUpEditXpcUcet, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), "Ucet!", New String() {"Ucet", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditXpcHs, "Cislo", GetView(Of tHS)(Nothing, Nothing), "HS!", New String() {"Cislo", "Nazov"}, 0)
        BindXpoTextEdit(BButtonEditImport, "ImportVypisCesta")
        BindXpoLookupView(BLookUpEditDruhDok, "Druh", GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing), "DruhDokladu!", New String() {"Druh", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditCisRad, "OdDo", GetView(Of tCiselnyRad)(Nothing, Nothing), "CiselnyRad!", New String() {"OdDo", "Nazov"}, 0)
        BindXpoTextEdit(BDateEditPocstavDat, "PocStavDatum")
        BindXpoTextEdit(BCalcEditPocStav, "PocStav")
        BindXpoLookupView(BLookUpEditMena, "KodMeny", GetView(Of tMena)(Nothing, Nothing), "Mena!", New String() {"KodMeny", "Nazov"}, 0)
        BindXpoTextEdit(BCalcEditPocStavCM, "PocStavCM")
        BindXpoTextEdit(BDateEditZavKurzDat, "ZavKurzDatum")
        BindXpoTextEdit(BCalcEditZavKurzEur, "ZavKurzEur")
        BindXpoLookupView(BLookUpEditXpcZavKurzZisk, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), "ZavKurzUcetZisk!", New String() {"Ucet", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditXpcZavKurzStrata, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), "ZavKurzUcetStrata!", New String() {"Ucet", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditZavKurzDoklad, "Druh", GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing), "ZavKurzDruhDokladu!", New String() {"Druh", "Nazov"}, 0)
        BindXpoCheckEdit(BCheckEditPrirastkoveCislovanie, "PrirastkoveCislovanie")
        ' Sets the initial read-only state of the date-check box from the number series loaded
        ' into the lookup.
        InitPanels()
        DisablujNekontrolovatDatum()
    End Sub

    ''' <summary>
    ''' Returns the text unchanged when it is Nothing or identical to the stored IBAN, so an
    ''' untouched stored value is never reformatted.
    ''' </summary>
    Private Shared Function HodnotaIbanNaUlozenie(iban As String, ulozenyIban As String) As String
        If iban Is Nothing OrElse String.Equals(iban, ulozenyIban, StringComparison.Ordinal) Then
            Return iban
        Else
            ' Each match is one whitespace character or one lowercase ASCII letter. Whitespace
            ' trims to empty and is dropped, and letters are uppercased, e.g. "sk12 ab34" becomes
            ' "SK12AB34". Other characters pass through.
            Return Regex.Replace(iban, "\s|[a-z]", Function(zhoda As Match) zhoda.Value.Trim().ToUpperInvariant())
        End If
    End Function

    ''' <summary>
    ''' Runs when the binding writes the editor text back to the object. Values that are not
    ''' strings, such as Nothing, pass unchanged.
    ''' </summary>
    Private Sub BankaIban_Parse(sender As Object, e As ConvertEventArgs)
        Dim zadanyIban = TryCast(e.Value, String)
        If zadanyIban IsNot Nothing Then
            Dim banka As tBanka = TryCast(EditObject, tBanka)
            e.Value = HodnotaIbanNaUlozenie(zadanyIban, banka?.BankaIBAN)
        End If
    End Sub

    Private Sub TextEdit_TextChanged(sender As Object, e As EventArgs) Handles BTextEditBankaIban.TextChanged, BTextEditCislo.TextChanged
        With CType(sender, Control)
            ' Only text typed into the focused editor is checked live, and programmatic changes
            ' are left to normal validation.
            If .ContainsFocus Then
                _bankaErrorProvider?.ObnovChybuEditora(CType(sender, Control))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Lets the error provider re-evaluate the account lookup once a different account object is
    ''' chosen.
    ''' </summary>
    Private Sub BLookUpEditXpcUcet_EditValueObjectChanged(sender As bLookUpEditBase, value As XPObjectObneDor) Handles BLookUpEditXpcUcet.EditValueObjectChanged
        _bankaErrorProvider?.RefreshControl(sender)
    End Sub

    Private Sub BCheckEditDevizova_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDevizova.CheckedChanged
        CheckDevizova()
    End Sub

    ''' <summary>
    ''' Enables and shows the foreign-currency editors and layout items only while the currency
    ''' checkbox is checked. It runs on Shown and on every toggle, so the layout matches the loaded
    ''' value.
    ''' </summary>
    Private Sub CheckDevizova()

        BLookUpEditMena.Enabled = BCheckEditDevizova.Checked
        BCalcEditPocStavCM.Enabled = BCheckEditDevizova.Checked
        BDateEditZavKurzDat.Enabled = BCheckEditDevizova.Checked
        BCalcEditZavKurzEur.Enabled = BCheckEditDevizova.Checked
        BLookUpEditXpcZavKurzStrata.Enabled = BCheckEditDevizova.Checked
        BLookUpEditXpcZavKurzZisk.Enabled = BCheckEditDevizova.Checked

        layMena.ContentVisible = BCheckEditDevizova.Checked
        layKRlabel.ContentVisible = BCheckEditDevizova.Checked
        layKRdatum.ContentVisible = BCheckEditDevizova.Checked
        layKRrozdiel.ContentVisible = BCheckEditDevizova.Checked
        layKRucetStrata.ContentVisible = BCheckEditDevizova.Checked
        layKRucetZisk.ContentVisible = BCheckEditDevizova.Checked
        layPocstavCM.ContentVisible = BCheckEditDevizova.Checked
        layKRDruhDokladu.ContentVisible = BCheckEditDevizova.Checked

        ' Unchecking clears the foreign-currency editors, including the exchange-difference
        ' document type, so no such values stay entered for a bank that is not foreign-currency.
        If Not BCheckEditDevizova.Checked Then
            BLookUpEditMena.EditValue = Nothing
            BCalcEditPocStavCM.EditValue = Nothing
            BDateEditZavKurzDat.EditValue = Nothing
            BCalcEditZavKurzEur.EditValue = Nothing
            BLookUpEditXpcZavKurzStrata.EditValue = Nothing
            BLookUpEditXpcZavKurzZisk.EditValue = Nothing
            BLookUpEditZavKurzDoklad.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick the statement import folder, starting from the user directory and
    ''' creating it when it does not exist.
    ''' </summary>
    Private Sub BButtonEditImport_ButtonClick(sender As Object, e As EventArgs) Handles BButtonEditImport.ButtonClick
        Dim pDialog As New FolderBrowserDialog
        pDialog.RootFolder = Environment.SpecialFolder.MyComputer
        pDialog.SelectedPath = AplikaciaData.Cesty.UserDir("")
        pDialog.Description = "Priečinok pre import výpisov"
        ' A failure to create the folder only shows a message, and the dialog still opens.
        If Not My.Computer.FileSystem.DirectoryExists(pDialog.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(pDialog.SelectedPath)
            Catch ex As Exception
                Info.Zakaz("Nie je možné vytvoriť priečinok: """ & pDialog.SelectedPath & """!")
            End Try
        End If
        ' The chosen path is written to the object and then mirrored into the editor, so the
        ' displayed text matches the object.
        If pDialog.ShowDialog() = DialogResult.OK Then
            CType(EditObject, tBanka).ImportVypisCesta = pDialog.SelectedPath
            BButtonEditImport.EditValue = CType(EditObject, tBanka).ImportVypisCesta
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Applies the currency state once the form is shown, when the editors hold the loaded values.
    ''' </summary>
    Private Sub EditBanka_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        CheckDevizova()
    End Sub

    Private Sub BLookUpEditCisRad_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditCisRad.EditValueChanged
        DisablujNekontrolovatDatum()
    End Sub

    ''' <summary>
    ''' Locks the NekontrolovatDatum flag off when the selected number series has a mask containing
    ''' "MM". With no series, or with another mask, the flag stays editable.
    ''' </summary>
    Private Sub DisablujNekontrolovatDatum()
        ' Cleared first, so the explanatory tooltip remains only in the locked case.
        BCheckEditNekontrolovatDatum.ToolTip = ""
        If DataSpolFun.MaHodnotu(BLookUpEditCisRad.EditValue) Then
            ' The lookup's EditValue holds the series Oid as a Guid, and the object is looked up
            ' in the form's unit of work. If none is found, the flag stays editable.
            Dim cislRad As tCiselnyRad = EditUnitOfWork.FindObject(Of tCiselnyRad)(CriteriaOperator.Parse("Oid=?", CType(BLookUpEditCisRad.EditValue, Guid)))
            If cislRad?.Maska IsNot Nothing AndAlso cislRad.Maska.Contains("MM") Then
                BCheckEditNekontrolovatDatum.ReadOnly = True
                BCheckEditNekontrolovatDatum.EditValue = False
                BCheckEditNekontrolovatDatum.ToolTip = "Zákaz zapnúť príznak - banka obsahuje číselný rad s maskou, ktorá obsahuje ""MM"""
            Else
                BCheckEditNekontrolovatDatum.ReadOnly = False
            End If
        Else
            BCheckEditNekontrolovatDatum.ReadOnly = False
        End If
    End Sub

End Class
End Namespace
