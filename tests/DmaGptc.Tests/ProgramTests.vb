''' <summary>What the three programs share: finding their module on load, and releasing it on close.</summary>
Public Class ProgramTests
    Inherits FormTest

    <Theory>
    <InlineData(GetType(Global.gptc.Form1), 4, 1)>
    <InlineData(GetType(Global._2401dma.Form1), 4, 0)>
    <InlineData(GetType(Global._1210dma.Form1), 8, 0)>
    Sub LoadListsItsModulesRegistersTheFirstAndConfiguresDio(type As Type, moduleType As UShort, dioConfig As UShort)
        ' Entries read as type:ID, going by the assertions: only the two of the form's type reach
        ' the list, each ID with a leading space, and card 0 is registered as the first, ID 3.
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "6:0," & moduleType & ":3,1:1," & moduleType & ":5")
        Show(type)

        Assert.Equal({" 3", " 5"}, Ctl(Of ComboBox)("cbxSelBoard").Items.Cast(Of String)())
        Dim card = USBDASK.Card(0)
        Assert.Equal({moduleType, 3US, dioConfig}, {card.ModuleType, card.CardID, card.DIOConfigA})
    End Sub

    ' "," is no module at all: the scan's loops run to -1.
    <Theory>
    <InlineData("gptc.exe", "gptc", "1:0,6:0")>
    <InlineData("2401dma.exe", "2401dma", "1:0,6:0")>
    <InlineData("1210dma.exe", "1210dma", "1:0,6:0")>
    <InlineData("2401dma.exe", "2401dma", ",")>
    <InlineData("1210dma.exe", "1210dma", ",")>
    Sub WithoutItsModuleSaysSoAndEnds(exe As String, title As String, modules As String)
        ' The module list reaches only the started process, and the message box is found by the
        ' program's name as its exact title.
        AssertEndsAfterMessage(exe, modules, title)
    End Sub

    <Theory>
    <InlineData(GetType(Global.gptc.Form1))>
    <InlineData(GetType(Global._2401dma.Form1))>
    <InlineData(GetType(Global._1210dma.Form1))>
    Sub ClosingReleasesTheCard(type As Type)
        Show(type)
        Assert.NotNull(USBDASK.Card(0))

        Form.Close()

        ' Closing the form is the only step between the two checks, so the release must happen on
        ' close.
        Assert.Null(USBDASK.Card(0))
    End Sub
End Class
