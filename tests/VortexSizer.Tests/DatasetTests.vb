Public Class DatasetTests

    <Fact>
    Public Sub DatasetsBuildTheirTablesAndRelations()
        Dim dsNewApps As New newappsDataSet
        Dim dsMeters As New metersDataSet
        Dim dsDefaults As New defaultsDataSet
        Assert.Equal(10, dsNewApps.Tables.Count)
        Assert.Equal(8, dsNewApps.Relations.Count)
        Assert.Equal(12, dsMeters.Tables.Count)
        Assert.Equal(3, dsMeters.Relations.Count)
        Assert.Equal("defaults", dsDefaults.defaults.TableName)
    End Sub
End Class
