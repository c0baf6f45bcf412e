''' <summary>mdlTool's helpers for split fields and picture sizes.</summary>
Public Class ToolTests
    <Fact>
    Public Sub GetItemFromSplitCode_GivesEachField_AndTheLastOne()
        ' Expects the second field without its leading space, and an index past the last field to
        ' give an empty string.
        Assert.Equal({"a", "b", ""}, {GetItemFromSplitCode("a, b", ",", 1), GetItemFromSplitCode("a, b", ",", 2), GetItemFromSplitCode("a, b", ",", 3)})
    End Sub

    <Fact>
    Public Sub ImageProportionCalc_KeepsThePicturesProportions()
        Dim box As New PictureBox With {.Image = New Bitmap(300, 200)}
        ' The 300 by 200 picture already fits the 400 by 200 limit, so its size is expected to
        ' stay the same rather than grow.
        ImageProportionCalc(box, 400, 200)
        Assert.Equal(New Size(300, 200), box.Size)
        box.Image = New Bitmap(200, 300)
        ' Width is the tighter limit here: 100/200 scales the height of 300 down to 150, which is
        ' under the 200 allowed.
        ImageProportionCalc(box, 100, 200)
        Assert.Equal(New Size(100, 150), box.Size)
    End Sub
End Class
