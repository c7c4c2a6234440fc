' Adds a delegate type to the partial class; its handlers receive three strings, an integer and
' two Boolean flags.
Option Compare Binary
Option Explicit On
Option Infer On
Option Strict On

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Web
Imports System.Text.Json
Imports System.Text.Json.Serialization

Partial Public Class PrepoctyOasis
    Implements IDisposable

    ''' <summary>
    ''' Any Sub with this exact parameter list can be bound to it.
    ''' </summary>
    Public Delegate Sub PriebehEventHandler(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

End Class
