' Written from its callers (tVtzZariadenieKalibracia.DruhZariadeniaKalibracia, DatoveFunkcieVTZ.4 import of
' the kinds, the calibration edit forms' look-ups on Popis): the kind of a device under calibration, one more
' kind of tDruhZariadenia stored in its table like its siblings.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunDB)>
<NazovTabulky("Druh kalibrovaného zariadenia", "Druhy kalibrovaných zariadení")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nevymazatelny)>
<MapInheritance(MapInheritanceType.ParentTable)>
Public Class tDruhZariadeniaKalibracia
    Inherits tDruhZariadenia

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Fields"
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    Public Shadows Class FieldsClass
        Inherits tDruhZariadenia.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
    End Class
#End Region
End Class
