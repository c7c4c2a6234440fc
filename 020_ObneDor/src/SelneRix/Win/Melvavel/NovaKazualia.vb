' Creates a new record of a chosen kind for one person, then refreshes a grid. SpustNovy first
' shows a person picker bound to a short-lived unit of work. It then loads the picked person again
' by Oid into a second unit of work that lives past the picker. That person becomes the parent
' object in the parameters passed to the edit form that matches the kind, and the form works in
' that second unit of work and commits. The grid panel given to the constructor is refreshed only
' when the edit form closes with OK.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data.Melvavel

Namespace SelneRix.Win.Melvavel

    Public Class NovaKazualia

        ''' <summary>
        ''' Supplied by the caller; RefreshGrid is called on the panel after a successful save, so a
        ''' Nothing panel would throw there.
        ''' </summary>
        Private apliwin As AplikaciaWinSelneRix
        Private akypanel As uPanelGrid

        Sub New(ByVal lapliwin As AplikaciaWinSelneRix, ByVal lakypanel As uPanelGrid)
            apliwin = lapliwin
            akypanel = lakypanel
        End Sub

        Public Sub SpustNovy(ByVal lTypKazualie As EnumTypKazualie)
            'ako prva treba zvolit nieco podla parent objektu
            Dim uow As New UnitOfWorkSelneRix(apliwin.AplikaciaData)
            Dim osoba As tMelvavelOsoba
            Dim UfOX As XPObjectObneDor = Nothing
            Dim VyberLudia As VyberOsobu = Nothing
            Dim x As _frmEditDetail

            ' The picker session. Using disposes it on every exit, including the Exit Sub on
            ' cancel, and the placeholder person created in it serves only as the picker's edit
            ' object.
            Using uowvyber As New UnitOfWorkSelneRix(apliwin.AplikaciaData)
                osoba = New tMelvavelOsoba(uowvyber)
                VyberLudia = New VyberOsobu(apliwin, uowvyber, lTypKazualie)
                VyberLudia.editobject = osoba
                If VyberLudia.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    ' Only a tMelvavelOsoba selection counts; any other value, or none, leaves
                    ' osoba Nothing and leads to the notice below.
                    If VyberLudia.BSearchLookUpEditXnoDieta.EditValue IsNot Nothing And TypeOf VyberLudia.BSearchLookUpEditXnoDieta.EditValue Is tMelvavelOsoba Then
                        ' The picked object belongs to uowvyber, which is disposed at End Using,
                        ' so it is fetched again by Oid into uow, where the edit form can use it
                        ' as parent.
                        osoba = uow.FindObject(GetType(tMelvavelOsoba), CriteriaOperator.Parse("Oid = ?", VyberLudia.BSearchLookUpEditXnoDieta.EditValue.oid))
                    Else
                        osoba = Nothing
                    End If
                Else
                    osoba = Nothing
                    ' Cancelling the picker ends here without a notice and without opening any
                    ' form.
                    Exit Sub
                End If
            End Using

            If osoba Is Nothing Then
                Info.Oznam("Nemám osobu negenurejm kazuáliu")
            Else
                x = Nothing
                ' Every kind shares these settings: new-record mode, commit on save, the outer uow
                ' and the person as parent; only the object type and form class differ per kind.
                Dim parm As New EditDetailParametre
                parm.Commit = True
                parm.AplikaciaWin = apliwin
                parm.EditMod = EditMod.eNovy
                parm.Uow = uow
                parm.UseMyUow = True
                parm.PanelGrid = Nothing
                parm.PomocnyObjekt = Nothing
                parm.ParentObject = osoba
                parm.VolalRodic = True
                Select Case lTypKazualie
                    Case EnumTypKazualie.PlatbaCP
                        parm.EditObjectType = GetType(tMelvavelPlatba)
                        x = New EditMelvavelPlatby(parm)
                    Case EnumTypKazualie.Vstup
                        parm.EditObjectType = GetType(tMelvavelVstupeny)
                        x = New EditMelvavelVstupeny(parm)
                    Case EnumTypKazualie.Výstup
                        parm.EditObjectType = GetType(tMelvavelVystupeny)
                        x = New EditMelvavelVystupeny(parm)
                    Case EnumTypKazualie.Odhlásenie
                        parm.EditObjectType = GetType(tMelvavelOdhlaseny)
                        x = New EditMelvavelOdhlaseny(parm)
                    Case EnumTypKazualie.Prihlásenie
                        parm.EditObjectType = GetType(tMelvavelPrihlaseny)
                        x = New EditMelvavelPrihlaseny(parm)
                    Case EnumTypKazualie.Krst
                        parm.EditObjectType = GetType(tMelvavelKrst)
                        x = New EditMelvavelKrst(parm)
                    Case EnumTypKazualie.Konfirmácia
                        parm.EditObjectType = GetType(tMelvavelKonfirmacia)
                        x = New EditMelvavelKonfirmacia(parm)
                    ' Sobáš opens EditVyberSobasiacich rather than an editor named after its
                    ' object type; the settings repeated here match the shared ones.
                    Case EnumTypKazualie.Sobáš
                        parm.EditMod = EditMod.eNovy
                        parm.EditObjectType = GetType(tMelvavelSobase)
                        parm.ParentObject = osoba
                        parm.Commit = True
                        x = New EditVyberSobasiacich(parm)
                    Case EnumTypKazualie.Pohreb
                        parm.EditObjectType = GetType(tMelvavelPohreb)
                        x = New EditMelvavelPohreb(parm)
                End Select

                ' A kind not listed in the Select leaves x Nothing, so no form opens and the grid
                ' is not refreshed.
                If x IsNot Nothing Then
                    x.ShowDialog()
                    If x.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        If lTypKazualie = EnumTypKazualie.Sobáš Then
                        End If
                        akypanel.RefreshGrid()
                    End If
                End If
            End If

        End Sub

    End Class

End Namespace
