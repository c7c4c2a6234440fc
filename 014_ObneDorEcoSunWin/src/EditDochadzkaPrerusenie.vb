' Edit form for one tDochadzkaPrerusenie record. The parameterized constructor passes its
' parameters to the base detail form and, outside the designer, binds four editors to the record's
' arrival code, departure code, name and type. Validating the type combo, and showing the form for
' a record that is not new, both run NastavProtiKolekciu.
Option Strict On
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Public Class EditDochadzkaPrerusenie
    Inherits _frmEditDetail

    Private AktualnyUzivatelFromUnit As tUzivatel

    ''' <summary>
    ''' Casts the base form's EditObject, so it throws if the edited object is not a
    ''' tDochadzkaPrerusenie.
    ''' </summary>
    Private ReadOnly Property EditObjectDochadzkaPrerusenie As tDochadzkaPrerusenie
        Get
            Return CType(EditObject, tDochadzkaPrerusenie)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Bindings are set up only at run time, not while the form is open in the designer.
        If Not IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BCalcEditKodPrichod, NameOf(tDochadzkaPrerusenie.KodPrichod))
        BindXpoTextEdit(BCalcEditKodOdchod, NameOf(tDochadzkaPrerusenie.KodOdchod))
        BindXpoTextEdit(BTextEditNazov, NameOf(tDochadzkaPrerusenie.Nazov))
        ' Typ is edited by picking an eDochadzkaTyp value from the image combo.
        BindImageComboBoxEditEnum(BImageComboBoxTyp, GetType(eDochadzkaTyp), NameOf(tDochadzkaPrerusenie.Typ), False)

    End Sub


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BImageComboBoxDruh_Validated(sender As Object, e As EventArgs)
        NastavProtiKolekciu()
    End Sub

    Private Sub BImageComboBoxTyp_Validated(sender As Object, e As EventArgs) Handles BImageComboBoxTyp.Validated
        NastavProtiKolekciu()

    End Sub
    Private Sub NastavProtiKolekciu()

    End Sub

    Private Sub EditDochadzkaPrerusenie_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Skipped in new-record mode (fmNovy); any other mode runs it once the form appears.
        If EditMod <> FormModEnum.fmNovy Then
            NastavProtiKolekciu()
        End If

    End Sub

End Class
