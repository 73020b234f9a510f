/*
 * Runs the UD7230 program against the static USBDASK class: StartTests checks how Main starts, and
 * MainDlgTests drives the MainDlg panel. Main is tried in two ways, in-process with an idle
 * handler that reads the registered card and closes the shown form, and as a mono process whose
 * message box is answered through xdotool. MainDlgTests registers a type-6 card, puts its handle
 * in Module1.hCard and shows MainDlg. It then sets and reads rows of sixteen check boxes as 16-bit
 * words, clicks buttons and compares the card's latches, patterns, filters, counters and COS
 * state. DO lines are looped back to DI lines on the card, which the DI, counter and COS tests
 * rely on.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using UD7230;
using Xunit;

// The stand-in is static and WinForms wants one UI thread.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

// The start: Main registers the first USB-7230 the scan finds, or says there is none and ends.
public class StartTests
{
    public StartTests() => USBDASK.Reset();

    [Fact]
    public void MainRunsThePanelOnTheFirstUsb7230AndReleasesIt()
    {
        // Lists one type-5 module, then type-6 modules with IDs 2 and 1, so the first USB-7230
        // found has ID 2.
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "5:0,6:2,6:1");
        try
        {
            Form shown = null;
            USBDASK.SimCard card = null;
            EventHandler idle = null;
            // The handler removes itself once a visible form exists, so it reads the card and
            // closes the form only once. Closing the form ends Main's message loop.
            idle = (s, e) =>
            {
                shown = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Visible);
                if (shown == null)
                    return;
                Application.Idle -= idle;
                card = USBDASK.Card(Module1.hCard);
                shown.Close();
            };
            Application.Idle += idle;
            // Invoke blocks until Main returns.
            typeof(MainDlg).Assembly.EntryPoint.Invoke(null, null);
            Assert.IsType<MainDlg>(shown);
            Assert.Equal(6, card.ModuleType);
            Assert.Equal(2, card.CardID);
            // Once Main has returned, the handle no longer names a card, which shows that the card
            // was released.
            Assert.Null(USBDASK.Card(Module1.hCard));
        }
        finally
        {
            // Clears the module list so that later tests in this process see the default.
            Environment.SetEnvironmentVariable("USBDASK_MODULES", null);
        }
    }

    [Fact]
    public void WithoutUsb7230ItSaysSoAndEnds()
    {
        var start = new ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UD7230.exe")) { UseShellExecute = false };
        // Neither module is of type 6, so Main shows its notice and ends.
        start.EnvironmentVariables["USBDASK_MODULES"] = "5:0,1:0";
        using (Process program = Process.Start(start))
        {
            try
            {
                // xdotool --name takes a regular expression, so this matches a window titled with
                // either text.
                Press("No USB-7230|UD7230", "Return");
                Assert.True(program.WaitForExit(30000));
                Assert.Equal(0, program.ExitCode);
            }
            finally
            {
                if (!program.HasExited)
                    program.Kill();
            }
        }
    }

    // Presses a key in the first window whose title matches.
    // The key goes in an xdotool run of its own: chained after search, its release is sent to the window,
    // which the press may already have closed, and xdotool then dies with the key held down.
    static void Press(string title, string key)
    {
        // --sync waits until such a window exists. The window is focused so that the key press
        // goes to it.
        using (Process xdotool = Process.Start("xdotool", "search --sync --onlyvisible --name \"" + title + "\" windowfocus --sync"))
        {
            Assert.True(xdotool.WaitForExit(60000));
            // A nonzero code means no matching window was found or focused.
            Assert.Equal(0, xdotool.ExitCode);
        }
        Process.Start("xdotool", "key " + key).WaitForExit();
    }
}

// The panel's jobs, through the real MainDlg on a registered USB-7230 of the stand-in.
public class MainDlgTests : IDisposable
{
    readonly MainDlg form;
    readonly USBDASK.SimCard card;

    public MainDlgTests()
    {
        USBDASK.Reset();
        // Registers the type-6 card with ID 0 and stores its handle where MainDlg reads it, so the
        // form must be created after this line.
        Module1.hCard = (ushort)USBDASK.UD_Register_Card(6, 0);
        card = USBDASK.Card(Module1.hCard);
        form = new MainDlg();
        form.Show();
        // Lets the form finish loading before any control is used.
        Application.DoEvents();
    }

    public void Dispose() => form.Dispose();

    /// <summary>
    /// Single throws if a name is missing or used twice.
    /// </summary>
    T Get<T>(string name) where T : Control => (T)form.Controls.Find(name, true).Single();

    void Click(string button) => Get<Button>(button).PerformClick();

    // Sets or reads the sixteen boxes <prefix>0 to <prefix>F as one word.
    void Check(string prefix, uint bits)
    {
        // Box n mirrors bit n, and its suffix is n in upper-case hex. For example, 0x8009 checks
        // DOW0, DOW3 and DOWF.
        for (int n = 0; n < 16; n++)
            Get<CheckBox>(prefix + n.ToString("X")).Checked = (bits >> n & 1) != 0;
    }

    uint Shown(string prefix)
    {
        uint bits = 0;
        for (int n = 0; n < 16; n++)
            bits |= Get<CheckBox>(prefix + n.ToString("X")).Checked ? 1u << n : 0;
        return bits;
    }

    void WriteDO(uint bits)
    {
        Check("DOW", bits);
        Click("btnDOWritePort");
    }

    static void WaitFor(Func<bool> done)
    {
        for (var deadline = DateTime.Now.AddSeconds(30); !done() && DateTime.Now < deadline; Thread.Sleep(10))
            Application.DoEvents();
        Assert.True(done());
    }

    [Theory]
    [InlineData("btnDOWritePort", "btnDOReadPort")]
    [InlineData("btnDOWriteLine", "btnDOReadLine")]
    public void DOReadShowsWhatWasWritten(string write, string read)
    {
        // Both the latch and the DOR boxes start at the complement of 0x8009, so a write or read
        // that changed nothing would fail.
        card.DOLatch[0] = 0x7FF6;
        Check("DOW", 0x8009);
        Click(write);
        Assert.Equal(0x8009u, card.DOLatch[0]);
        Check("DOR", 0x7FF6);
        Click(read);
        Assert.Equal(0x8009u, Shown("DOR"));
    }

    [Fact]
    public void DOInitPatternGetShowsWhatWasSet()
    {
        Check("DOSetInitPtn", 0x8421);
        Click("btnDOSetInitPtn");
        Assert.Equal(0x8421u, card.DOInitPattern[0]);
        // 0x7BDE is the complement of 0x8421, so every box must be overwritten by the read.
        Check("DOGetInitPtn", 0x7BDE);
        Click("btnDOGetInitPtn");
        Assert.Equal(0x8421u, Shown("DOGetInitPtn"));
    }

    [Theory]
    [InlineData("btnDIReadPort")]
    [InlineData("btnDIReadLine")]
    public void DIReadShowsTheInputs(string read)
    {
        // DI reads the DO lines looped back. The boxes are preset to the complement of 0xA005 so
        // that a skipped read fails.
        WriteDO(0xA005);
        Check("DI", 0x5FFA);
        Click(read);
        Assert.Equal(0xA005u, Shown("DI"));
    }

    [Fact]
    public void DIFilterEnableSendsTheCheckedLines()
    {
        Check("DIFtrEn", 0x8180);
        Click("btnDISetFilterEn");
        Assert.Equal(0x8180u, card.DIFilter);
    }

    // Plain digits up to 65535 are sent; anything else clears the box and sends nothing.
    [Theory]
    [InlineData("DI", "48", 48)]
    [InlineData("Ctr0", "65535", 65535)]
    [InlineData("Ctr1", "1", 1)]
    [InlineData("DI", "4 8", -1)]
    [InlineData("Ctr0", "65536", -1)]
    [InlineData("Ctr1", "-1", -1)]
    public void MinPulseWidthSendsOnlyPlainDigits(string which, string text, int sent)
    {
        // Every width starts at 7, so an input that sends nothing leaves 7 in place.
        card.DIMinPulseWidth = card.CounterMinPulseWidth[0] = card.CounterMinPulseWidth[1] = 7;
        Get<TextBox>("tb" + which + "MinPW").Text = text;
        Click("btn" + which + "MinPW");
        // The digit at index 3 of "Ctr0" or "Ctr1" picks the counter.
        ushort width = which == "DI" ? card.DIMinPulseWidth : card.CounterMinPulseWidth[which[3] - '0'];
        Assert.Equal(sent < 0 ? 7 : sent, width);
        Assert.Equal(sent < 0 ? "" : text, Get<TextBox>("tb" + which + "MinPW").Text);
    }

    // Counter n counts the edges of DI line n, looped back from DO line n.
    [Theory]
    [InlineData(0)]
    [InlineData(1)]
    public void CounterSetResetsAndGetShowsEdgesAndFrequency(int n)
    {
        // This first pulse happens before Set, so the reset must clear its edge and only the three
        // later pulses are counted.
        WriteDO(1u << n);
        WriteDO(0);
        foreach (string box in new[] { "EnFilter", "RstREC", "RstFC", "Pol" })
            Get<CheckBox>("Ctr" + n + box).Checked = true;
        // Started just before Set, so its elapsed time is at least the time the counter has been
        // counting.
        var sinceReset = Stopwatch.StartNew();
        Click("btnCtr" + n);
        // All four boxes checked give control code 15.
        Assert.Equal(15u, card.CounterControl[n]);
        for (int i = 0; i < 3; i++)
        {
            WriteDO(1u << n);
            WriteDO(0);
        }
        Click("btnCtrData" + n);
        Assert.Equal("3", Get<TextBox>("tbRisnum" + n).Text);
        Assert.Matches(@"^\d+(\.\d{1,3})?$", Get<TextBox>("tbFreq" + n).Text);
        // Three edges over a time no longer than the stopwatch's give a frequency of at least 3 /
        // elapsed. The 0.0005 allows for rounding to three decimals; for example, 2 s must show at
        // least 1.4995.
        Assert.InRange(double.Parse(Get<TextBox>("tbFreq" + n).Text), 3 / sinceReset.Elapsed.TotalSeconds - 0.0005, double.MaxValue);
    }

    [Fact]
    public void CheckCOSWithTimerShowsEachChangeOfTheEnabledLines()
    {
        int ticks = 0;
        ((System.Windows.Forms.Timer)typeof(MainDlg).GetField("tmCOS", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form)).Tick += (s, e) => ticks++;
        Check("DIMsk", 0x2);
        Click("btnCheckCOS");
        Assert.Equal(0x2u, card.COSMask[0]);
        Assert.False(Get<Button>("btnCOSCallback").Enabled);
        // Two ticks without a change must still show a count of 0.
        WaitFor(() => ticks >= 2);
        Assert.Equal("0", Get<Label>("lbCOSLatchCount").Text);
        WriteDO(0x3);
        WaitFor(() => Get<Label>("lbCOSLatchCount").Text == "1");
        Assert.Equal(0x3u, Shown("COSLatchData"));
        WriteDO(0x1);
        WaitFor(() => Get<Label>("lbCOSLatchCount").Text == "2");
        Assert.Equal(0x1u, Shown("COSLatchData"));
        // The second click stops COS, clears the mask and re-enables the callback button.
        Click("btnCheckCOS");
        Assert.Equal(0u, card.COSMask[0]);
        Assert.True(Get<Button>("btnCOSCallback").Enabled);
    }

    [Fact]
    public void CheckCOSWithCallbackShowsEachChangeAndStops()
    {
        Check("DIMsk", 0x2);
        Click("btnCOSCallback");
        Assert.Equal(0x2u, card.COSMask[0]);
        Assert.False(Get<Button>("btnCheckCOS").Enabled);
        WriteDO(0x3);
        WaitFor(() => Get<Label>("lbCOSLatchCount").Text == "1");
        Assert.Equal(0x3u, Shown("COSLatchData"));
        // Waits until the card holds a callback before the next write, so the change is made while
        // one is registered.
        WaitFor(() => card.COSCallback != null);
        WriteDO(0x1);
        WaitFor(() => Get<Label>("lbCOSLatchCount").Text == "2");
        Assert.Equal(0x1u, Shown("COSLatchData"));
        WaitFor(() => card.COSCallback != null);
        Click("btnCOSCallback");
        // Stopping must remove the callback as well as clear the mask.
        Assert.Null(card.COSCallback);
        Assert.Equal(0u, card.COSMask[0]);
        Assert.True(Get<Button>("btnCheckCOS").Enabled);
    }
}
