' Edits one record through a detail form. The parameterized constructor lets the base set up the
' edited object and unit of work, builds the controls, then binds each control to a property of
' that object. The printer comes from the installed printers, the machine and department from
' lookups over views in the same unit of work, and the scanner ID can be cleared or detected.
Imports System.Drawing.Printing
Imports DevExpress
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
    Public Class EditBjPracovisko
        Public Sub New()
            InitializeComponent()
        End Sub

        Public Sub New(ByVal pEDP As EditDetailParametre)
            MyBase.New(pEDP)
            InitializeComponent()
            ' This must run after InitializeComponent, because the bindings need the controls to
            ' exist and need the EditObject supplied through the base constructor.
            InitProperties()
        End Sub


        Private Sub InitProperties()
            BComboBoxEditTlaciaren.DataBindings.Add("EditValue", EditObject, "TlaciarenID", True)
            ' Hiding the text editor limits TlaciarenID to list entries, and the empty item added
            ' next is the only way to leave it blank.
            BComboBoxEditTlaciaren.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            BComboBoxEditTlaciaren.Properties.Items.Add("")
            BComboBoxEditTlaciaren.Properties.Items.AddRange(PrinterSettings.InstalledPrinters)

            BindXpoTextEdit(BTextEditKod, "Kod")
            BindXpoTextEdit(BTextEditNazov, "Nazov")
            BindXpoTextEdit(BButtonEditScannerID, "ScannerID")
            BindImageComboBoxEditEnum(BImageComboBoxEditStrana, GetType(tBjPracovisko.eStrana), "Strana", False)

            BindXpoLookupView(BLookUpEditStroj, "Nazov", New XpViewSun(EditUnitOfWork, GetType(tZariadenie)), String.Format("{0}!", "Stroj"), {"Nazov"}, 0)
            BindXpoLookupView(BLookUpEditOddelenie, "Nazov", New XpViewSun(EditUnitOfWork, GetType(tStupenPravo)), String.Format("{0}!", "Oddelenie"), {"Kod", "Nazov"}, 0)

            InitPanels()
        End Sub


        Private Sub EditBjPracovisko_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
        End Sub

        Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
            LayoutUpgradeReset(sender, e)
        End Sub

        Private Sub BButtonEditScannerID_ButtonClick(sender As Object, e As XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditScannerID.ButtonClick
            Select Case e.Button.Kind
                Case XtraEditors.Controls.ButtonPredefines.Delete
                    BButtonEditScannerID.EditValue = String.Empty
                Case XtraEditors.Controls.ButtonPredefines.Glyph
                    ' The form's window handle goes to the detector, which is disposed as soon as
                    ' AutodetectID returns or throws.
                    Using llKbd = New LowLevelKeyboard(Handle)
                        BButtonEditScannerID.EditValue = llKbd.AutodetectID()
                    End Using
            End Select
        End Sub
    End Class
End Namespace
