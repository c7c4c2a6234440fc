' Edits a port record that is either a serial port or a LAN connection. The constructor with
' parameters fills the name list and binds the serial and IP fields to the record. On load, and
' whenever the name changes, "LAN" decides which group of fields is editable and what defaults
' they get. On save, the chosen name is copied into the record. With Option Compare Text, every
' "LAN" check ignores case.
Option Compare Text
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class EditPort
    Inherits _frmEditDetail
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub EditPort_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When editing a serial port, the stored settings are kept; only a LAN record or a new
        ' record gets the defaults.
        If EditMod = EditMod.Edit Then
            Me.BLookUpEditName.EditValue = CType(EditObject, tPort).Name
            If CStr(Me.BLookUpEditName.EditValue) = "LAN" Then
                NastavPredvoleneHodnoty()
            End If
        Else
            NastavPredvoleneHodnoty()
        End If

    End Sub
    ''' <summary>
    ''' Filled only by the constructor with parameters, so it stays Nothing after the parameterless
    ''' one.
    ''' </summary>
    Dim lPorty As List(Of String) = Nothing
    Private Sub InitProperties()
        Dim DisponibilnePorty As String()
        DisponibilnePorty = System.IO.Ports.SerialPort.GetPortNames()
        lPorty = New List(Of String)
        For Each port As String In DisponibilnePorty
            lPorty.Add(port)
        Next
        ' "LAN" is added after the serial port names and is the value every LAN check compares
        ' against.
        lPorty.Add("LAN")
        Me.BLookUpEditName.Properties.DataSource = lPorty
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditSpeed, GetType(eSpeed), NameOf(tPort.Speed), False)
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditDataBits, GetType(eDataBits), NameOf(tPort.DataBits), False)
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditParity, GetType(eParity), NameOf(tPort.Parity), False)
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditStopBits, GetType(eStopBits), NameOf(tPort.StopBits), False)
        Me.BindXpoTextEdit(Me.BTextEditIpAdresa, NameOf(tPort.IpAdresa))
        Me.BindXpoTextEdit(Me.BTextEditIpPort, NameOf(tPort.IpPort))
    End Sub
    ''' <summary>
    ''' For a serial name, this overwrites any chosen settings: switching from LAN to COM3 sets
    ''' 38400, 8 data bits, Parna parity and 1 stop bit.
    ''' </summary>
    Private Sub NastavPredvoleneHodnoty()
        If CStr(Me.BLookUpEditName.EditValue) = "LAN" Then
            ' The raw value 0 is written instead of an enum member; these fields are made
            ' read-only for LAN.
            Me.BImageComboBoxEditSpeed.EditValue = 0
            Me.BImageComboBoxEditDataBits.EditValue = 0
            Me.BImageComboBoxEditParity.EditValue = 0
            Me.BImageComboBoxEditStopBits.EditValue = 0
        Else
            Me.BImageComboBoxEditSpeed.EditValue = eSpeed.e38400
            Me.BImageComboBoxEditDataBits.EditValue = eDataBits.e8
            Me.BImageComboBoxEditParity.EditValue = eParity.Parna
            Me.BImageComboBoxEditStopBits.EditValue = eStopBits.e1
        End If
    End Sub
    Private Sub UcStyriEditTlacitka1_PredVykonanimClickTlacitka(ByVal coStlacil As ucStyriEditTlacitka.eTlacitko, ByRef VykonajTlacitko As Boolean) Handles UcStyriEditTlacitka1.PredVykonanimClickTlacitka
        If coStlacil = ucStyriEditTlacitka.eTlacitko.PrikazUloz Then
            ' The name is not bound like the other fields, so it is written to the record here
            ' before the save command runs.
            CType(EditObject, tPort).Name = CStr(Me.BLookUpEditName.EditValue)
        End If
    End Sub
    Private Sub BLookUpEditName_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditName.EditValueChanged
        If CStr(Me.BLookUpEditName.EditValue) = "LAN" Then
            Me.BImageComboBoxEditSpeed.EditValue = 0
            Me.BImageComboBoxEditDataBits.EditValue = 0
            Me.BImageComboBoxEditParity.EditValue = 0
            Me.BImageComboBoxEditStopBits.EditValue = 0
            ' LAN locks the four serial fields and unlocks the IP address and port; the other
            ' branch does the reverse.
            Me.BImageComboBoxEditSpeed.ReadOnly = True
            Me.BImageComboBoxEditDataBits.ReadOnly = True
            Me.BImageComboBoxEditParity.ReadOnly = True
            Me.BImageComboBoxEditStopBits.ReadOnly = True
            Me.BTextEditIpAdresa.ReadOnly = False
            Me.BTextEditIpPort.ReadOnly = False
        Else
            Me.BImageComboBoxEditSpeed.ReadOnly = False
            Me.BImageComboBoxEditDataBits.ReadOnly = False
            Me.BImageComboBoxEditParity.ReadOnly = False
            Me.BImageComboBoxEditStopBits.ReadOnly = False
            NastavPredvoleneHodnoty()
            Me.BTextEditIpAdresa.ReadOnly = True
            Me.BTextEditIpPort.ReadOnly = True
        End If
    End Sub
End Class
End Namespace
