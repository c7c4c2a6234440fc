' Describes one XPO member shown as a grid column, including its captions in three languages and
' its dotted path through referenced objects. NastavCaptions fills the captions from the member's
' display-name attribute. NastavReferencie records storage and reference types and seeds
' ParentTree. PoskladajCaption then prefixes the parent column's path and appends the parent's
' captions, so nested reference members read back to their root.
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

Public Class XPOColumn
    Public FieldName As String   'názov fieldu XPO
    Public Caption As String     'defaultný Caption fieldu XPO
    Public Visible As InGrid
    Public IsPersistent As Boolean  'TRUE v prípade, že ide o normálny persistent field. FALSE v prípade referencovaného objektu
    Public ReferenceType As Type
    Public FormNazov As String
    Public ParentTree As String
    Public StorageType As Type
    Public Zobrazene As Boolean
    Public Expression As String
    Public PivotTable As Boolean
    Public Header_SK As String  'stĺpec na uvedenie header v slovenčine
    Public Header_EN As String  'stĺpec na uvedenie header v angličtine
    Public NasielvResource As Integer
    Public ResourceName As String
    Public dxdKey As String
    Public dxdValue As String
    Public IsGroup As enumTypDat
    Public GroupFieldName As String
    Public Opravnenia As String
    Public Sub NastavCaptions(ByVal oAplikaciaData As AplikaciaData, mInfor As XPMemberInfo)
        Dim oDisplayName As DXDisplayNameAttribute = Nothing
        ' NasielvResource is reset before the lookups, which receive this column itself. The
        ' attribute stays Nothing when the member has none.
        NasielvResource = 0
        If mInfor.HasAttribute(GetType(DXDisplayNameAttribute)) Then oDisplayName = DirectCast(mInfor.GetAttributeInfo(GetType(DXDisplayNameAttribute)), DXDisplayNameAttribute)

        Caption = DataSpolFun.GetDisplayName(oDisplayName, oAplikaciaData, Me, eTypJazyka.Ostatny)
        Header_SK = DataSpolFun.GetDisplayName(oDisplayName, oAplikaciaData, Me, eTypJazyka.Slovensky)
        Header_EN = DataSpolFun.GetDisplayName(oDisplayName, oAplikaciaData, Me, eTypJazyka.Anglicky)
    End Sub
    Public Sub NastavReferencie(mInfor As XPMemberInfo)
        StorageType = mInfor.StorageType
        ' ReferenceType is set only for reference members, and it takes the member's type. For
        ' plain fields it stays Nothing.
        If mInfor.ReferenceType IsNot Nothing Then ReferenceType = mInfor.MemberType
        ParentTree = FieldName
        If mInfor.ReferenceType IsNot Nothing Then
            ' A reference member without a FieldName falls back to the member name for both its
            ' path and its field name.
            If String.IsNullOrEmpty(ParentTree) Then
                ParentTree = mInfor.Name
                FieldName = mInfor.Name
            End If
        End If

    End Sub
    Public Sub PoskladajCaption(ObjectXpo As XPOColumn)
        Dim Zaciatok, Koniec As Boolean
        Dim Oddelovac As String
        Zaciatok = True
        Oddelovac = " «"
        If ObjectXpo IsNot Nothing Then
            If Not String.IsNullOrEmpty(ObjectXpo.ParentTree) Then
                ' With parent path "Adresa" and FieldName "Mesto" the path becomes "Adresa.Mesto".
                ' With parent Caption "Adresa" the Caption becomes "Mesto «Adresa". An empty
                ' parent value leaves the matching field unchanged.
                ParentTree = ObjectXpo.ParentTree & "." & FieldName
            End If

            If Not String.IsNullOrEmpty(ObjectXpo.Caption) Then
                Koniec = True
                Caption = Caption & Oddelovac & ObjectXpo.Caption
            End If
            If Not String.IsNullOrEmpty(ObjectXpo.Header_SK) Then
                Koniec = True
                Header_SK = Header_SK & Oddelovac & ObjectXpo.Header_SK
            End If
            If Not String.IsNullOrEmpty(ObjectXpo.Header_EN) Then
                Koniec = True
                Header_EN = Header_EN & Oddelovac & ObjectXpo.Header_EN
            End If
        End If
    End Sub
End Class
