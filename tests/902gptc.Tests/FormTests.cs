/*
 * Runs the real _902gptc Program.Main and Form1 against the static USBDASK class on the UI thread,
 * driving controls by name and reading the card that USBDASK.Card(0) returns. Each test opens
 * Form1 the way Main leaves it after the card dialog, picks a panel with its radio button and
 * list, and clicks that panel's Start/Stop button. Results are checked on the card's GPTC entries
 * (mode, source, registers, running flag) and on the form's text boxes. The one test that needs
 * real key presses starts the program as a separate mono process and sends Escape through xdotool.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

// Drives the real _902gptc program and Form1 against the stand-in.
public sealed class FormTests : IDisposable
{
    /// <summary>
    /// Shown form of the running test; Dispose releases it so no window outlives the test.
    /// </summary>
    Form form;

    public FormTests()
    {
        // Clears USBDASK before the module list is set, so every test starts with no registered
        // card. Each "type:id" entry in USBDASK_MODULES is one module; here there are two of type
        // 1 (IDs 0 and 3) and one of type 2.
        USBDASK.Reset();
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "1:0,1:3,2:0");
    }

    public void Dispose()
    {
        if (form != null)
            form.Dispose();
    }

    /// <summary>
    /// Searches nested controls too and takes the first match, so an unknown name throws
    /// IndexOutOfRangeException.
    /// </summary>
    static T Ctl<T>(Control owner, string name) where T : Control
    {
        return (T)owner.Controls.Find(name, true)[0];
    }

    T Ctl<T>(string name) where T : Control
    {
        return Ctl<T>(form, name);
    }

    /// <summary>
    /// Pumps the message loop while polling, because the form updates its boxes from timers and
    /// handlers that only run on this thread. After the 30 s deadline, done is checked once more so
    /// that the assert reports the final state.
    /// </summary>
    static void WaitUntil(Func<bool> done, string what)
    {
        var deadline = DateTime.Now.AddSeconds(30);
        while (!done() && DateTime.Now < deadline)
        {
            Application.DoEvents();
            Thread.Sleep(10);
        }
        Assert.True(done(), what);
    }

    // The form as Main makes it once the dialog gave module type 1, ID 0.
    void Open()
    {
        // SetModuleType and SetModuleID are called before Show, in the same order Main would use
        // after the dialog.
        var gptc = new _902gptc.Form1();
        gptc.SetModuleType(1);
        gptc.SetModuleID(0);
        form = gptc;
        form.Show();
    }

    [Fact]
    public void MainRegistersTheCardChosenInTheDialog()
    {
        // The card is read inside the tick, while Form1 is still open. Invoke only returns after
        // Main's message loop has ended.
        USBDASK.SimCard card = null;
        // A WinForms timer ticks inside Main's own message loop. It first answers the dialog, and
        // on a later tick it finds Form1 and closes it, which lets Main return.
        var answer = new System.Windows.Forms.Timer { Interval = 50 };
        answer.Tick += (s, e) =>
        {
            var open = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Visible);
            if (open is _1902Poll.DialogCard)
            {
                // Index 1 is the second module of type 1, which is ID 3 in the list set by the
                // constructor.
                Ctl<ComboBox>(open, "comboBox_CardID").SelectedIndex = 1;
                Ctl<Button>(open, "OK_Button").PerformClick();
            }
            else if (open is _902gptc.Form1)
            {
                answer.Stop();
                card = USBDASK.Card(0);
                open.Close();
            }
        };
        answer.Start();
        // Main is private and static, so it is reached through reflection.
        typeof(_902gptc.Form1).Assembly.GetType("_902gptc.Program")
            .GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);
        answer.Dispose();
        Assert.NotNull(card);
        Assert.Equal(new ushort[] { 1, 3, 1, 16 }, new[] { card.ModuleType, card.CardID, card.DIOConfigA, card.DIOConfigB });
    }

    [Fact]
    public void CancelEndsTheProgram()
    {
        // Runs as a child process because the dialog's Cancel path ends the program, and its exit
        // code must be checked.
        var start = new ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "_902gptc.exe")) { UseShellExecute = false };
        using (var program = Process.Start(start))
        {
            try
            {
                // Escape presses Cancel; pressed again if the key was lost while the dialog opened.
                for (int attempt = 0; attempt < 3 && !program.HasExited; attempt++)
                {
                    // The key goes in an xdotool run of its own: chained after search, its release is sent to the window,
                    // which the press may already have closed, and xdotool then dies with the key held down.
                    using (var keys = Process.Start("xdotool", "search --sync --onlyvisible --pid " + program.Id + " --name \"^Card Type$\" windowfocus --sync"))
                        if (keys.WaitForExit(60000)) Process.Start("xdotool", "key Escape").WaitForExit(); else keys.Kill();
                    // Gives the program up to 20 s to exit after each key before the next attempt.
                    program.WaitForExit(20000);
                }
                Assert.True(program.HasExited, "the program still runs after Cancel");
                Assert.Equal(0, program.ExitCode);
            }
            finally
            {
                // Kills the program if an assert failed, so no process is left behind.
                if (!program.HasExited) program.Kill();
            }
        }
    }

    [Theory]
    [InlineData(0, 0)]
    [InlineData(1, 2)]
    public void EventCountShowsTheCountAndStopClears(int gptcIndex, int counter)
    {
        // Panel 1 is event counting; while it is chosen, the measurement panel's Button2 must stay
        // disabled.
        Open();
        Ctl<ComboBox>("ComboBox1").SelectedIndex = gptcIndex;
        Ctl<RadioButton>("RadioButton1").Checked = true;
        Assert.False(Ctl<Button>("Button2").Enabled);
        Ctl<Button>("Button1").PerformClick();
        // List index 0 drives GPTC[0] and index 1 drives GPTC[2], as the inline data pairs them.
        var gptc = USBDASK.Card(0).GPTC[counter];
        Assert.True(gptc.Running && gptc.Mode == 1, "the counter is not counting events");
        WaitUntil(() => uint.TryParse(Ctl<TextBox>("TextBox2").Text, out uint n) && n > 0, "no count shown");

        // The same button toggles, so a second click stops the counter and must reset its mode to
        // 0.
        Ctl<Button>("Button1").PerformClick();
        Assert.False(USBDASK.Card(0).GPTC[counter].Running);
        Assert.Equal(0, USBDASK.Card(0).GPTC[counter].Mode);
        Assert.Equal("Start", Ctl<Button>("Button1").Text);
    }

    [Theory]
    [InlineData(0, 2, "GPTC0 Value: 0x13880", "Pulse Period: 0.001000 sec.")]
    [InlineData(1, 3, "GPTC0 Value: 0x4e20", "Pulse Width: 0.000250 sec.")]
    [InlineData(2, 9, "GPTC0 Value: 0x1f40", "Pulse Edge Separation: 0.000100 sec.")]
    public void MeasurementShowsTheValueAndSeconds(int index, int mode, string value, string seconds)
    {
        // Panel 2 is measurement; list index 0, 1 and 2 select the modes 2, 3 and 9 given in the
        // data.
        Open();
        Ctl<RadioButton>("RadioButton2").Checked = true;
        Ctl<ComboBox>("ComboBox2").SelectedIndex = index;
        var button = Ctl<Button>("Button2");
        button.PerformClick();
        Assert.Equal(mode, USBDASK.Card(0).GPTC[0].Mode);
        Assert.Equal("Stop", button.Text);

        var shown = Ctl<TextBox>("TextBox8");
        // A measurement stops by itself, and the button turns back to "Start" once the result is
        // written.
        WaitUntil(() => button.Text == "Start", "the measurement never ended");
        Assert.Contains(value, shown.Text);
        Assert.Contains(seconds, shown.Text);
        Assert.Equal(0, USBDASK.Card(0).GPTC[0].Mode);
    }

    [Theory]
    [InlineData(3, 1, 5, 40000000u, 0u, "TextBox3", "Wait trigger to generate a 1.000000 sec. period pulse...")]
    [InlineData(4, 0, 8, 40000000u, 0u, "TextBox6", "Out rate: 1.000000 Hz, pulse train will be generated while GATED pin is high...")]
    [InlineData(4, 2, 11, 20000000u, 60000000u, "TextBox6", "Out rate: 1.000000 Hz, duty cycle: 75.00%, pulse train will be generated ...")]
    public void GenerationStartsInTheChosenModeAndStopClears(int panel, int index, int mode, uint reg1, uint reg2, string box, string text)
    {
        Open();
        // Controls are named by panel number: RadioButtonN, ComboBoxN and ButtonN belong together,
        // with N of 3 or 4 here.
        Ctl<RadioButton>("RadioButton" + panel).Checked = true;
        Ctl<ComboBox>("ComboBox" + panel).SelectedIndex = index;
        // The description text is set as soon as the list item is chosen, before Start is clicked.
        Assert.Equal(text, Ctl<TextBox>(box).Text);
        var button = Ctl<Button>("Button" + panel);
        button.PerformClick();
        var gptc = USBDASK.Card(0).GPTC[0];
        // Every case expects source 2. Register2 is nonzero only for the duty-cycle case.
        Assert.Equal(new uint[] { (uint)mode, 2, reg1, reg2 }, new uint[] { gptc.Mode, gptc.Source, gptc.Register1, gptc.Register2 });
        Assert.True(gptc.Running);
        Assert.Equal("Stop", button.Text);

        button.PerformClick();
        Assert.False(USBDASK.Card(0).GPTC[0].Running);
        Assert.Equal("Start", button.Text);
    }

    // Chosen again after the event count panel, a panel sets up the item its list shows.
    [Theory]
    [InlineData(2, 2, 0u)]
    [InlineData(3, 4, 40000000u)]
    [InlineData(4, 8, 40000000u)]
    public void PanelChosenAgainStartsInTheModeItsListShows(int panel, int mode, uint reg1)
    {
        // Panel, then event count, then panel again: the panel's list keeps its default item, and
        // Start must use that item's mode rather than a mode left over from panel 1.
        Open();
        Ctl<RadioButton>("RadioButton" + panel).Checked = true;
        Ctl<RadioButton>("RadioButton1").Checked = true;
        Ctl<RadioButton>("RadioButton" + panel).Checked = true;
        Ctl<Button>("Button" + panel).PerformClick();
        var gptc = USBDASK.Card(0).GPTC[0];
        Assert.Equal(new uint[] { (uint)mode, 2, reg1 }, new uint[] { gptc.Mode, gptc.Source, gptc.Register1 });
    }
}
