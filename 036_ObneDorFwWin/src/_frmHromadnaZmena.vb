' Lets the user apply one set of field changes to every saved row selected in a grid panel, then
' saves each object on its own. The constructor binds the form to the panel and to the application
' objects of the panel's parent form. The save button gathers the selected rows and asks for
' confirmation. It then collects the checked editors from the layout and, for each row, copies
' their values with ZmenPole, runs the PredCommitObjektu hook and the PredCommitomObjektu event,
' and commits. Subclasses extend it through ZmenPole, PredCommitObjektu and PoDokonceniZmeny.
Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class _frmHromadnaZmena
    Inherits bXtraForm

    Protected Panel As uPanelGrid

    ''' <summary>
    ''' Holds the row that was focused when the form opened; the save path works from the grid
    ''' selection instead.
    ''' </summary>
    Public editobject As XPObjectObneDor

    'Dáva možnosť aby sa hromadná zmena dala spraviť aj ak používateľ nemá všetky potrebné práva,
    'Napr.: $SFF$Obchod>#DSV#Doklad;#DSV#PrijmovyDoklad_H.Fakturovat=Nie;$EFF$
    Public IgnorovatOpravnenia As Boolean = False

    ' Pole zmenových prvkov
    Protected ZmenovePrvky As New List(Of bCheckPlusEditor)

    Public Sub New()
        MyBase.New()

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Takes the application context from the panel's parent form, which must be a bXtraForm.
    ''' </summary>
    Public Sub New(ByVal lPanelGrid As uPanelGrid)
        MyBase.New()

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()


        Panel = lPanelGrid
        Me.AplikaciaWin = CType(Panel.lparenform, bXtraForm).AplikaciaWin
        Me.AplikaciaData = Me.AplikaciaWin.AplikaciaData
        editobject = lPanelGrid.GridView.GetRow(lPanelGrid.GridView.FocusedRowHandle)

        Me.RezimFormu = eFormRezim.Vyber
    End Sub


    Private Sub BSimpleButtonZrus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrus.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs only when DialogResult is OK. Each object is changed and committed separately, so a
    ''' failure or a cancel leaves earlier objects saved.
    ''' </summary>
    Private Sub BSimpleButtonZapisat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZapisat.Click

        Me.Cursor = Cursors.WaitCursor

        Dim zoznamOidov As New List(Of XPObjectObneDor)

        Dim idpole As Object, triedaRadu As Type, typKolekcie As Type
        If Panel.GridView.DataSource IsNot Nothing Then
            typKolekcie = GlobalData.GetCollectionObjectType(Panel.GridView.DataSource)
        End If

        'Naplní zoznam oidov filtrovanými zoznamami
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim selRows As Integer() = Panel.GridView.GetSelectedRows
            If selRows.Length = 0 Then
                selRows.Add(Panel.GridView.FocusedRowHandle)
            End If

            For Each riadok As Integer In selRows
                Me.GridObjekt = Panel.GridView.GetRow(riadok)
                ' One unsaved row (new, or with an empty Oid) stops the whole change with a
                ' warning, before the confirmation and before any object is modified.
                If Me.GridObjekt.NovyZaznam Or Me.GridObjekt.Oid = Guid.Empty Then
                    Me.Cursor = Cursors.Default
                    Info.Vystraha({"Pre zmenu vlastníka musia byť všetky záznamy najprv uložené"})
                    Exit Sub
                End If

                idpole = Me.GridObjekt.GetMemberValue("Oid")
                triedaRadu = CType(Panel.GridView.GetRow(riadok), Object).GetType

                ' Zoznam oidov ktorý správe kópia
                zoznamOidov.Add(Me.GridObjekt)
            Next

            Me.Cursor = Cursors.Default

            'Hlás caption pre info dialog
            If Info.Yn({String.Format(My.Resources.Skutočne_zmeniť_údaje_na_0_ozn, selRows.Length)}) Then

                ' Naplníme zoznam zmenových prvkov
                For Each c As Control In Me.Controls
                    ' Only bCheckPlusEditor controls that sit directly inside a bLayoutControl
                    ' placed directly on the form are found; editors nested deeper are never
                    ' changed.
                    If TypeOf c Is bLayoutControl Then
                        For Each z As Control In c.Controls
                            If TypeOf z Is bCheckPlusEditor Then
                                Me.ZmenovePrvky.Add(DirectCast(z, bCheckPlusEditor))
                            End If
                        Next
                    End If
                Next

                Dim MaxPocet As Integer = selRows.Length
                ' The progress splash is shown only for more than one row, and the same test
                ' guards its updates and its closing.
                If MaxPocet > 1 Then
                    AplikaciaWin.SplashInit(MaxPocet, My.Resources.Hromadná_zmena_údajov, "", "", True, True)
                End If

                Dim porusenepravidla As New List(Of List(Of String))

                Dim pocet As Integer = 0
                For Each selrow In zoznamOidov

                    ' Prečítamé, či používateľ nezrušil vývoj
                    If PomocneFunkcie.ProgressCancelled Then
                        Exit For
                    End If

                    pocet += 1

                    If selRows.Length > 1 Then

                        AplikaciaWin.SplashUpdate(Me.Text, (pocet).ToString & "/" & MaxPocet.ToString, pocet, False)
                    End If

                    ' GridObjekt is WithEvents, so reassigning it moves the ChybaCommitu
                    ' subscription to the current object, and error messages name that object.
                    Me.GridObjekt = selrow


                    ' CISLOVAT PODLA DRUHU
                    If GridObjekt.ClassInfo.FindMember("CislovatPodlaDruhuDokladu") IsNot Nothing Then GridObjekt.SetMemberValue("CislovatPodlaDruhuDokladu", False)

                    ' =============================================================
                    ' previesť zmeny do nového objektu
                    For Each hzPrvok As bCheckPlusEditor In Me.ZmenovePrvky
                        ' Unchecked editors leave that field as it is on each object.
                        If hzPrvok.Checked Then
                            Me.ZmenPole(hzPrvok)
                        End If
                    Next

                    ' =============================================================


                    Dim vsetkoOk As Boolean = True


                    Try
                        ' The overridable hook runs before the event, and both see the object
                        ' after all field changes.
                        PredCommitObjektu(Me.GridObjekt)
                        RaiseEvent PredCommitomObjektu(Me.GridObjekt)

                        If Me.IgnorovatOpravnenia Then
                            Me.GridObjekt.NechcemOpravneniaDSN = True
                        End If
                        ' Application logic is switched off only around SaveAndCommit; an
                        ' exception is reported through ChybovaHlaska and the loop goes on with
                        ' the next object.
                        Me.GridObjekt.AplikacnaLogikaVypnuta = True
                        Me.GridObjekt.SaveAndCommit()
                        Me.GridObjekt.AplikacnaLogikaVypnuta = False

                    Catch ex As Exception
                        ChybovaHlaska(ex)
                    End Try

                Next

                'Splash Close
                If selRows.Length > 1 Then
                    AplikaciaWin.SplashClose(False)
                End If

                If porusenepravidla.Count > 0 Then
                    SpolFun.ZobrazitZoznamPorusenychPravidiel(porusenepravidla, Me.Panel.Uow, "")
                End If

                ' Reached also after a cancel or failed commits, so the grid refresh and
                ' PoDokonceniZmeny always follow the loop.
                Me.Panel.RefreshGrid()
                Me.PoDokonceniZmeny()

                ' Skončenie formu
                Me.Close()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Overridable hook run once after all objects are processed and the grid is refreshed, before
    ''' the form closes.
    ''' </summary>
    Protected Overridable Sub PoDokonceniZmeny()

    End Sub

    ''' <summary>
    ''' Chooses a conversion by the member's declared type. A value of the same type is assigned
    ''' directly, and an Integer member takes a Decimal through CInt, which rounds halves to even,
    ''' so 2.5 gives 2 and 3.7 gives 4. A Guid member takes a persistent object's Oid, and a
    ''' persistent-object member takes a value of a derived class. A null value is written as is.
    ''' Any other combination leaves the member unchanged without notice.
    ''' </summary>
    Public Overridable Sub ZmenPole(ByVal hzPrvok As bCheckPlusEditor)

        If Me.GridObjekt.ClassInfo.GetMember(hzPrvok.Member).MemberType Is hzPrvok.Value?.GetType Then
            Me.GridObjekt.SetMemberValue(hzPrvok.Member, hzPrvok.Value)

        ElseIf Me.GridObjekt.ClassInfo.GetMember(hzPrvok.Member).MemberType Is GetType(Integer) And hzPrvok.Value?.GetType Is GetType(Decimal) Then
            Me.GridObjekt.SetMemberValue(hzPrvok.Member, CInt(hzPrvok.Value))
        ElseIf hzPrvok.Value?.GetType.IsSubclassOf(GetType(XPObjectObneDor)) AndAlso Me.GridObjekt.ClassInfo.GetMember(hzPrvok.Member).MemberType Is GetType(Guid) Then
            Me.GridObjekt.SetMemberValue(hzPrvok.Member, CType(CType(hzPrvok.Value, Object).Oid, Guid))
        ElseIf hzPrvok.Value?.GetType.IsSubclassOf(Me.GridObjekt.ClassInfo.GetMember(hzPrvok.Member).MemberType) AndAlso Me.GridObjekt.ClassInfo.GetMember(hzPrvok.Member).MemberType.IsSubclassOf(GetType(XPObjectObneDor)) Then
            Me.GridObjekt.SetMemberValue(hzPrvok.Member, CType(hzPrvok.Value, XPObjectObneDor))
        ElseIf hzPrvok.Value Is Nothing Then
            Me.GridObjekt.SetMemberValue(hzPrvok.Member, hzPrvok.Value)
        End If

    End Sub

    ''' <summary>
    ''' A null exception means success; otherwise it is rethrown as a plain Exception that keeps
    ''' only the message.
    ''' </summary>
    Private Sub CallBackCommit(ByVal ex As Exception)
        If ex Is Nothing Then Exit Sub
        Throw New Exception(ex.Message)
    End Sub

    ''' <summary>
    ''' Overridable hook called with each object after its fields are changed and before it is
    ''' saved; an exception here skips that object's commit.
    ''' </summary>
    Protected Overridable Sub PredCommitObjektu(ByVal XpObjekt As XPObjectObneDor)

    End Sub

    Protected WithEvents GridObjekt As XPObjectObneDor
    ''' <summary>
    ''' Commit errors that the object signals are shown with the same message as thrown ones.
    ''' </summary>
    Private Sub GridObjekt_ChybaCommitu(sender As XPObjectObneDor, ex As Exception, Sprava As String) Handles GridObjekt.ChybaCommitu
        ChybovaHlaska(ex)
    End Sub

    ''' <summary>
    ''' The message is built from GridObjekt, so it must still point to the object that failed.
    ''' </summary>
    Private Sub ChybovaHlaska(ex As Exception)
        Info.Zakaz({String.Format(My.Resources.Objekt_0_1, Me.GridObjekt.GetType.ToString, Me.GridObjekt.LogString),
               My.Resources.Nie_je_možný_zápis_zmeny,
               String.Format(My.Resources.Chyba_0, ex.Message)})
    End Sub

    ''' <summary>
    ''' Raised once per object just before its commit, after PredCommitObjektu.
    ''' </summary>
    Public Event PredCommitomObjektu(Objekt As XPObjectObneDor)
End Class
