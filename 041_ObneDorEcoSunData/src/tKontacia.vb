' Declares tPriloha2, an EcoSun attachment type stored in its parent's table and linkable to a CRM
' document through the DokladCrm-Prilohy association, plus tKontaciaValidator, whose Init only
' runs the base setup.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<NazovTabulkyAttribute("Príloha2", "Prílohy2")>
<AspEditPageAttribute("DetailPriloha")>
<ObrazokTabulkyAttribute("BO_Attachment")>
<MapInheritance(MapInheritanceType.ParentTable)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Iny)>
Public Class tPriloha2
    Inherits tPrilohaBase
    ''' <summary>
    ''' Shared, non-persisted slots for form types; no code here assigns them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _DokladCrm As tDokladyCrm

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    <Association("DokladCrm-Prilohy")>
    <GroupField("Zaradenie"), DXDisplayName(GetType(tPriloha2), "EcoSunDataRes", "DokladCrm", "Doklad CRM")>
    Public Property DokladCrm As tDokladyCrm
        Get
            Return _DokladCrm
        End Get
        Set(ByVal value As tDokladyCrm)
            ' SetPropertyValue stores the value and raises the change notification that XPO uses
            ' to keep the association's other side in step.
            SetPropertyValue("DokladCrm", _DokladCrm, value)
        End Set
    End Property

End Class

Public Class tKontaciaValidator

    Inherits tDennikBaseValidator

    Public Sub New()

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

    End Sub

End Class
