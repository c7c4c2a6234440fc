' s15 g003h: the names 003's GridRocneZD designer gives a panel's status-bar choice (uPanelGrid.GridBar.Ziadna: no bar)
' and its layout's look (bLayoutControl.Vzhlad.Zakladny, set to Visibility: the layout shown as always).
Partial Public Class uPanelGrid
    Public Enum GridBar
        Ziadna = Moznosti.Skryt
    End Enum
End Class

Partial Public Class bLayoutControl
    Public Enum Vzhlad
        Zakladny = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Enum
End Class

Partial Public Class _frmEditDetail
    ''' <summary>s15 g003h: BindXpoLookup with the columns passed as one named array (003 EditRZD2022 passes every
    ''' argument by name, columnPosition:={...}, which a ParamArray cannot take); the same binding.</summary>
    Public Sub BindXpoLookup(ByVal BLookUpEditBase As DevExpress.XtraEditors.LookUpEditBase, ByVal PropertyToolTip As String, ByVal xpCollection As ObneDor.Fw.Data.XPCollectionSun, ByVal propertyName As String, ByVal columnPosition As String())
        BindXpoLookup(BLookUpEditBase, PropertyToolTip, CObj(xpCollection), propertyName, columnPosition)
    End Sub
End Class

''' <summary>s15 g003h: the type 003's GridDefinicieZauctovania designer casts a panel's stored status-bar choice to
''' (GridStatusBar = CType(resources.GetObject(...), bUnboundColumnProvider)): the stored choice, as Moznosti.</summary>
Public Enum bUnboundColumnProvider
    [Default] = Moznosti.Predvolene
    Skryt = Moznosti.Skryt
    Zobrazit = Moznosti.Zobrazit
End Enum
