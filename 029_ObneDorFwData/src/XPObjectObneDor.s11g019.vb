Imports DevExpress.Xpo

' What the current user may not do with this record (the web edit pages and grids ask before saving or deleting):
' where the application applies the records' rights lists (UplatnitPravaRead), the user's write and delete rights on
' this record (AktualneOpravnenie); worked out once, again after NastavenSaveDelete is reset.
Partial Public MustInherit Class XPObjectObneDor
    <NonPersistent, System.ComponentModel.Browsable(False)>
    Public Property NastavenSaveDelete As Boolean
    Private _nemozemSave As Boolean
    Private _nemozemDelete As Boolean

    Private Sub NastavSaveDelete()
        If NastavenSaveDelete Then Return
        Dim uplatnit As Boolean = oAplikaciaData IsNot Nothing AndAlso oAplikaciaData.AktualnyUzivatel IsNot Nothing AndAlso oAplikaciaData.UplatnitPravaRead(Me.GetType)
        Dim o As OpravnenieStruc = If(uplatnit, AktualneOpravnenie(), Nothing)
        _nemozemSave = uplatnit AndAlso Not o.PravaWrite
        _nemozemDelete = uplatnit AndAlso Not o.PravaDelete
        NastavenSaveDelete = True
    End Sub

    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property NemozemRobitSave As Boolean
        Get
            NastavSaveDelete()
            Return _nemozemSave
        End Get
    End Property

    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property NemozemRobitDelete As Boolean
        Get
            NastavSaveDelete()
            Return _nemozemDelete
        End Get
    End Property

    ''' <summary> A new record has no rights lists yet: the user who may open its agenda may create it. </summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property NemozemRobitNovy As Boolean
        Get
            Return False
        End Get
    End Property
End Class
