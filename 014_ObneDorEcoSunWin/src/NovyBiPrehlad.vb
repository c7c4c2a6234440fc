' Lets the user pick a BI overview type and, depending on it, a source table and a saved column
' list, then returns the choice in vbi on OK. Changing the type or the table rebuilds the criteria
' on the tZoznamStlpcov view, so the column lookup offers only lists for the table in effect. The
' lookups and editobject share one UnitOfWorkSun created in the constructor.
Imports System.ComponentModel.DataAnnotations.Schema
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class NovyBiPrehlad
    Inherits bXtraFormEcoSun

    Public editobject As XPObjectObneDor

    ''' <summary>
    ''' Dialog result, assigned only by BSimpleButtonClose_Click just before it sets DialogResult to
    ''' OK.
    ''' </summary>
    Public vbi As VybranyBiPrehlad
    Dim lzoznamstlpcov As XpViewSun

    Dim lstlpceCO As CriteriaOperator

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Dim lSession As UnitOfWorkSun = New UnitOfWorkSun(AplikaciaData)
        editobject = New tZoznamTabuliek(lSession)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTypBIp, GetType(eBiPrehladTyp), "Typ", Nothing, False)
        ' This raises EditValueChanged while lzoznamstlpcov is still Nothing, so the Nothing check
        ' in DajFilterStlpcovPredpisov skips that first refilter.
        BImageComboBoxEditTypBIp.EditValue = eBiPrehladTyp.Koty
        lzoznamstlpcov = DataSpolFun.GetView(Of tZoznamStlpcov)(lSession, Nothing, Nothing)
        ' Starts with a fixed Tabulka parameter; DajFilterStlpcovPredpisov replaces these criteria
        ' whenever the type or table changes.
        lstlpceCO = CriteriaOperator.Parse($"{NameOf(tZoznamStlpcov.Tabulka)} = ? ", "pp")
        lzoznamstlpcov.Criteria = lstlpceCO

        BSearchLookUpEditXnoTabulka.VypniEditTlacitka = True
        SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoTabulka, NameOf(tZoznamTabuliek.Nazov), New XPServerCollectionSourceSun(lSession, GetType(tZoznamTabuliek)),
                                     Nothing, New String() {NameOf(tZoznamTabuliek.Nazov), NameOf(tZoznamTabuliek.Tabulka)}, Nothing, 0, "")

        ' Lists show table, postfix and default flag; the selection is read back through
        ' EditValueObject.
        SpolFun.BindXpoLookupView(BLookUpEditStlpce, NameOf(tZoznamStlpcov.Tabulka), lzoznamstlpcov,
                                  Nothing, New String() {NameOf(tZoznamStlpcov.Tabulka), NameOf(tZoznamStlpcov.StlpcePostFix), NameOf(tZoznamStlpcov.Prednastaveny)}, Nothing, 0, -1, "EditValueObject")

    End Sub

    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs) Handles BSimpleButtonClose.Click
        vbi = New VybranyBiPrehlad
        vbi.Typ = CType(BImageComboBoxEditTypBIp.EditValue, eBiPrehladTyp)

        If vbi.Typ = eBiPrehladTyp.Ziadny Then
            vbi.ZoznamStlpcov = String.Empty
        Else
            If vbi.Typ = eBiPrehladTyp.DefinovaneKriterium Then
                ' Without a chosen table the warning is shown and the method returns before
                ' DialogResult is set, so the dialog stays open.
                If Not DataSpolFun.MaHodnotu(BSearchLookUpEditXnoTabulka.EditValue) Then
                    Info.Vystraha(My.Resources.BiVybratTabulku)
                    Return
                End If

                vbi.Tabulka = CType(BSearchLookUpEditXnoTabulka.EditValue, tZoznamTabuliek).TableFullName
            Else
                ' Other types take their table from the overview definition; an empty name falls
                ' back to the full name of tZoznamTabuliek.
                vbi.Tabulka = BiHelperData.DajBiPrehlad(vbi.Typ, Nothing).Tabulka.FullName
                If String.IsNullOrEmpty(vbi.Tabulka) Then
                    vbi.Tabulka = GetType(tZoznamTabuliek).FullName
                End If


            End If
            ' Presence is tested on EditValueObject, but the stored value is the EditValue key
            ' cast to Guid and kept as text; no selection gives an empty string.
            If DataSpolFun.MaHodnotu(BLookUpEditStlpce.EditValueObject) Then
                vbi.ZoznamStlpcov = DirectCast(BLookUpEditStlpce.EditValue, Guid).ToString
            Else
                vbi.ZoznamStlpcov = String.Empty
            End If
        End If

        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BImageComboBoxEditTypBIp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypBIp.EditValueChanged
        If DataSpolFun.MaHodnotu(BImageComboBoxEditTypBIp.EditValue) Then
            Dim typprehladu = CType(BImageComboBoxEditTypBIp.EditValue, eBiPrehladTyp)
            ' Only DefinovaneKriterium enables the table picker; Ziadny disables both pickers, and
            ' other types keep only the column list. LayoutControlItem20 is hidden outside service
            ' mode, and always for Ziadny.
            If typprehladu = eBiPrehladTyp.DefinovaneKriterium Then
                BLayoutControlItem1.ContentVisible = True
                BSearchLookUpEditXnoTabulka.Enabled = True
                BLookUpEditStlpce.Enabled = True
                If Not Systemove.ServisnyMod Then
                    LayoutControlItem20.ContentVisible = False
                End If
            ElseIf typprehladu = eBiPrehladTyp.Ziadny Then
                BLayoutControlItem1.ContentVisible = False
                BSearchLookUpEditXnoTabulka.Enabled = False
                LayoutControlItem20.ContentVisible = False
                BLookUpEditStlpce.Enabled = False
            Else
                BLayoutControlItem1.ContentVisible = False
                BSearchLookUpEditXnoTabulka.Enabled = False
                If Not Systemove.ServisnyMod Then
                    LayoutControlItem20.ContentVisible = False
                End If
                BLookUpEditStlpce.Enabled = True

            End If
            DajFilterStlpcovPredpisov()

        End If
    End Sub

    ''' <summary>
    ''' Clearing the table does not refilter, so the column list keeps the previous table's filter.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoTabulka_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoTabulka.EditValueChanged
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoTabulka.EditValue) Then
            DajFilterStlpcovPredpisov()
        End If
    End Sub

    Private Sub DajFilterStlpcovPredpisov()
        If Not lzoznamstlpcov Is Nothing Then
            Dim tabulka = "12"  ' Jej nazov najdem vo vybratom datovom objekte
            ' For Ziadny the initial name is kept, and for DefinovaneKriterium too until a table
            ' is chosen.
            Dim typprehladu = CType(BImageComboBoxEditTypBIp.EditValue, eBiPrehladTyp)
            If typprehladu = eBiPrehladTyp.DefinovaneKriterium Then

                If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoTabulka.EditValue) Then
                    tabulka = DirectCast(BSearchLookUpEditXnoTabulka.EditValue, tZoznamTabuliek).TableFullName

                End If
            ElseIf typprehladu = eBiPrehladTyp.Ziadny Then

            Else
                tabulka = BiHelperData.DajBiPrehlad(typprehladu, Nothing).Tabulka.FullName
            End If
            lstlpceCO = CriteriaOperator.Parse($"{NameOf(tZoznamStlpcov.Tabulka)} = ? ", tabulka)
            lzoznamstlpcov.Criteria = lstlpceCO

        End If
    End Sub

    ''' <summary>
    ''' Cancel closes without assigning vbi.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
