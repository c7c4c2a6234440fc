' A grid panel over tStlpec records that takes over editing from the base panel. In Oprava mode it
' copies the focused record into a temporary tStlpec and shows ParametreStlpcaPG on that copy. The
' copy is written back only after OK and only when MamAdminPrava holds. PredInit reads BI, so BI
' must be set before PredInit runs for the postfixes to apply. Toolbar buttons open a
' GridZoznamStlpcov list or generate date dimension columns from a DateTime column.
Imports ObneDor.Fw.Base, ObneDor.Fw.Data, DevExpress.Xpo, DevExpress.XtraGrid, DevExpress.XtraGrid.Views.Grid, DevExpress.XtraGrid.Columns, DevExpress.Utils

Partial Public Class uPanelGridStlpce : Inherits uPanelGrid

#Region "Global variables"
    Public z_def As Boolean
#End Region
#Region "Konstruktor"
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

    End Sub
#End Region

    Public Property PomoStlpceHelper As StlpceHelper

#Region "Overriden methods"
    Public Overrides Sub PredInit()
        MyBase.PredInit()
        Me.BarButtonItemNovy.ImageOptions.Image = My.Resources.add_16x16

        If Systemove.VyvojarskyMod Then
            Me.BarButtonItemSDFdef.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Me.BarButtonItemAktualDef.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
        If BI Then
            StlpcePostFix = "BI"
            DC_Postfix = "BI"
        End If

    End Sub

    ''' <summary>
    ''' Udalost pridana kvoli tomu, aby nezobrazila vstupny formular a umoznila zobrazit
    ''' priadvocny formular, ktoreho je predkom.
    ''' </summary>
    ''' <param name="EditMod">Editacny mod: novy zaznam, like novy zaznam, oprava, kopirovanie</param>
    Private Sub PredEditForm_PredEditFormCreate(EditMod As EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm


        If EditMod = EditMod.Oprava Then
            ' When oStlpceHelper is unset, PomoStlpceHelper is used in its place.
            If oStlpceHelper Is Nothing Then
                oStlpceHelper = Me.PomoStlpceHelper
            End If
            Dim EditStlpec1 = EditStlpec
            If EditStlpec1 IsNot Nothing Then
                ' Admin rights are checked here only when a ParentObject exists; the write-back
                ' below checks MamAdminPrava again either way.
                If ParentObject IsNot Nothing Then
                    If oStlpceHelper.MamAdminPrava Then

                    Else
                        Info.Oznam(My.Resources.Namáte_oprávnenie_na_zmenu_par)
                        Exit Sub
                    End If
                End If
                ' Editing a copy held in the helper's uow means a cancelled dialog leaves
                ' EditStlpec1 unchanged.
                Dim tmpS = New tStlpec(oStlpceHelper.uow)
                oStlpceHelper.PrelozZStlpce2Stlpce(tmpS, EditStlpec1)
                tmpS.Stlpec = EditStlpec1.Stlpec
                ' The helper's class info is switched to the column's own list before the dialog
                ' receives PomoStlpceHelper.
                Dim xPClassInfo = EditStlpec1.ZoznamStlpcov.GetClassInfo
                If xPClassInfo IsNot Nothing Then
                    If Not xPClassInfo Is PomoStlpceHelper.myXPClassInfo Then
                        PomoStlpceHelper.myXPClassInfo = xPClassInfo
                    End If

                End If
                Dim parStlpca = New ParametreStlpcaPG(oAplikaciaWin, PomoStlpceHelper, tmpS, z_def)
                If parStlpca.ShowDialog = DialogResult.OK Then

                    If oStlpceHelper.MamAdminPrava Then
                        oStlpceHelper.PrelozZStlpce2Stlpce(EditStlpec1, tmpS)
                        ' With CommitUow off, the changes stay pending in the session. The cast
                        ' requires the session to be a UnitOfWorkSun.
                        If oStlpceHelper.CommitUow Then
                            CType(EditStlpec1.Session, UnitOfWorkSun).CommitChanges()
                        End If
                    End If
                End If
                ' The refresh depends only on CommitUow, so it also runs after Cancel.
                If oStlpceHelper.CommitUow Then
                    Me.RefreshGrid()
                End If
                tmpS = Nothing
            End If
        End If
        ' Every path except the early rights exit sets this, and setting it keeps the base edit
        ' form from opening.
        nespusti = True
    End Sub

#End Region
    Public ReadOnly Property EditStlpec As tStlpec
        Get
            ' Returns Nothing when no row is focused; CType throws if the focused object is
            ' another type.
            Return CType(Me.FocusedObject, tStlpec)
        End Get
    End Property

    ''' <summary>
    ''' Both buttons share this handler and pass e.Item on. It does nothing unless BI is set, and
    ''' nothing opens when CreatUow leaves luow as Nothing.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktualDef.ItemClick, BarButtonItemSDFdef.ItemClick
        If BI Then
            Dim zoz As New GridZoznamStlpcov(CType(Me.ParentForm, bXtraForm).AplikaciaWin, e.Item, PomoStlpceHelper.TypNacitavanehoObjektu.ToString, PomoStlpceHelper.oPanel, PomoStlpceHelper)
            zoz.CreatUow(Me.ParentObject.Uow)
            If zoz.luow IsNot Nothing Then
                If zoz.z_def Then
                    zoz.ShowDialog()
                Else
                    zoz.Show()
                End If
            End If
        End If
    End Sub

    Public Overrides Sub ParentFormLoad(sender As Object, e As EventArgs)


        MyBase.ParentFormLoad(sender, e)

    End Sub
    Public BI As Boolean

    Private Sub BarButtonItemGenDatum_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenDatum.ItemClick
        GenerujDimenzieDatumu(EditStlpec)
    End Sub

    Private Sub GenerujDimenzieDatumu(DatumStlpec As tStlpec)

        ' TypPola must equal "System.DateTime" exactly. Each DimenzieDatumu tuple adds one column
        ' in the same Uow and list, and nothing is committed here.
        If DatumStlpec IsNot Nothing AndAlso DatumStlpec.TypPola = "System.DateTime" Then
            For Each dimD In uPanelTreeStlpce.DimenzieDatumu
                Dim stl = uPanelTreeStlpce.PridajStlpec(DatumStlpec.Uow, DatumStlpec.Stlpec, DatumStlpec.Nazov, dimD.Item1, dimD.Item2)
                stl.ZoznamStlpcov = DatumStlpec.ZoznamStlpcov
            Next
        End If

    End Sub
End Class
