Public Class ResourceTests
    <Fact>
    Public Sub ResourceFormsHoldTheirKeyedImages()
        For Each f As Form In New Form() {New FormResources, New FormResources_senselink}
            Dim il As ImageList = CType(f.GetType().GetField("_ImageList48", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ImageList)
            Assert.Equal(27, il.Images.Count)
            Assert.Equal("Records_1", il.Images.Keys(26))
            Assert.Equal(48, il.Images(26).Width)
        Next
    End Sub

    <Fact>
    Public Sub EveryImageNameGivesAnImage()
        For Each p In GetType(modImages).GetProperties()
            Assert.NotNull(p.GetValue(Nothing))
        Next
        Assert.Equal(22, GetType(modImages).GetProperties().Length)
    End Sub
End Class
