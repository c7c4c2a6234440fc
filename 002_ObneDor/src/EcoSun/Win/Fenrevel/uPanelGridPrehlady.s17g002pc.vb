Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s17 g002pc: the grid panel of GridPrehlady (the overviews TlacDoGridu opens; TlacakObjektFenrevel's row 1471 "Odbyt po
' položkách" names it), in no part. Plainest form: 036's uPanelGrid with the two members GridPrehlady uses beyond it -
' the "Pozri doklad" button (036's BarButtonItem1 is Friend) and the card overviews its NumPad keys open for item rows.
Public Class uPanelGridPrehlady
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>"Pozri doklad": opens the document of the focused row (GridPrehlady hides it for per-document layouts).</summary>
    Public WithEvents BarButtonItem1 As New BarButtonItem() With {.Caption = "Pozri doklad"}

    Public Sub New()
        MyBase.New()
        BarManagerGrid.Items.Add(BarButtonItem1)
        BarHlavny.AddItem(BarButtonItem1)
    End Sub

    ''' <summary>The focused record, or the first record it refers to of the given type (an item row's document or card).</summary>
    Private Function DajSuvisiaci(Of T As XPObjectObneDor)() As T
        Dim riadok As XPObjectObneDor = FocusedObject
        If riadok Is Nothing Then Return Nothing
        If TypeOf riadok Is T Then Return CType(riadok, T)
        For Each clen In riadok.ClassInfo.PersistentProperties
            Dim hodnota = TryCast(clen, DevExpress.Xpo.Metadata.XPMemberInfo)?.GetValue(riadok)
            If TypeOf hodnota Is T Then Return CType(hodnota, T)
        Next
        Return Nothing
    End Function

    ''' <summary>Card overview number lPrehladCislo (1..8) of the focused row's stock card, as the card panels open it.</summary>
    Public Sub UkazPrehladyKarty(ByVal lPrehladCislo As Integer)
        Dim karta As tKarta = DajSuvisiaci(Of tKarta)()
        If karta Is Nothing OrElse oAplikaciaData Is Nothing Then Exit Sub
        Dim lFrm As New FormKartaPrehlady(oAplikaciaWin, karta, Me)
        lFrm.UkazPrehladyKarty(lPrehladCislo)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim doklad As tDoklad = DajSuvisiaci(Of tDoklad)()
        If doklad Is Nothing Then Exit Sub
        Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(doklad, Nothing, oAplikaciaWin, Nothing, EditMod.Edit, doklad.GetType(), Nothing, "", Nothing, Nothing, Nothing, False)
    End Sub
End Class
End Namespace
