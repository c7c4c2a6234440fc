' Edits one planning-calendar day (tPlanovaciKalendarDni) opened from a scheduler appointment. The
' constructor keeps the appointment event arguments, and on Load the appointment subject is split
' into a shift-type label and an hour count, which fill the editors. The date handlers move any
' picked date into the application's working year and copy it to the edited object. The shift-type
' lookup writes its value back as it changes.
Imports DevExpress.Data.Utils
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class EditPlanKalAppointment
	Inherits _frmEditDetail

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(ByVal ELDP As EditDetailParametre, ByVal e As AppointmentFormEventArgs)

        MyBase.New(ELDP)
        ' Stored before InitializeComponent because the Load handler later reads the appointment
        ' subject from it.
        MyE = e
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private MyE As AppointmentFormEventArgs


    Private Sub InitProperties()
        ' Binds the lookup to the DruhSmeny field and offers the enumDruhSmeny values.
        BEnumGridLookUpEditDruhSmeny.SetParams(Me, "DruhSmeny", GetType(enumDruhSmeny), False)
        InitPanels()
        AplikaciaWin = CType(AplikaciaWin, AplikaciaWinEcoSun)
        AplikaciaData = AplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = AplikaciaData

        UcStyriEditTlacitka1.DveTlacidla = True


    End Sub

    Private Sub BDateEditOdDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOdDatum.EditValueChanged, BDateEditOdDatum.EditValueChanged
        ' If the year differs from the working year, the date is rebuilt with the same month and
        ' day, e.g. 15.3.2011 with working year 2012 becomes 15.3.2012. Setting EditValue raises
        ' this event again, but then the year matches, so the rebuild does not repeat.
        If Not IsNothing(CType(sender, bDateEdit).EditValue) AndAlso CType(CType(sender, bDateEdit).EditValue, Date).Year <> CInt(AplikaciaData.ROT.AppRok.Rok) Then
            CType(sender, bDateEdit).EditValue = New Date(CInt(AplikaciaData.ROT.AppRok.Rok), CType(CType(sender, bDateEdit).EditValue, Date).Month, CType(CType(sender, bDateEdit).EditValue, Date).Day)
        End If
        ' An empty editor converts to the default Date, so the edited object is only updated for a
        ' real date.
        If CType(BDateEditOdDatum.EditValue, Date) <> Nothing Then
            CType(Me.EditObject, tPlanovaciKalendarDni).OdDatum = CType(BDateEditOdDatum.EditValue, Date)
        End If
    End Sub

    Private Sub BDateEditDoDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDoDatum.EditValueChanged, BDateEditOdDatum.EditValueChanged
        ' Same working-year rule as the start date, applied to the control that raised the event.
        If Not IsNothing(CType(sender, bDateEdit).EditValue) AndAlso CType(CType(sender, bDateEdit).EditValue, Date).Year <> CInt(AplikaciaData.ROT.AppRok.Rok) Then
            CType(sender, bDateEdit).EditValue = New Date(CInt(AplikaciaData.ROT.AppRok.Rok), CType(CType(sender, bDateEdit).EditValue, Date).Month, CType(CType(sender, bDateEdit).EditValue, Date).Day)
        End If
        If CType(BDateEditDoDatum.EditValue, Date) <> Nothing Then
            CType(Me.EditObject, tPlanovaciKalendarDni).DoDatum = CType(BDateEditDoDatum.EditValue, Date)
        End If
    End Sub

    ''' <summary>
    ''' Worked example: "Sviatok, Počet hodín: 8". InStr is 1-based and returns 10. Substring(22)
    ''' starts just after the 13-character label and gives 8. Substring(0, 7) drops the comma and
    ''' space and leaves "Sviatok". With no label, the hours are 0 and the subject is unchanged.
    ''' </summary>
    Public Sub Get_SubjAndHours(ByRef in_hod As Double, ByRef in_subj As String)
        '-2.8.2012- vyosetruje retazec napriklad: Vikend/voľno (F), Počet hodín: 24
        'nájde pocet hodin a vrati cisto text subjektu (bez poctu hodin)
        Dim NewText As String
        Dim hod As Integer
        hod = InStr(in_subj, "Počet hodín: ")
        in_hod = 0
        NewText = in_subj
        If hod > 0 Then
            in_hod = CDbl(in_subj.Substring(hod + 12))                  'samotny pocet hodin
            in_subj = in_subj.Substring(0, hod - 3)                     'odstrihnem (cez dve medzery)
        End If
    End Sub

    ''' <summary>
    ''' Compares the text with enum names whose underscores become spaces, e.g. "Schvalena
    ''' nepritomnost". Only four names are checked, and any other text gives -1.
    ''' </summary>
    Private Function TextNaDruhSmeny(in_Text As String) As enumDruhSmeny
        '-2.8.2012- vrati druh smeny v pripade ak obsahuje retazec na zaciatku (treba tak aj skontrolovat)
        'DRUHSMENY:
        '       Planovana:0,
        '       Neplanovana:1,
        '       Schvalena_nepritomnost:4,
        '       Sviatok:5,
        '       Beznaplanovana:6
        TextNaDruhSmeny = -1
        Select Case in_Text
            Case enumDruhSmeny.Planovana.ToString.Replace("_", " ")
                TextNaDruhSmeny = enumDruhSmeny.Planovana
            Case enumDruhSmeny.Neplanovana.ToString.Replace("_", " ")
                TextNaDruhSmeny = enumDruhSmeny.Neplanovana
            Case enumDruhSmeny.Schvalena_nepritomnost.ToString.Replace("_", " ")
                TextNaDruhSmeny = enumDruhSmeny.Schvalena_nepritomnost
            Case enumDruhSmeny.Sviatok.ToString.Replace("_", " ")
                TextNaDruhSmeny = enumDruhSmeny.Sviatok
        End Select
    End Function

    Private Sub EditPlanKalAppointment_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim RDruhSmeny As enumDruhSmeny
        Dim hodin As Double
        Dim subjekt As String

        subjekt = MyE.Appointment.Subject
        Get_SubjAndHours(hodin, subjekt)

        If Not String.IsNullOrEmpty(subjekt) Then
            RDruhSmeny = TextNaDruhSmeny(subjekt)
            BEnumGridLookUpEditDruhSmeny.EditValue = RDruhSmeny
        End If
        BCalcEditPocetHodin.EditValue = hodin
        ' Every day edited here is marked as a whole day, stored as the string "True".
        CType(Me.EditObject, tPlanovaciKalendarDni).CelyDen = "True"
    End Sub

    Private Sub BEnumGridLookUpEditDruhSmeny_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles BEnumGridLookUpEditDruhSmeny.EditValueChanging
        ' Writes to DruhSmeny only when the lookup text holds something besides hyphens.
        If BEnumGridLookUpEditDruhSmeny.Text.Replace("-", String.Empty) <> String.Empty Then
            CType(Me.EditObject, tPlanovaciKalendarDni).DruhSmeny = CInt(BEnumGridLookUpEditDruhSmeny.EditValue)
        End If
    End Sub
End Class
End Namespace
