''' <summary>Test helpers of the analytics and documents area.</summary>
Partial Public NotInheritable Class ShellProstredie

    ''' <summary>
    ''' Creates the tables of the given classes in the logged-in environment, as the schema update of the
    ''' program's modules does for their classes.
    ''' </summary>
    Public Sub VytvorTabulky(ParamArray typy As Type())
        Using uow As New UnitOfWork(XpoDefault.GetDataLayer(AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema))
            uow.UpdateSchema(typy)
        End Using
    End Sub
End Class
