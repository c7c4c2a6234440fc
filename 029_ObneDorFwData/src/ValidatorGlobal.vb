' Registers validators so that each type name maps to a single shared instance. The instance is
' kept in a global dictionary, or, for validators bound to an AplikaciaData, in a per-application
' dictionary held weakly by a ConditionalWeakTable. PridajValidator works under one lock.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports System.Runtime.CompilerServices

Public Class ValidatorGlobal

    Public Shared Validatory As New Dictionary(Of String, ValidatorBase)

    ' cache validátorov viazaných na aplikáciu
    Private Shared ReadOnly ValidatoryPodlaAplikacie As New ConditionalWeakTable(Of AplikaciaData, Dictionary(Of String, ValidatorBase))

    Private Shared ReadOnly _lock As New Object

    ''' <summary>
    ''' Keys are lowercase type names. The first instance registered is the one that gets Init, and
    ''' it is returned for every later registration of that type.
    ''' </summary>
    Public Shared Function PridajValidator(Validator As ValidatorBase) As ValidatorBase

        Dim ltypName = Validator.GetType.Name.ToString.ToLower

        'Skontrolovať či druhý krát neprídávaš Validator
        SyncLock _lock
            Dim lValidatory = Validatory

            If Validator.oAplikaciaData IsNot Nothing Then
                lValidatory = ValidatoryPodlaAplikacie.GetOrCreateValue(Validator.oAplikaciaData)
            End If

            If Not lValidatory.ContainsKey(ltypName) Then
                lValidatory.Add(ltypName, Validator)
                Validator.Init()
            End If

            Return lValidatory.Item(ltypName)
        End SyncLock

    End Function

End Class
