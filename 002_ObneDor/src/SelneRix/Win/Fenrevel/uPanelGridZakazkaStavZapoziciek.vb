' Provides a grid panel whose print action opens a modal print dialog listing reports on the state
' of loans on an order. Tlac builds print parameters and a private report-list object, then copies
' the parent form's loan date into both the dialog and its report parameters before showing it.
' When a cell editor opens, its whole text is selected.
Imports ObneDor.Fw.Win.DevExpressUtils.DevexPress
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridZakazkaStavZapoziciek
    Private Class TlacakObjektZakazkaStavZapoziciek
        Inherits TlacakObjekt
        Public Overrides Function Aplikacia() As Fw.Base.eAplikaciaTyp
            Return Fw.Base.eAplikaciaTyp.SelneRix_FENREVEL
        End Function

        Public Sub New(lpTlacakParametreSelneRix As TlacakParametreSelneRix, kohoRozbalit As Integer, lAkuVlastnuZostavu As String, lAplikaciaWin As AplikaciaWin)
            MyBase.New(lpTlacakParametreSelneRix, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
        End Sub

        Public Overrides Sub NaplnZoznam()
            ' One grid setting object is shared by every report row below; the heading row gets
            ' Nothing instead.
            Dim ozNastavenie As New AkoZapnutGridove(CType(-1, eAkeZaznamyGridu), True, False)

            ' The child rows pass 26 where this row passes its own 26 first, which groups them
            ' under this heading.
            pridajRiadok("Stav zápožičiek na zákazke", "", 26, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZakazkaStavZapoziciek), False, 1)
            pridajRiadok("Nevrátený materiál bez cien", "", 261, 26, GetType(TlacakZakazkaStavZapoziciek), GetType(TlacakBaseEmpty), ozNastavenie, GetType(uPanelGridZakazkaStavZapoziciek), False, 2)
            pridajRiadok("Nevrátený materiál", "", 267, 26, GetType(TlacakZakazkaZapozickaNevratenyMaterial), GetType(TlacakBaseEmpty), ozNastavenie, GetType(uPanelGridZakazkaStavZapoziciek), False, 2)
            ' Or on Booleans evaluates both flags, and row 266 appears only if either is True.
            If (oAplikaciaWin.AplikaciaData.SpolocneAppData.Welbenex Or oAplikaciaWin.AplikaciaData.SpolocneAppData.ElneNex) Then
                pridajRiadok("Nevrátený materiál pre skladníkov", "", 266, 26, GetType(TlacakZakazkaZapozickaNevratenyMaterial), GetType(TlacakBaseEmpty), ozNastavenie, GetType(uPanelGridZakazkaStavZapoziciek), False, 2)
            End If
            pridajRiadok("Stav vrátenej zápožičky", "", 268, 26, GetType(TlacakZakazkaZapozickaNevratenyMaterial), GetType(TlacakBaseEmpty), ozNastavenie, GetType(uPanelGridZakazkaStavZapoziciek), False, 2)
            ' The base call runs after all rows are added, so it sees the full list.
            MyBase.NaplnZoznam()
        End Sub

    End Class

    Public Overrides Sub Tlac(cimTlacim As Integer)
        Dim objtParametre As New TlacakParametreSelneRix(Me, oAplikaciaWin)
        ' 261 is the same number the first child row passes first.
        Dim objt As New TlacakObjektZakazkaStavZapoziciek(objtParametre, 261, "", oAplikaciaWin)

        Dim oTlacakForm As New TlacakForm(oAplikaciaWin, objt, True)
        ' The cast needs the parent to be a FormZapozicky and throws InvalidCastException for any
        ' other form type.
        If ParentForm IsNot Nothing Then
            oTlacakForm.DatumZistovaniaStavu = CType(ParentForm, FormZapozicky).DatumZapozicky
        End If
        oTlacakForm.NeprepinajNic = True
        If ParentForm IsNot Nothing Then
            oTlacakForm.objtParametreReport.DatumZistovaniaStavu = CType(ParentForm, FormZapozicky).DatumZapozicky
        End If
        oTlacakForm.ShowDialog()
    End Sub
    Private Sub uPanelGridZakazkaStavZapoziciek_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

    End Sub

    Private Sub gridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        ' BeginInvoke queues SelectAll to run after this handler returns, not inside the
        ' ShownEditor event.
        BeginInvoke(
       New Action(Sub()
                      GridView.ActiveEditor.SelectAll()
                  End Sub))
    End Sub
End Class
End Namespace
