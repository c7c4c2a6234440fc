' Shows a modal selection grid for one persistent type and stores the picked object in
' HlavnyEditObjekt. zobrazOkno creates a new unit of work of the application's configured type and
' picks a form: the class's own grid form, or frmVyberZGridu by default. On OK it reloads the
' chosen object by Oid in that unit of work.
Imports ObneDor.Fw.Data
Imports lUnitOfWork = ObneDor.Fw.Data.UnitOfWorkSun
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors

''' <summary>
''' Umožinuje vyvolal grid pre výber objektu. Použité u BHodnoty, napr. v Denníku
''' </summary>
''' <remarks></remarks>
Public Class VyberZGriduPriamo

    Public HlavnyEditObjekt As XPObjectBase
    Private AplikaciaWin As AplikaciaWin
    Private typObj As Type

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal akyTyp As Type, ByVal leditobjet As XPObjectBase)
        Me.AplikaciaWin = lAplikaciaWin
        typObj = akyTyp
        HlavnyEditObjekt = leditobjet
    End Sub

    Public Sub zobrazOkno(Optional ByVal textVyberu As String = "")
        Dim newObject As XPObjectBase = Nothing
        Dim filterObjekt As XPObjectBase
        Dim zoznam As New XPCollectionSun(typObj)
        Dim typFormulara As Type = typObj
        ' The unit-of-work type comes from application data and is built with AplikaciaData as its
        ' single argument.
        Dim uow As UnitOfWorkSun = Activator.CreateInstance(AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, AplikaciaWin.AplikaciaData)
        Dim criteria As DevExpress.Data.Filtering.CriteriaOperator = zoznam.Criteria

        If HlavnyEditObjekt Is Nothing Then
            filterObjekt = Nothing
        Else
            If HlavnyEditObjekt.GetType Is GetType(DBNull) Then
                filterObjekt = Nothing
            Else
                filterObjekt = HlavnyEditObjekt
            End If
        End If

        Dim tmpForm As bXtraForm
        Dim GridTyp As Type = Nothing
        ' A persistent class can name its own selection form in a static GridForm field holding a
        ' Type; GetValue(Nothing) reads it as a static field.
        Dim pole As Reflection.FieldInfo = uow.Dictionary.GetClassInfo(typFormulara).ClassType.GetField("GridForm")
        If pole IsNot Nothing Then
            GridTyp = pole.GetValue(Nothing)
        End If
        Dim pouziFrmVyberZGridu = False
        If GridTyp IsNot Nothing Then
            Dim listOfValues() As Object = Nothing
            Dim GFP As New GridFormParametre
            GFP.RezimFormu = eFormRezim.Vyber
            GFP.Criteria = criteria
            listOfValues = {AplikaciaWin, GFP}
            ' The custom form is built through a constructor that takes AplikaciaWin and
            ' GridFormParametre, set to selection mode with the collection's criteria.
            tmpForm = CType(Activator.CreateInstance(GridTyp, listOfValues), bXtraForm)
        Else
            pouziFrmVyberZGridu = True
            tmpForm = New frmVyberZGridu(typFormulara, uow, AplikaciaWin, criteria, Nothing, 0D)
        End If

        If Not String.IsNullOrEmpty(textVyberu) Then
            If tmpForm.GridPanel IsNot Nothing Then
                tmpForm.GridPanel.BarButtonItemVyber1.Caption = textVyberu
            End If
        End If
        ' OK replaces the object, Cancel clears it to Nothing, and any other result leaves it
        ' unchanged. On OK the form's GridPanel must hold a selected XPObjectBase, whose Oid is
        ' looked up again in uow.
        Select Case tmpForm.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                newObject = DirectCast(uow.GetObjectByKey(typFormulara, DirectCast(tmpForm.GridPanel.VybranyObject, XPObjectBase).Oid), XPObjectBase)
                If Not newObject Is Nothing Then
                    HlavnyEditObjekt = newObject
                End If
            Case System.Windows.Forms.DialogResult.Cancel
                HlavnyEditObjekt = Nothing
        End Select

        tmpForm.Dispose()

    End Sub

End Class
