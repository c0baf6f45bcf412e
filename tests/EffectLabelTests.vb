''' <summary>The effect labels' names and the title picture.</summary>
Public Class EffectLabelTests
    Inherits EditorTest

    <Fact>
    Public Sub ClickingAnEffectLabel_AsksItsName_AndShowsItAsTheTooltip()
        ' The answers go to the three boxes in turn. The last one cancels a rename of LA_ef_01, so
        ' its tooltip must stay "Fuzz".
        Using New ModalAnswers("OK|Fuzz", "OK|Delay", "Cancel")
            Click(form.LA_ef_01)
            Click(form.LA_ef_15)
            Click(form.LA_ef_01)
        End Using
        Assert.Equal("Fuzz", form.Effect_tooltip.GetToolTip(form.LA_ef_01))
        Assert.Equal("Delay", form.Effect_tooltip.GetToolTip(form.LA_ef_15))
    End Sub

    <Fact>
    Public Sub ClickingTheTitlePicture_OpensDeviceSelect()
        ' A click on the title picture opens the device panel, as the device button does.
        Click(form.lab설정)
        Assert.True(form.P_Device_select.Visible)
    End Sub
End Class
