' Holds one task's id, name, color, running flag and displayed time. The time is advanced through
' a TimeHelper created from the initial time string. Each AddSecondToTime call stores the helper's
' result, so TaskTime and the returned value stay equal.
Imports System.Windows.Media

Public Class TaskInfoItem
    Private _timeHelper As TimeHelper

    Public ReadOnly Property TaskColor As Color
        Get
            Return _taskColor
        End Get
    End Property
    Private _taskColor As Color

    Public ReadOnly Property TaskName As String
        Get
            Return _taskName
        End Get
    End Property
    Private _taskName As String

    Public ReadOnly Property TaskTime As String
        Get
            Return _taskTime
        End Get
    End Property
    Private _taskTime As String

    Public ReadOnly Property TaskOid As Guid
        Get
            Return _taskOid
        End Get
    End Property
    Private _taskOid As Guid

    ''' <summary>
    ''' The only mutable state besides the time; TaskGridRow sets it when a row is activated or
    ''' deactivated.
    ''' </summary>
    Public Property TaskIsRunning As Boolean
        Get
            Return _taskIsRunning
        End Get
        Set(value As Boolean)
            _taskIsRunning = value
        End Set
    End Property
    Private _taskIsRunning As Boolean

    Public Sub New(lTaskOid As Guid, lTaskName As String, lTaskTime As String, lTaskColor As Color, lTaskIsRunning As Boolean)
        _taskOid = lTaskOid
        _taskName = lTaskName
        _taskTime = lTaskTime
        _taskColor = lTaskColor
        _taskIsRunning = lTaskIsRunning

        _timeHelper = New TimeHelper(_taskTime)
    End Sub

    ''' <summary>
    ''' Advances by one second and returns the new time string.
    ''' </summary>
    Public Function AddSecondToTime() As String
        _taskTime = _timeHelper.AddSecond
        Return _taskTime
    End Function

End Class
