' Form that shows a recorded SQL execution: its SQL text, result, start and result times and
' duration. It then rewrites the SQL into a runnable script that sets the parameter values first.
' VyrobSlq reads BMemoEdit1, so it runs only after Load has filled that editor.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Public Class EditAnalyzaSql
    Inherits bXtraForm
    Private editobject As XPObjectObneDor
    Public Sub New(lAplikaciaWin As AplikaciaWin, leditobject As tAnalyzaSql)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        editobject = leditobject
    End Sub

    Private Sub EditAnalyzaSql_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BMemoEdit1.Text = editobject.GetMemberValue("ExecuteSql")
        Me.BMemoEdit2.Text = editobject.GetMemberValue("ResultSql")
        Dim lDatum As Date = DirectCast(editobject.GetMemberValue("DatumExecute"), Date)
        Me.BTextEdit1.Text = $"{lDatum:dd.MM.yyyy HH:mm:ss.fff}"
        Dim lDatumResult = editobject.GetMemberValue("DatumResult")
        ' DatumResult can be Nothing, and then the second time box stays empty.
        If lDatumResult IsNot Nothing Then
            lDatum = CDate(lDatumResult)
            Me.BTextEdit2.Text = $"{lDatum:dd.MM.yyyy HH:mm:ss.fff}"
        End If

        Dim lTrvanie As System.TimeSpan = editobject.GetMemberValue("Trvanie")
        Me.BTextEdit3.Text = lTrvanie.ToString()

        VyrobSlq()

    End Sub


    Private Sub VyrobSlq()
        Dim lSlq As String = Me.BMemoEdit1.Text
        ' "?p" placeholders become "@p" names, which match the variables assigned below.
        Dim lNew As String = lSlq.Replace("?p", "@p")

        ' Text after the marker is the comma-separated parameter list. For example, "x ?p0' with
        ' parameters {5}" gives "Set  @p0="5"", blank lines, then "x @p0".
        Dim lXX As String() = lNew.Split(New String() {"' with parameters"}, System.StringSplitOptions.None)
        If lXX.Length > 1 Then
            lNew = lXX(0)
            Dim lParams As String = lXX(1)

            Dim lParamsList As String() = lParams.Split(","c)
            Dim lSets As String = ""
            Dim i As Integer = 0
            ' Split always returns at least one element, so this branch always runs.
            If lParamsList.Length > 0 Then
                lSets = "Set  "
                For Each item In lParamsList

                    item = item.Replace("}", """")
                    item = item.Replace("{", """")

                    lSets &= "@p" & i.ToString & "=" & item
                    i += 1
                    If i < lParamsList.Length Then
                        lSets &= ";," & vbCrLf
                    Else
                        lSets &= vbCrLf
                    End If
                Next
            End If
            lNew = lSets & vbCrLf & vbCrLf & lNew


        ElseIf lNew.Length > 0 Then
            ' With no parameter section, the last character is dropped.
            lNew = lNew.Substring(0, lNew.Length - 1)

        End If
        BMemoEdit3.Text = lNew

    End Sub
End Class
