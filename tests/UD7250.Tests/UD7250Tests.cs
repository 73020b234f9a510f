/*
 * Drives the UD7250 program's CardIDDlg and MainDlg against the static USBDASK class on one STA
 * thread owned by Ui. Open shows CardIDDlg, starts a timer and clicks OPEN. That click does not
 * return until MainDlg closes, so the timer ticking inside it finds MainDlg, runs the test body on
 * it and closes it, after which any failure is thrown again outside. Helpers read and write rows
 * of eight check boxes as bytes, wait while pumping messages, and count ticks of the private COS
 * timer. The card that MainDlg uses is reached as USBDASK.Card(0). One test starts the program as
 * a mono process and ends it with an Escape sent through xdotool.
 */
using System;
using System.Collections.Concurrent;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.ExceptionServices;
using System.Threading;
using System.Windows.Forms;
using UD7250;
using Xunit;

// The stand-in is static and WinForms wants one UI thread.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

// Runs every test body on one long-lived STA thread.
static class Ui
{
    /// <summary>
    /// Queue of work for the single UI thread; Run adds to it, and the thread takes items in order.
    /// </summary>
    static readonly BlockingCollection<Action> work = new BlockingCollection<Action>();

    static Ui()
    {
        // Background, so this thread does not keep the test process alive once the tests end.
        var thread = new Thread(() => { foreach (Action a in work.GetConsumingEnumerable()) a(); }) { IsBackground = true };
        // WinForms forms and dialogs need a single-threaded apartment, set here before the thread
        // starts.
        thread.SetApartmentState(ApartmentState.STA);
        thread.Start();
    }

    public static void Run(Action body)
    {
        ExceptionDispatchInfo error = null;
        using (var done = new ManualResetEventSlim())
        {
            // The failure is captured on the UI thread and done is set in every case, so Wait
            // cannot hang when body throws.
            work.Add(() => { try { body(); } catch (Exception e) { error = ExceptionDispatchInfo.Capture(e); } finally { done.Set(); } });
            done.Wait();
        }
        // Throws again on the caller's thread, keeping the original stack trace.
        error?.Throw();
    }
}

public class UD7250Tests : IDisposable
{
    static readonly string Dir = AppDomain.CurrentDomain.BaseDirectory;

    public UD7250Tests() => USBDASK.Reset();

    /// <summary>
    /// Clears the module list that some tests set, so it does not leak into the next test.
    /// </summary>
    public void Dispose() => Environment.SetEnvironmentVariable("USBDASK_MODULES", null);

    static T Find<T>(Form form, string name) where T : Control => (T)form.Controls.Find(name, true).Single();

    static void Click(Form form, string name) => Find<Button>(form, name).PerformClick();

    static void Set(Form form, string boxes, uint bits)
    {
        // Box suffixes here are decimal 0 to 7, one per bit; for example, 0x89 checks boxes 0, 3
        // and 7.
        for (int n = 0; n < 8; n++)
            Find<CheckBox>(form, boxes + n).Checked = (bits >> n & 1) != 0;
    }

    static uint Shown(Form form, string boxes)
    {
        uint bits = 0;
        for (int n = 0; n < 8; n++)
            bits |= Find<CheckBox>(form, boxes + n).Checked ? 1u << n : 0;
        return bits;
    }

    static void WaitFor(Func<bool> condition)
    {
        var deadline = DateTime.Now.AddSeconds(30);
        while (!condition())
        {
            // Fails with "timed out" instead of looping on once 30 s have passed.
            Assert.True(DateTime.Now < deadline, "timed out");
            Application.DoEvents();
            Thread.Sleep(10);
        }
    }

    // Lets the COS timer of the panel tick a few times.
    static void Ticks(MainDlg main)
    {
        // tmCOS is private, so it is read through reflection. The handler is removed again so that
        // counts do not build up across calls.
        var timer = (System.Windows.Forms.Timer)typeof(MainDlg).GetField("tmCOS", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(main);
        int ticks = 0;
        EventHandler count = (s, e) => ticks++;
        timer.Tick += count;
        WaitFor(() => ticks >= 3);
        timer.Tick -= count;
    }

    // Shows CardIDDlg, presses OPEN and runs body on the MainDlg that it opens; closing MainDlg
    // returns from OPEN. Gives back the CardIDDlg.
    static CardIDDlg Open(Action<MainDlg> body, Action<CardIDDlg> choose = null)
    {
        CardIDDlg dlg = null;
        Ui.Run(() =>
        {
            dlg = new CardIDDlg();
            dlg.Show();
            choose?.Invoke(dlg);
            Exception error = null;
            bool ran = false;
            // The timer ticks inside the loop that the OPEN click runs, since that click only
            // returns after MainDlg closes.
            var timer = new System.Windows.Forms.Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                MainDlg main = Application.OpenForms.OfType<MainDlg>().FirstOrDefault(f => f.Visible);
                if (main == null)
                    return;
                timer.Stop();
                ran = true;
                // A failure is held until the click returns, because throwing from a tick would
                // leave MainDlg open and the click blocked.
                try { body(main); } catch (Exception x) { error = x; }
                // Closing MainDlg ends OPEN, and the card is released then, as the tests that
                // check Card afterward expect.
                main.Close();
            };
            timer.Start();
            Click(dlg, "btnOK");
            timer.Dispose();
            if (error != null)
                ExceptionDispatchInfo.Capture(error).Throw();
            // Fails if the click returned without MainDlg ever becoming visible.
            Assert.True(ran, "MainDlg was not shown");
        });
        return dlg;
    }

    /// <summary>
    /// Handle 0 names the first registered card; it returns null once that card is released.
    /// </summary>
    static USBDASK.SimCard Card => USBDASK.Card(0);

    [Fact]
    public void ExitEndsTheProgram()
    {
        // Both usings share one block: the program starts, then xdotool waits for its window.
        using (Process program = Process.Start(new ProcessStartInfo("mono", Path.Combine(Dir, "UD7250.exe")) { UseShellExecute = false, WorkingDirectory = Dir }))
        // The key goes in an xdotool run of its own: chained after search, its release is sent to the window,
        // which the press may already have closed, and xdotool then dies with the key held down.
        using (Process keys = Process.Start("xdotool", "search --sync --onlyvisible --name \"FENVEVIA U7250\" windowfocus --sync"))
        {
            if (keys.WaitForExit(60000))
                Process.Start("xdotool", "key Escape").WaitForExit();
            else
                keys.Kill();
            // Waits up to 60 s for Escape to end the program, and kills it if it is still running
            // so no process is left behind.
            bool exited = program.WaitForExit(60000);
            if (!exited)
                program.Kill();
            Assert.True(exited, "the program did not end");
            Assert.Equal(0, program.ExitCode);
        }
    }

    [Fact]
    public void OpenRunsThePanelOnTheChosenCardAndReleasesItWhenClosed()
    {
        // The modules of type 5 are listed with IDs 3 then 1, so list index 1 opens ID 1.
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "6:0,5:3,5:1");
        CardIDDlg dlg = Open(main =>
        {
            Assert.Equal(5, Card.ModuleType);
            Assert.Equal(1, Card.CardID);
        }, d => Find<ComboBox>(d, "cbID").SelectedIndex = 1);
        // After MainDlg closes, no card is registered and the dialog has been disposed.
        Assert.Null(Card);
        Assert.True(dlg.IsDisposed);
    }

    [Theory]
    [InlineData("6:0,5:3,4:1,5:1", "3,1", true)]
    [InlineData("6:0,4:5", "", false)]
    public void TheDialogListsOnlyUsb7250CardsAndEnablesOpenOnceOneIsListed(string modules, string ids, bool open)
    {
        Environment.SetEnvironmentVariable("USBDASK_MODULES", modules);
        Ui.Run(() =>
        {
            using (var dlg = new CardIDDlg())
            {
                dlg.Show();
                Assert.Equal(ids, string.Join(",", Find<ComboBox>(dlg, "cbID").Items.Cast<object>()));
                Assert.Equal(open, Find<Button>(dlg, "btnOK").Enabled);
            }
        });
    }

    [Fact]
    public void RelaysReadBackWhatWritePortAndWriteLineWrote()
    {
        Open(main =>
        {
            // Write port and write line both end in DOLatch[0], and both reads show that latch in
            // the RelayStatus boxes.
            Set(main, "RelayControl", 0x89);
            Click(main, "btnDOWritePort");
            Assert.Equal(0x89u, Card.DOLatch[0]);
            Click(main, "btnDOReadPort");
            Assert.Equal(0x89u, Shown(main, "RelayStatus"));

            Set(main, "RelayControl", 0x52);
            Click(main, "btnDOWriteLine");
            Assert.Equal(0x52u, Card.DOLatch[0]);
            Click(main, "btnDOReadLine");
            Assert.Equal(0x52u, Shown(main, "RelayStatus"));
        });
    }

    [Fact]
    public void InitPatternGetShowsWhatSetSent()
    {
        Open(main =>
        {
            Set(main, "DOSetInitPtn", 0x42);
            Click(main, "btnDOSetInitPtn");
            Assert.Equal(0x42u, Card.DOInitPattern[0]);
            Click(main, "btnDOGetInitPtn");
            Assert.Equal(0x42u, Shown(main, "DOGetInitPtn"));
        });
    }

    [Fact]
    public void DIReadPortAndReadLineShowTheLoopedBackRelays()
    {
        Open(main =>
        {
            // Relay outputs loop back to the DI lines, so DI shows the bits just written.
            Set(main, "RelayControl", 0xA5);
            Click(main, "btnDOWritePort");
            Click(main, "btnDIReadPort");
            Assert.Equal(0xA5u, Shown(main, "DI"));

            Set(main, "RelayControl", 0x3C);
            Click(main, "btnDOWritePort");
            Click(main, "btnDIReadLine");
            Assert.Equal(0x3Cu, Shown(main, "DI"));
        });
    }

    [Fact]
    public void DIFilterEnableSendsOneBitPerInput()
    {
        Open(main =>
        {
            Set(main, "DIFtrEn", 0x81);
            Click(main, "btnDISetFilterEn");
            Assert.Equal(0x81u, Card.DIFilter);
        });
    }

    // counter -1 is the DI port; sent -1 means the box is cleared and nothing is sent.
    [Theory]
    [InlineData("DIMinPW", -1, "48", 48)]
    [InlineData("Ctr0MinPW", 0, "65535", 65535)]
    [InlineData("Ctr1MinPW", 1, "4800", 4800)]
    [InlineData("DIMinPW", -1, "+48", -1)]
    [InlineData("Ctr0MinPW", 0, "65536", -1)]
    [InlineData("Ctr1MinPW", 1, "4 8", -1)]
    public void MinimumPulseWidthSendsPlainDigitsOnly(string name, int counter, string text, int sent)
    {
        Open(main =>
        {
            Func<ushort> width = () => counter < 0 ? Card.DIMinPulseWidth : Card.CounterMinPulseWidth[counter];
            // Every width starts at 7, so an input that sends nothing leaves 7 in place.
            Card.DIMinPulseWidth = Card.CounterMinPulseWidth[0] = Card.CounterMinPulseWidth[1] = 7;
            Find<TextBox>(main, "tb" + name).Text = text;
            Click(main, "btn" + name);
            // Rejected inputs are "+48", "65536" and "4 8".
            Assert.Equal(sent < 0 ? 7 : sent, width());
            Assert.Equal(sent < 0 ? "" : text, Find<TextBox>(main, "tb" + name).Text);
        });
    }

    // Two edges before Set are reset away; then the relay goes on, off, on: two rising edges, one falling.
    [Theory]
    [InlineData(0, true, false, 0x7u, "2")]
    [InlineData(1, false, true, 0xEu, "1")]
    public void CounterSetResetsAndGetShowsEdgeCountAndFrequency(int n, bool filter, bool polarity, uint code, string edges)
    {
        Open(main =>
        {
            Action<uint> relays = bits => { Set(main, "RelayControl", bits); Click(main, "btnDOWritePort"); };
            relays(1u << n);
            relays(0);
            Find<CheckBox>(main, "Ctr" + n + "EnFilter").Checked = filter;
            Find<CheckBox>(main, "Ctr" + n + "RstREC").Checked = true;
            Find<CheckBox>(main, "Ctr" + n + "RstFC").Checked = true;
            Find<CheckBox>(main, "Ctr" + n + "Pol").Checked = polarity;
            Click(main, "btnCtr" + n);
            // The expected codes fit one bit per box: filter 1, RstREC 2, RstFC 4, Pol 8. That
            // gives 0x7 without Pol and 0xE with Pol and without filter.
            Assert.Equal(code, Card.CounterControl[n]);
            relays(1u << n);
            relays(0);
            relays(1u << n);
            Click(main, "btnCtrData" + n);
            // With Pol unchecked the count is 2, matching the two rising edges; with Pol checked
            // it is 1, matching the one falling edge.
            Assert.Equal(edges, Find<TextBox>(main, "tbRisnum" + n).Text);
            Assert.True(double.Parse(Find<TextBox>(main, "tbFreq" + n).Text) > 0);
        });
    }

    [Fact]
    public void CheckCOSWithTimerShowsTheLatchedInputsAndCounts()
    {
        Open(main =>
        {
            Set(main, "DIMsk", 0x02);
            Click(main, "btnCheckCOS");
            Assert.Equal(0x02u, Card.COSMask[0]);
            Assert.False(Find<Button>(main, "btnCOSCallback").Enabled);
            // A few ticks without a change must leave the count at 0.
            Ticks(main);
            Assert.Equal("0", Find<Label>(main, "lbCOSLatchCount").Text);

            Set(main, "RelayControl", 0x03);
            Click(main, "btnDOWritePort");
            WaitFor(() => Find<Label>(main, "lbCOSLatchCount").Text == "1");
            // More ticks with no new change must keep the count at 1.
            Ticks(main);
            Assert.Equal("1", Find<Label>(main, "lbCOSLatchCount").Text);
            Assert.Equal(0x03u, Shown(main, "COSLatchData"));

            // The second click stops COS, clears the mask and re-enables the callback button.
            Click(main, "btnCheckCOS");
            Assert.Equal(0u, Card.COSMask[0]);
            Assert.True(Find<Button>(main, "btnCOSCallback").Enabled);
        });
    }

    [Fact]
    public void CheckCOSWithCallbackShowsEveryChangeUntilStopped()
    {
        Open(main =>
        {
            Set(main, "DIMsk", 0x01);
            Click(main, "btnCOSCallback");
            Assert.False(Find<Button>(main, "btnCheckCOS").Enabled);

            Set(main, "RelayControl", 0x01);
            Click(main, "btnDOWritePort");
            WaitFor(() => Find<Label>(main, "lbCOSLatchCount").Text == "1");
            Assert.Equal(0x01u, Shown(main, "COSLatchData"));

            Set(main, "RelayControl", 0x00);
            Click(main, "btnDOWritePort");
            WaitFor(() => Find<Label>(main, "lbCOSLatchCount").Text == "2");
            Assert.Equal(0x00u, Shown(main, "COSLatchData"));

            Click(main, "btnCOSCallback");
            // Stopping must remove the callback and clear the mask.
            Assert.Null(Card.COSCallback);
            Assert.Equal(0u, Card.COSMask[0]);
            Assert.True(Find<Button>(main, "btnCheckCOS").Enabled);
        });
    }
}
