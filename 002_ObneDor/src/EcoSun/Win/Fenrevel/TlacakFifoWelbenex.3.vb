' Prepares the main data collection behind the FIFO print reports. PripravMainKolekciu picks the
' record type from the parent node of the report tree, and for the receipts/issues branch it
' builds the collection through DajDataPreFifoWelbenex. That helper reads the chosen report
' variant from the type combo box and passes one empty display collection to the matching fill
' routine, which fills it in place.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakFifoWelbenex
    Inherits TlacakEcoSun

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean

        Dim bOK As Boolean = True

        Dim NastavFenrevel = CType(CType(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        Dim VybraneSklady As List(Of String) = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxVyberSkladovFifo)

        Dim Od As DateTime = BDateEditOdDatumu.EditValue
        Dim [Do] As DateTime = BDateEditPoDatum.EditValue

        ' The parent index of the selected tree node decides the record type. All four
        ' commission-invoice nodes share tTlacakProvizie.
        Select Case oTlacakTree.ParentIndex
            Case TlacakIdPartner.FifoWelbenexP_PrijaryVydaje
                Me.TypCollection = GetType(tTlacakFifoWelbenex)

                MainCollection = DajDataPreFifoWelbenex()

            Case TlacakIdPartner.FifoProvizneFaktury_Poskytnute, TlacakIdPartner.FifoProvizneFaktury_Prijate, TlacakIdPartner.FifoFaktAkoProvizie_Poskytute, TlacakIdPartner.FifoFaktAkoProvizie_Prijate
                Me.TypCollection = GetType(tTlacakProvizie)

        End Select

        Return bOK
    End Function

    ''' <summary>
    ''' Returns the values of checked items only, skipping any whose value text is empty. If nothing
    ''' is checked, the list is empty.
    ''' </summary>
    Private Function DajVybranePrvkyCheckedBoxu(checkedBox As bCheckedComboBoxEdit) As List(Of String)
        Dim prvky As New List(Of String)
        Dim itemHodnota As String

        For Each item As CheckedListBoxItem In checkedBox.Properties.Items
            If item.CheckState = CheckState.Checked Then
                itemHodnota = item.Value.ToString
                If Not String.IsNullOrEmpty(itemHodnota) Then
                    prvky.Add(itemHodnota)
                End If
            End If
        Next

        Return prvky
    End Function

    Private Function DajDataPreFifoWelbenex() As XPCollectionSunDisplay

        Dim zoz As New XPCollectionSunDisplay(Uow, GetType(tTlacakFifoWelbenex), False)

        ' The combo's EditValue is cast to eFifoZostava. A variant not listed below matches no
        ' case and leaves the collection empty.
        Dim FifoZostava = CType(BImageComboBoxEditTypZostavy.EditValue, eFifoZostava)

        Select Case FifoZostava

            Case eFifoZostava.Fifo_prijem1_fifotebp1, eFifoZostava.Fifo_prijem2_fifotebp11, eFifoZostava.Fifo_prijem3_fifotebp12

                TlacakFifoP(zoz)

            ' Detail variants for receipts, and for issues further down, both go to TlacakFifoF.
            ' Only the summary receipt and issue variants have routines of their own.
            Case eFifoZostava.Fifo_prijem3_pol, eFifoZostava.Fifo_prijem3_fifoteb21, eFifoZostava.Fifo_prijem4_fifoteb212

                TlacakFifoF(zoz)

            Case eFifoZostava.Fifo_vydaj0_fifotebp1, eFifoZostava.Fifo_vydaj1_fifotebp11, eFifoZostava.Fifo_vydaj2_fifotebp12

                TlacakFifoV(zoz)

            Case eFifoZostava.Fifo_vydaj3_pol, eFifoZostava.Fifo_vydaj3_fifotebPoloz, eFifoZostava.Fifo_vydaj3_fifoteb21, eFifoZostava.Fifo_vydaj4_fifoteb212, eFifoZostava.Fifo_vydaj3_fifotebRoky
                TlacakFifoF(zoz)
            Case eFifoZostava.Fifo_inventura_polozkovaROK, eFifoZostava.Fifo_inventura_polozkovaCmat
                TlacakFifoInventura(zoz)
            Case eFifoZostava.Fifo_inventura_sumarna
                TlacakFifoInventuraSum(zoz)
            ' Both comparison variants use one routine. True is passed only for the differences
            ' variant.
            Case eFifoZostava.Fifo_porovnanie_PC
                TlacakFifoPorovnaniePC(zoz, False)
            Case eFifoZostava.Fifo_porovnanie_PC_rozdiely
                TlacakFifoPorovnaniePC(zoz, True)
        End Select

        ' The same collection instance that the routine filled is returned.
        Return zoz

    End Function

End Class
End Namespace
