Imports SelreVan

''' <summary>The program's data handling over the shipped data files.</summary>
<Collection("Forms")>
Public Class SelreVanTests

    <Fact>
    Public Sub DataHandlingSelectsCircularDampersByAirFlow()
        Dim data As New ClsDataHandling
        data.Initialize()
        For Each sFile As String In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data"), "*.xml")
            data.ReadXMLFile(sFile)
        Next
        data.LoadTypes()
        Assert.Equal(6, data.FireDamperTypes.FireDamper.Count)
        Dim all As DataTable = data.GetAllFireDampersCircular("CR60 circular damper")
        Assert.Equal(6, all.Rows.Count)
        ' At 3 m/s a flow between 100 and 400 m³/h fits some diameters and not others.
        Dim byFlow As DataTable = data.GetSelectedFireDamperByAirFlowCircular("CR60 circular damper", 100, 400, 3)
        Assert.Contains(byFlow.Rows.Cast(Of DataRow)(), Function(r) CBool(r("Valid")))
        Assert.Contains(byFlow.Rows.Cast(Of DataRow)(), Function(r) Not CBool(r("Valid")))
        Dim images As DataTable = data.GetSelectedDamperOnlyImageBySize("IR rectangular damper (curves)", 0, 0)
        Assert.Equal("Data/Curves/CurveOut.png", images.Rows(0)("ImagePathOut"))
    End Sub

End Class
