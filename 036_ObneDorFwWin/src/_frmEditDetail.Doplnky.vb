Imports DevExpress.XtraEditors

''' <summary>
''' Further members of the detail form that the 014 edit forms call: the "!" data member of a property, the main
''' bar's colour, binding to a collection or object of the form's own (a document's header and item), the load of
''' an edited record (InitOprava), the validation before a save (ValidaciaDat) and the changes made since the form
''' was shown.
''' </summary>
Partial Public Class _frmEditDetail

    ''' <summary>Raised by Uloz just before the record is validated (a form switches on checks that only the
    ''' validation before a save should make).</summary>
    Public Event BeforeValidate()

    ''' <summary>The data member that binds an editor to the object held in the property (the "!" form).</summary>
    Public Shared Function BindProperty(ByVal vlastnost As String) As String
        Return If(vlastnost.EndsWith("!"), vlastnost, vlastnost & "!")
    End Function

    ''' <summary>The colour of the form's main bar (each agenda has its own).</summary>
    Public Property BarBackgroundColor As Color
        Get
            Return BarHlavny.Appearance.Bar.BackColor
        End Get
        Set(value As Color)
            BarHlavny.Appearance.Bar.BackColor = value
            If BarHlavny.Strip IsNot Nothing Then BarHlavny.Strip.BackColor = value
        End Set
    End Property

    ''' <summary>A text editor bound to a member of the collection (or object) given, not of the edited object.</summary>
    Public Sub BindXpoTextEdit(ByVal ctrl As Object, ByVal vlastnost As String, ByVal editCollection As Object, Optional ByVal editObject As Object = Nothing,
                               Optional ByVal maxDlzka As Boolean = True)
        SpolFun.BindXpoTextEdit(ctrl, vlastnost, editCollection, editObject, maxDlzka)
    End Sub

    ''' <summary>A check editor bound to a member of the object given.</summary>
    Public Sub BindXpoCheckEdit(ByVal ctrl As Object, ByVal vlastnost As String, ByVal editObject As Object)
        SpolFun.BindXpoCheckEdit(ctrl, vlastnost, editObject)
    End Sub

    ''' <summary>A lookup over a view bound to the collection (or object) given, through the editor's property named.</summary>
    Public Sub BindXpoLookupView(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lDataMember As String,
                                 ByVal lStlpce As String(), ByVal lEditCollection As Object, ByVal lSirkaPopup As Integer,
                                 ByVal lVyska As Integer, ByVal lVlastnostEditora As String)
        SpolFun.BindXpoLookupView(lLookUpEdit, lDisplayMember, lView, lDataMember, lStlpce, lEditCollection, lSirkaPopup, lVyska, lVlastnostEditora)
    End Sub

    ''' <summary>Takes the record to edit (EditMod Oprava or Prezeranie) into the form's unit of work; a form may first
    ''' put another record in its place.</summary>
    Protected Overridable Sub InitOprava(ByVal lEDP As EditDetailParametre)
        If lEDP.EditObject Is Nothing Then Return
        If lEDP.EditObject.Session Is _uow Then
            _objekt = CType(lEDP.EditObject, XPObjectObneDor)
        Else
            _objekt = CType(_uow.GetObjectByKey(lEDP.EditObject.GetType(), lEDP.EditObject.Session.GetKeyValue(lEDP.EditObject)), XPObjectObneDor)
        End If
    End Sub

    ''' <summary>When True, only the edited record is validated before a save, not the other records the form changed.</summary>
    Public Property ValidujLenKonkretnyZaznam As Boolean

    ''' <summary>Validates before a save: the edited record and, unless ValidujLenKonkretnyZaznam, the other records of
    ''' the classes Tabulky (by default the edited record's class: a document's other lines) that the form's unit of
    ''' work is to store. False stops the save.</summary>
    Protected Overridable Function ValidaciaDat(Optional ByVal Tabulky As Type() = Nothing) As Boolean
        If _objekt Is Nothing OrElse NerobValidaciu Then Return True
        If Not ValidaciaEditObjektu(_objekt) Then Return False
        If ValidujLenKonkretnyZaznam OrElse _uow Is Nothing Then Return True
        If Tabulky Is Nothing Then Tabulky = {_objekt.GetType()}
        For Each o In _uow.GetObjectsToSave()
            Dim zaznam = TryCast(o, XPObjectObneDor)
            If zaznam Is Nothing OrElse zaznam Is _objekt OrElse zaznam.IsDeleted Then Continue For
            If Not Tabulky.Any(Function(t) t.IsInstanceOfType(zaznam)) Then Continue For
            If Not ValidaciaEditObjektu(zaznam) Then Return False
        Next
        Return True
    End Function

    ''' <summary>True when the edited record was changed after the form was shown (closing then offers to save).</summary>
    Public Overridable ReadOnly Property EditObjectMaZmenyPoShown As Boolean
        Get
            Return If(_objekt?.MaZmenyPoShown, False)
        End Get
    End Property

    ''' <summary>How the form ends: a form that already stored its record itself (eUloz) closes without asking again.</summary>
    Public Property Ukoncovanie As eUkoncovanie = eUkoncovanie.Otazka
End Class
