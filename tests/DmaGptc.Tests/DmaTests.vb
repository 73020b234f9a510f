Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>013_2401dma and 008_1210dma: Start acquires 2048 scans of channels 0 to 3, then plots them.</summary>
Public Class DmaTests
    Inherits FormTest

    ''' <summary>Sends the form's plot to a bitmap of its display's size.</summary>
    Function PlotIntoBitmap() As Bitmap
        Dim box = Ctl(Of PictureBox)("pbxDisplay")
        Dim plot As New Bitmap(box.Width, box.Height)
        Form.GetType().GetField("gr", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, Graphics.FromImage(plot))
        Return plot
    End Function

    Sub StartAndWaitForThePlot()
        Ctl(Of Button)("btnStart").PerformClick()
        Assert.True(Member("Timer1").Enabled)
        WaitUntil(Function() Not Member("Timer1").Enabled)
    End Sub

    ''' <summary>
    ''' At t = 0 channel c is at (c+1)/5 of full scale, which the plot's scale puts (c+1)/5 of 97%
    ''' of half the height above the middle, in the pen of legend swatch c+1.
    ''' </summary>
    Shared Sub AssertTracesStartAtTheirPositivePeaks(plot As Bitmap)
        Dim pens = {Color.Yellow, Color.LightGreen, Color.Blue, Color.Red}
        For c = 0 To 3
            Dim y = CInt(plot.Height / 2 - (c + 1) / 5 * 0.97 * plot.Height / 2)
            Dim rows = Enumerable.Range(y - 2, 5).Select(Function(row) plot.GetPixel(1, row).ToArgb())
            Assert.Contains(pens(c).ToArgb(), rows)
        Next
    End Sub

    Shared Function Expected(moduleType As UShort, rate As Double) As UInteger()
        Return Enumerable.Range(0, 2048 * 4).Select(Function(i) USBDASK.RawSample(moduleType, i Mod 4, (i \ 4) / rate)).ToArray()
    End Function

    <Fact>
    Sub Start2401ConfiguresAcquiresAndPlotsFourChannels()
        Show(GetType(Global._2401dma.Form1))
        Dim plot = PlotIntoBitmap()

        StartAndWaitForThePlot()

        Assert.Equal({0US, 0US, 0US, 0US, 48US}, USBDASK.Card(0).AIConfig)
        Assert.Equal(Expected(4, 2000), DirectCast(Member("AiBuf"), UInteger()))
        AssertTracesStartAtTheirPositivePeaks(plot)
    End Sub

    <Fact>
    Sub Start1210ConfiguresAcquiresAndPlotsFourChannels()
        Show(GetType(Global._1210dma.Form1))
        Dim plot = PlotIntoBitmap()

        StartAndWaitForThePlot()

        Assert.Equal({4US, 4US, 4US, 4US}, USBDASK.Card(0).AIConfig)
        Assert.Equal({1UI, 0UI, 896UI, 0UI, 0UI, 0UI, 0UI}, USBDASK.Card(0).AITriggerConfig)
        Dim samples(2048 * 4 - 1) As Short
        Marshal.Copy(DirectCast(Member("m_data_buffer"), IntPtr), samples, 0, samples.Length)
        Assert.Equal(Expected(8, 2000000).Select(Function(code) CShort(code - If(code > 32767, 65536, 0))), samples)
        AssertTracesStartAtTheirPositivePeaks(plot)
    End Sub

    ''' <summary>A status check that fails, as when the module is pulled out, is told once and ends the polling.</summary>
    <Theory>
    <InlineData(GetType(Global._2401dma.Form1))>
    <InlineData(GetType(Global._1210dma.Form1))>
    Sub FailedStatusCheckIsToldOnceAndStopsThePolling(type As Type)
        Show(type)
        Ctl(Of Button)("btnStart").PerformClick()
        USBDASK.UD_Release_Card(CUShort(Member("Module_Num")))

        Assert.Equal(1, BoxesWithinASecondOfTheFirst(Form))
        Assert.False(Member("Timer1").Enabled)
    End Sub
End Class
