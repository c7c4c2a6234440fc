' Edit form for a tSkupinaUtz record, built on the framework's detail-edit base form. The
' parameterized constructor binds the kind combo boxes and the code and name fields to the edited
' object. It also attaches a child grid of inspection definitions, which are edited in their own
' form. On load and on the New action, a new record takes a preset kind and may prompt to save
' pending parent changes. The kind then decides which of the two sub-kind layout items stay
' visible.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class EditSkupinaUTZ
    Inherits Fw.Win._frmEditDetail


    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        ' InitProperties must follow InitializeComponent, because the controls it binds are
        ' created there.
        InitProperties()
        oPomocnyObjekt = CType(EditObject, tSkupinaUtz)
    End Sub

    Private Sub InitProperties()
        BImageComboBoxEditDruhUtz.SetParams(Me, "DruhUtz", GetType(EnumDruhUTZ))
        BImageComboBoxEditDruhTlakovehoZariadenia.SetParams(Me, "DruhZariadeniaTlakove", GetType(EnumDruhTlakovehoZariadeniaUtz))
        BImageComboBoxEditDruhZdvihaciehoZariadenia.SetParams(Me, "DruhZariadeniaZdvihacie", GetType(EnumDruhZdvihaciehoZariadeniaUtz))

        Me.BindXpoTextEdit(Me.BTextEditSkupinaKod, "SkupinaKod")
        Me.BindXpoTextEdit(Me.BMemoEditSkupinaNazov, "SkupinaNazov")
        SetGridPanels()
    End Sub

    Friend Sub SetGridPanels()
        UPanelGridCisDefPrehliadkyUTZ.InitAsChildEdit(Me.EditObject, "CisDefiniciePrehliadky", GetType(EditCisDefPrehliadkyUTZ), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub EditSkupinaUTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then

            NovyZaznam()

            ' A kind of 0 (none chosen yet) shows both sub-kind items. Otherwise only the item
            ' matching the kind is shown, and the other combo is disabled. For example, the kind
            ' Tlakové keeps item 4 visible and hides and disables the lifting-device choice.
            If CType(EditObject, tSkupinaUtz).DruhUtz = 0 Then
                LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                If CType(EditObject, tSkupinaUtz).DruhUtz <> EnumDruhUTZ.Tlakové Then
                    BImageComboBoxEditDruhTlakovehoZariadenia.Enabled = False
                    LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
                If CType(EditObject, tSkupinaUtz).DruhUtz <> EnumDruhUTZ.Zdvíhacie Then
                    BImageComboBoxEditDruhZdvihaciehoZariadenia.Enabled = False
                    LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
            End If

        End If
    End Sub

    Public Overrides Sub BarKlikNovy()
        ' After the base creates the new record, the preset kind and the parent check are applied
        ' again.
        MyBase.BarKlikNovy()
        NovyZaznam()
        Me.BTextEditSkupinaKod.Focus()
    End Sub

    Private Sub NovyZaznam()
        ' In new mode only: a non-null EDP.PomocnyObjekt is converted with CInt into the kind, and
        ' the kind combo is locked so the preset stays fixed.
        If EditMod = Fw.Win.EditMod.pNovy Then
            If (Not (Me.EDP.PomocnyObjekt) Is Nothing) Then
                CType(EditObject, tSkupinaUtz).DruhUtz = CInt(Me.EDP.PomocnyObjekt)
                Me.BImageComboBoxEditDruhUtz.Enabled = False
            End If
            FieldsFromParent()
        End If
    End Sub

    Private Sub FieldsFromParent()
        If Not ParentObject Is Nothing Then
            If ParentObject.MaZmeny Then
                'message box = Yes - save data
                If MsgBox("Rodičovský záznam obsahuje zmeny. Uložiť zmeny ?", vbYesNoCancel, "Vysporiadanie zmien") = vbYes Then
                    ParentObject.SaveAndCommit()
                End If
            End If
        End If
    End Sub

    Private Sub EditSkupinaUTZ_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The code field gets focus only when a kind is already set.
        If CType(EditObject, tSkupinaUtz).DruhUtz <> 0 Then
            BTextEditSkupinaKod.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to the form's own LostFocus event.
    ''' </summary>
    Private Sub bTextEdit_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        If Not IsNothing(Me) Then
            If Me.CanFocus Then
                'toto mi dopla zapisovanie data ak hned kliknem na tlacitko ulozit
                CType(Me, ContainerControl).BindingContext(Me.EditCollection).EndCurrentEdit()
            End If
        End If
    End Sub
End Class
