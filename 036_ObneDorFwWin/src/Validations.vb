' Supplies DevExpress validation rules that a validation provider runs per control, each reducing
' its check to an error message or an empty string. The paired rules keep references to a start
' editor and an end editor and re-read both, whichever of the two is being validated. The folder
' rule joins an editor's path with a fixed subfolder and file name and tests that the file exists,
' and the Guid rule requires a non-empty Guid. In each custom rule, Validate stores the message in
' ErrorText for the provider to show, and returns True only when the message is empty.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base


''' <summary>
''' Requires a non-blank value and takes its message from resources; nothing is overridden, so the
''' base condition logic does the checking.
''' </summary>
Public Class ValidationNieJePrazdny
    Inherits ConditionValidationRule

    Public Sub New()
        Me.ConditionOperator = ConditionOperator.IsNotBlank
        Me.ErrorText = My.Resources.Vyberte_hodnotu
        Me.CaseSensitive = True
    End Sub
End Class
Public Class ValidationRuleDatumOdDo
    Inherits ValidationRule

    ''' <summary>
    ''' Start and end editors of the range. Only the four-argument constructor sets them, so a rule
    ''' built with the parameterless constructor has nothing to compare.
    ''' </summary>
    Private Control1 As bDateEdit
    Private Control2 As bDateEdit
    Public Sub New()

    End Sub
    Public Sub New(ByVal name As String, lControl1 As bDateEdit, lControl2 As bDateEdit, lErrorType As ErrorType)
        MyBase.New(name)
        Me.ErrorType = lErrorType
        Control1 = lControl1
        Control2 = lControl2
    End Sub
    ''' <summary>
    ''' Returns an empty string when the dates are valid. An EditValue of Nothing converts to
    ''' Date.MinValue, which is why MinValue means missing. A missing date is reported only for the
    ''' editor being validated, so attaching the rule to both editors lets each one flag its own
    ''' blank.
    ''' </summary>
    Private Function ValidaciaDatumovOdDo(ByVal control As System.Windows.Forms.Control) As String
        Dim chybovyText As String = ""
        Dim DatumOd As Date = Control1.EditValue
        If control.Equals(Control1) Then
            If CType(DatumOd, Date) = Date.MinValue Then
                chybovyText = My.Resources.Zadajte_dátum_OD
                Return chybovyText
            End If
        End If
        Dim DatumDo As Date = Control2.EditValue
        If control.Equals(Control2) Then
            If CType(DatumDo, Date) = Date.MinValue Then
                chybovyText = My.Resources.Zadajte_dátum_DO
                Return chybovyText
            End If
        End If
        ' Example: OD on the 15th and DO on the 1st of the same month gives the order message.
        ' Equal dates pass because the comparison is strict, and a blank DO skips this check.
        If CType(DatumDo, Date) > Date.MinValue AndAlso CType(DatumDo, Date) > Date.MinValue AndAlso DatumOd > DatumDo Then
            chybovyText = My.Resources.Dátum_OD_musí_byť_menší_ako_dá
            Return chybovyText
        End If
        Return chybovyText
    End Function
    ''' <summary>
    ''' The value argument is ignored and both editors are re-read, so the result also depends on
    ''' the partner editor's current contents.
    ''' </summary>
    Public Overrides Function Validate(ByVal control As Control, ByVal value As Object) As Boolean
        Dim valid As Boolean = False
        Dim sErrorText As String
        sErrorText = ValidaciaDatumovOdDo(control)
        If String.IsNullOrEmpty(sErrorText) Then
            valid = True
            Me.ErrorText = ""
        Else
            valid = False
            Me.ErrorText = sErrorText
        End If

        Return valid
    End Function
End Class

Public Class ValidationRuleObdobieOdDo

    Inherits ValidationRule

    Private Control1 As bLookUpEdit
    Private Control2 As bLookUpEdit
    Public Sub New()

    End Sub
    Public Sub New(ByVal name As String, lControl1 As bLookUpEdit, lControl2 As bLookUpEdit, lErrorType As ErrorType)
        MyBase.New(name)
        Me.ErrorType = lErrorType
        Control1 = lControl1
        Control2 = lControl2
    End Sub
    ''' <summary>
    ''' Works like the date rule: a null or DBNull value is reported only for the control being
    ''' validated, then both values are read as Integer and compared. For example, 5 to 3 fails,
    ''' while 3 to 3 passes.
    ''' </summary>
    Private Function FuncPreverania(ByVal control As System.Windows.Forms.Control) As String
        Dim chybovyText As String = ""
        If control.Equals(Control1) Then
            If IsDBNull(Control1.EditValue) Or Control1.EditValue Is Nothing Then
                chybovyText = My.Resources.Zadajte_obdobie_OD
                Return chybovyText
            End If
        End If
        If control.Equals(Control2) Then
            If IsDBNull(Control2.EditValue) Or Control2.EditValue Is Nothing Then
                chybovyText = My.Resources.Zadajte_obdobie_DO
                Return chybovyText
            End If
        End If
        Dim OdObdobie As Integer = Control1.EditValue
        Dim DoObdobie As Integer = Control2.EditValue
        If OdObdobie > DoObdobie Then
            chybovyText = My.Resources.Obdobie_OD_musí_byť_menšíe_ako
            Return chybovyText
        End If
        Return chybovyText
    End Function
    Public Overrides Function Validate(ByVal control As Control, ByVal value As Object) As Boolean
        Dim valid As Boolean = False
        Dim sErrorText As String
        sErrorText = FuncPreverania(control)
        If String.IsNullOrEmpty(sErrorText) Then
            valid = True
            Me.ErrorText = ""
        Else
            valid = False
            Me.ErrorText = sErrorText
        End If
        Return valid
    End Function
End Class
''' <summary>
''' Checks only that the year in the editor being validated is present. Unlike the period rule, it
''' does not compare the two years.
''' </summary>
Public Class ValidationRuleRokZDo

    Inherits ValidationRule

    Private Control1 As bLookUpEdit
    Private Control2 As bLookUpEdit
    Public Sub New()

    End Sub
    Public Sub New(ByVal name As String, lControl1 As bLookUpEdit, lControl2 As bLookUpEdit, lErrorType As ErrorType)
        MyBase.New(name)
        Me.ErrorType = lErrorType
        Control1 = lControl1
        Control2 = lControl2
    End Sub
    Private Function FuncPreverania(ByVal control As System.Windows.Forms.Control) As String
        Dim chybovyText As String = ""
        If control.Equals(Control1) Then
            If IsDBNull(Control1.EditValue) Or Control1.EditValue Is Nothing Then
                chybovyText = My.Resources.Zadajte_rok_Z
                Return chybovyText
            End If
        End If
        If control.Equals(Control2) Then
            If IsDBNull(Control2.EditValue) Or Control2.EditValue Is Nothing Then
                chybovyText = My.Resources.Zadajte_rok_DO
                Return chybovyText
            End If
        End If

        Return chybovyText
    End Function
    Public Overrides Function Validate(ByVal control As Control, ByVal value As Object) As Boolean
        Dim valid As Boolean = False
        Dim sErrorText As String
        sErrorText = FuncPreverania(control)
        If String.IsNullOrEmpty(sErrorText) Then
            valid = True
            Me.ErrorText = ""
        Else
            valid = False
            Me.ErrorText = sErrorText
        End If
        Return valid
    End Function
End Class
Public Class ValidationRuleAdresar

    Inherits ValidationRule

    ''' <summary>
    ''' The folder editor, the subfolder and file name expected inside the chosen folder, and the
    ''' label Popis that is inserted into both messages.
    ''' </summary>
    Private Control1 As bButtonEdit
    Private CestaDoplnok As String
    Private suborDoplnok As String
    Private Popis As String
    Public Sub New()

    End Sub
    Public Sub New(ByVal lPopis As String, lControl1 As bButtonEdit, ByVal lCestaDoplnok As String, ByVal lsuborDoplnok As String, lErrorType As ErrorType)
        MyBase.New
        Me.ErrorType = lErrorType
        Control1 = lControl1
        CestaDoplnok = lCestaDoplnok
        suborDoplnok = lsuborDoplnok
        Popis = lPopis
    End Sub
    ''' <summary>
    ''' A blank path is reported only when the folder editor itself is validated, but the existence
    ''' test runs for any control whenever a path is set. The file path is the editor path, the
    ''' subfolder and the file name joined with no separator of their own, so any separators come
    ''' from Retazce.AddBs.
    ''' </summary>
    Private Function FuncPreverania(ByVal control As System.Windows.Forms.Control) As String
        Dim chybovyText As String = ""
        Dim cesta As String = Control1.EditValue
        If control.Equals(Control1) Then
            If String.IsNullOrEmpty(cesta) Then
                chybovyText = String.Format(My.Resources.Vyberte_cestu_pre_pracu_0, Popis)
                Return chybovyText
            End If
        End If
        If Not String.IsNullOrEmpty(cesta) Then
            cesta = Retazce.AddBs(cesta)
            Dim cSubor As String = String.Format("{0}{1}{2}", cesta, Retazce.AddBs(CestaDoplnok), suborDoplnok)
            If Not My.Computer.FileSystem.FileExists(cSubor) Then
                ' The message is formatted with the label, a line break and the full file path
                ' that was tested.
                chybovyText = String.Format(My.Resources.Vybrali_ste_nesprávny_priečino, Popis, vbNewLine, cSubor)
            End If
        End If
        Return chybovyText
    End Function
    Public Overrides Function Validate(ByVal control As Control, ByVal value As Object) As Boolean
        Dim valid As Boolean = False
        Dim sErrorText As String
        sErrorText = FuncPreverania(control)
        If String.IsNullOrEmpty(sErrorText) Then
            valid = True
            Me.ErrorText = ""
        Else
            valid = False
            Me.ErrorText = sErrorText
        End If
        Return valid
    End Function
End Class
Public Class ValidationRuleGuid
    Inherits ValidationRule
    Public Sub New()

    End Sub

    Public Overrides Function Validate(ByVal control As Control, ByVal value As Object) As Boolean
        ' ErrorText is both input and output: OverGuid uses the message already held in ErrorText
        ' as its failure text, so a message has to be set on the rule before it runs.
        ErrorText = OverGuid(control)
        Return String.IsNullOrEmpty(ErrorText)
    End Function

    Private Function OverGuid(ByVal lControl As System.Windows.Forms.Control) As String
        OverGuid = String.Empty
        If TypeOf (lControl) Is DevExpress.XtraEditors.BaseEdit Then

            ' DirectCast needs EditValue to be a boxed Guid when it is not Nothing. Both Nothing
            ' and Guid.Empty fail.
            If DirectCast(lControl, DevExpress.XtraEditors.BaseEdit).EditValue Is Nothing OrElse DirectCast(DirectCast(lControl, DevExpress.XtraEditors.BaseEdit).EditValue, Guid) = Guid.Empty Then
                OverGuid = ErrorText
            End If

        Else
            ' Any control that is not a DevExpress BaseEdit fails, with a fixed resource message.
            OverGuid = My.Resources.Validátor_nie_je_nastavený_na_
        End If
    End Function
End Class
