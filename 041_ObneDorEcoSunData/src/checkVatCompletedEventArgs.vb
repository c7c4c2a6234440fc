Imports System.ComponentModel

''' <summary>
''' Written from its callers (ImportXMLWeb, 014 bFlyoutPanelICDPH): the answer of the EU VIES checkVat service for
''' one VAT number. As with a web-service proxy's result, reading a value rethrows the call's error.
''' </summary>
Public Class checkVatCompletedEventArgs
    Inherits AsyncCompletedEventArgs

    Private ReadOnly _valid As Boolean
    Private ReadOnly _name As String
    Private ReadOnly _address As String
    Private ReadOnly _result As Date

    Public Sub New(pValid As Boolean, pName As String, pAddress As String, pRequestDate As Date, pError As Exception, pUserState As Object)
        MyBase.New(pError, False, pUserState)
        _valid = pValid
        _name = pName
        _address = pAddress
        _result = pRequestDate
    End Sub

    ''' <summary>Date of the request (requestDate).</summary>
    Public ReadOnly Property Result As Date
        Get
            RaiseExceptionIfNecessary()
            Return _result
        End Get
    End Property

    Public ReadOnly Property valid As Boolean
        Get
            RaiseExceptionIfNecessary()
            Return _valid
        End Get
    End Property

    Public ReadOnly Property name As String
        Get
            RaiseExceptionIfNecessary()
            Return _name
        End Get
    End Property

    Public ReadOnly Property address As String
        Get
            RaiseExceptionIfNecessary()
            Return _address
        End Get
    End Property
End Class
