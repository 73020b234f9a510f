// Stand-in for the USB DAQ modules and their driver library (class USBDASK, calls UD_*), which
// cannot be had here. It holds only the members that the parts call, written from their calls,
// and computes every answer from what the programs did to it: the simulated modules that
// USBDASK_MODULES names, their digital I/O looped back from DO to DI, counters, change-of-state
// events (through the kernel32 stand-in), analog input of known sine signals, and timer/counters
// that see a square wave of USBDASK_GPTC_HZ. See ../shared/STANDIN.md and the README.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Runtime.InteropServices;
using System.Threading;

public class USBDASK
{
    public const short NoError = 0;
    public const short ErrorModuleNotPresent = -1;
    public const short ErrorModuleRegistered = -2;
    public const short ErrorInvalidCardHandle = -3;
    public const short ErrorInvalidParameter = -4;

    const int MaxHandles = 32;
    const int Ports = 4;
    const double TimeBase = 80e6;

    static readonly object sync = new object();
    static readonly Stopwatch clock = Stopwatch.StartNew();
    static readonly Dictionary<uint, SimCard> modules = new Dictionary<uint, SimCard>();
    static readonly SimCard[] handles = new SimCard[MaxHandles];

    /// <summary>The state of one simulated module, kept from its first registration on.</summary>
    public class SimCard
    {
        public ushort ModuleType, CardID;
        public double RegisteredAt;
        public uint[] DOLatch = new uint[Ports];
        public uint[] DOInitPattern = new uint[Ports];
        public uint DIFilter;
        public ushort DIMinPulseWidth;
        public ushort DIOConfigA, DIOConfigB;
        public ushort[] AIConfig = new ushort[0];
        public uint[] AITriggerConfig = new uint[0];
        public uint ScanInterval, SampleInterval;
        public bool DoubleBuffer;
        public uint[] CounterControl = new uint[2];
        public ushort[] CounterMinPulseWidth = new ushort[2];
        public uint[] RisingEdges = new uint[2];
        public uint[] FrequencyEdges = new uint[2];
        public double[] FrequencyStart = new double[2];
        public uint[] COSMask = new uint[Ports];
        public uint[] COSLatch = new uint[Ports];
        public IntPtr[] COSEvent = new IntPtr[Ports];
        public Delegate COSCallback;
        public Gptc[] GPTC = { new Gptc(), new Gptc(), new Gptc(), new Gptc() };
        internal Acquisition AI;
    }

    /// <summary>The setup of one general-purpose timer/counter.</summary>
    public class Gptc
    {
        public ushort Mode, Source, Polarity;
        public uint Register1, Register2, PulseCount;
        public Dictionary<ushort, ushort> Controls = new Dictionary<ushort, ushort>();
        public bool Running;
        public double StartedAt, StoppedAt;
    }

    internal class Acquisition
    {
        public ushort[] Channels;
        public double Rate, StartedAt;
        public uint Count, Done, NextHalf;
        public bool DoubleBuffer;
        public IntPtr Buffer;
        public uint[] Words;
        public string FileName;
    }

    /// <summary>The registered module behind a handle, or null.</summary>
    public static SimCard Card(ushort CardNumber)
    {
        lock (sync) return CardNumber < MaxHandles ? handles[CardNumber] : null;
    }

    /// <summary>Forgets every module, registration and acquisition.</summary>
    public static void Reset()
    {
        lock (sync)
        {
            modules.Clear();
            Array.Clear(handles, 0, MaxHandles);
        }
    }

    /// <summary>
    /// The signal on an analog input channel at t seconds, as a share of full scale:
    /// (c+1)/5 times cos(2 pi (c+1) t), channels repeating every four.
    /// </summary>
    public static double Signal(int channel, double t)
    {
        int k = channel % 4 + 1;
        return k / 5.0 * Math.Cos(2 * Math.PI * k * t);
    }

    /// <summary>
    /// The raw code of the signal in the module's format: 24-bit two's complement for the USB-2401
    /// (type 4), 16-bit two's complement for the others.
    /// </summary>
    public static uint RawSample(ushort moduleType, int channel, double t)
    {
        if (moduleType == 4)
            return (uint)(int)Math.Round(Signal(channel, t) * 8388607) & 0xFFFFFF;
        return (ushort)(short)Math.Round(Signal(channel, t) * 32767);
    }

    static double Now() => clock.Elapsed.TotalSeconds;

    static List<uint[]> PresentModules()
    {
        var list = new List<uint[]>();
        string setting = Environment.GetEnvironmentVariable("USBDASK_MODULES") ?? "1:0,2:0,3:0,4:0,5:0,6:0,8:0";
        foreach (string item in setting.Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries))
        {
            string[] parts = item.Split(':');
            list.Add(new[] { uint.Parse(parts[0]), parts.Length > 1 ? uint.Parse(parts[1]) : 0 });
        }
        return list;
    }

    static double GptcHz()
    {
        string setting = Environment.GetEnvironmentVariable("USBDASK_GPTC_HZ");
        return string.IsNullOrEmpty(setting) ? 1000 : double.Parse(setting, System.Globalization.CultureInfo.InvariantCulture);
    }

    // Runs body on the registered card under the lock, or answers that the handle is not registered.
    static short OnCard(ushort CardNumber, Func<SimCard, short> body)
    {
        lock (sync)
        {
            SimCard card = Card(CardNumber);
            return card == null ? ErrorInvalidCardHandle : body(card);
        }
    }

    [DllImport("kernel32")]
    static extern IntPtr CreateEvent(IntPtr attributes, bool manualReset, bool initialState, IntPtr name);

    [DllImport("kernel32")]
    static extern bool SetEvent(IntPtr handle);

    // ---------------------------------------------------------------- modules

    public static short UD_Device_Scan<T>(out ushort ModuleNum, T[] AvailModules) where T : struct
    {
        // In this stub the module list comes from the USBDASK_MODULES variable (by default types 1
        // to 6 and 8, each with card ID 0), not from the modules actually plugged in as the real
        // driver reports them. Each record gets only its first two 16-bit fields, module type then
        // card ID.
        List<uint[]> present = PresentModules();
        IntPtr record = Marshal.AllocHGlobal(4);
        try
        {
            int n = Math.Min(present.Count, AvailModules.Length);
            for (int i = 0; i < n; i++)
            {
                Marshal.WriteInt16(record, 0, (short)present[i][0]);
                Marshal.WriteInt16(record, 2, (short)present[i][1]);
                AvailModules[i] = (T)Marshal.PtrToStructure(record, typeof(T));
            }
            ModuleNum = (ushort)n;
        }
        finally
        {
            Marshal.FreeHGlobal(record);
        }
        return NoError;
    }

    public static short UD_Register_Card(ushort ModuleType, ushort CardID)
    {
        if (!PresentModules().Exists(m => m[0] == ModuleType && m[1] == CardID))
            return ErrorModuleNotPresent;
        lock (sync)
        {
            uint key = (uint)ModuleType << 16 | CardID;
            SimCard card;
            if (!modules.TryGetValue(key, out card))
                modules[key] = card = new SimCard { ModuleType = ModuleType, CardID = CardID };
            if (Array.IndexOf(handles, card) >= 0)
                return ErrorModuleRegistered;
            int handle = Array.IndexOf(handles, null);
            if (handle < 0)
                return ErrorModuleRegistered;
            handles[handle] = card;
            card.RegisteredAt = Now();
            for (int n = 0; n < 2; n++)
                card.FrequencyStart[n] = card.RegisteredAt;
            return (short)handle;
        }
    }

    public static short UD_Release_Card(ushort CardNumber)
    {
        return OnCard(CardNumber, card =>
        {
            card.AI = null;
            card.COSCallback = null;
            Array.Clear(card.COSMask, 0, Ports);
            handles[CardNumber] = null;
            return NoError;
        });
    }

    // ---------------------------------------------------------------- digital output and input

    // Sets a DO port; DI port n is wired to DO port n, so the inputs change with it: the counters
    // see their edges and change-of-state latches and signals.
    static short WriteDO(ushort CardNumber, ushort Port, Func<uint, uint> value)
    {
        Delegate callback = null;
        short result = OnCard(CardNumber, card =>
        {
            if (Port >= Ports)
                return ErrorInvalidParameter;
            uint old = card.DOLatch[Port], now = value(old), changed = old ^ now;
            card.DOLatch[Port] = now;
            for (int n = 0; n < 2 && Port == 0; n++)
            {
                bool falling = (card.CounterControl[n] & 0x8) != 0;
                if ((changed >> n & 1) != 0 && (now >> n & 1) == (falling ? 0u : 1u))
                {
                    card.RisingEdges[n]++;
                    card.FrequencyEdges[n]++;
                }
            }
            if ((changed & card.COSMask[Port]) != 0)
            {
                card.COSLatch[Port] = now;
                if (card.COSEvent[Port] != IntPtr.Zero)
                    SetEvent(card.COSEvent[Port]);
                callback = card.COSCallback;
                card.COSCallback = null;
            }
            return NoError;
        });
        if (callback != null)
            new Thread(() => callback.DynamicInvoke()) { IsBackground = true }.Start();
        return result;
    }

    public static short UD_DO_WritePort(ushort CardNumber, ushort Port, uint Value)
    {
        return WriteDO(CardNumber, Port, old => Value);
    }

    public static short UD_DO_WriteLine(ushort CardNumber, ushort Port, ushort Line, ushort State)
    {
        if (Line >= 32)
            return ErrorInvalidParameter;
        return WriteDO(CardNumber, Port, old => State != 0 ? old | 1u << Line : old & ~(1u << Line));
    }

    // Reads port Port of one of the card's per-port registers (DI reads the DO latch it is wired to).
    static short ReadPort(ushort CardNumber, ushort Port, Func<SimCard, uint[]> registers, out uint Value)
    {
        uint value = 0;
        short result = OnCard(CardNumber, card =>
        {
            if (Port >= Ports)
                return ErrorInvalidParameter;
            value = registers(card)[Port];
            return NoError;
        });
        Value = value;
        return result;
    }

    static short ReadLine(ushort CardNumber, ushort Port, ushort Line, out ushort State)
    {
        uint value = 0;
        short result = Line < 32 ? ReadPort(CardNumber, Port, card => card.DOLatch, out value) : ErrorInvalidParameter;
        State = result == NoError ? (ushort)(value >> Line & 1) : (ushort)0;
        return result;
    }

    public static short UD_DO_ReadPort(ushort CardNumber, ushort Port, out uint Value) => ReadPort(CardNumber, Port, card => card.DOLatch, out Value);

    public static short UD_DO_ReadLine(ushort CardNumber, ushort Port, ushort Line, out ushort State) => ReadLine(CardNumber, Port, Line, out State);

    /// <summary>
    /// Gives the DO latch of the same port, so DI shows the last value written to DO; the real
    /// driver reads the levels on the input lines.
    /// </summary>
    public static short UD_DI_ReadPort(ushort CardNumber, ushort Port, out uint Value) => ReadPort(CardNumber, Port, card => card.DOLatch, out Value);

    public static short UD_DI_ReadLine(ushort CardNumber, ushort Port, ushort Line, out ushort State) => ReadLine(CardNumber, Port, Line, out State);

    public static short UD_DO_SetInitPattern(ushort CardNumber, ushort Port, uint Pattern)
    {
        return OnCard(CardNumber, card =>
        {
            if (Port >= Ports)
                return ErrorInvalidParameter;
            card.DOInitPattern[Port] = Pattern;
            return NoError;
        });
    }

    public static short UD_DO_GetInitPattern(ushort CardNumber, ushort Port, out uint Pattern) => ReadPort(CardNumber, Port, card => card.DOInitPattern, out Pattern);

    public static short UD_DI_Control(ushort CardNumber, ushort Port, uint FilterEnable)
    {
        return OnCard(CardNumber, card => { card.DIFilter = FilterEnable; return NoError; });
    }

    public static short UD_DI_SetupMinPulseWidth(ushort CardNumber, ushort MinPulseWidth)
    {
        return OnCard(CardNumber, card => { card.DIMinPulseWidth = MinPulseWidth; return NoError; });
    }

    public static short UD_DIO_1902_Config(ushort CardNumber, ushort ConfigA, ushort ConfigB)
    {
        return OnCard(CardNumber, card => { card.DIOConfigA = ConfigA; card.DIOConfigB = ConfigB; return NoError; });
    }

    public static short UD_DIO_2401_Config(ushort CardNumber, ushort Config)
    {
        return OnCard(CardNumber, card => { card.DIOConfigA = Config; return NoError; });
    }

    // ---------------------------------------------------------------- change of state

    public static short UD_DI_SetCOSInterrupt32(ushort CardNumber, ushort Port, uint Mask, out IntPtr hEvent, bool ManualReset)
    {
        IntPtr handle = IntPtr.Zero;
        short result = OnCard(CardNumber, card =>
        {
            if (Port >= Ports)
                return ErrorInvalidParameter;
            card.COSMask[Port] = Mask;
            card.COSEvent[Port] = Mask != 0 ? CreateEvent(IntPtr.Zero, ManualReset, false, IntPtr.Zero) : IntPtr.Zero;
            handle = card.COSEvent[Port];
            return NoError;
        });
        hEvent = handle;
        return result;
    }

    public static short UD_DI_GetCOSLatchData32(ushort CardNumber, ushort Port, out uint Latch) => ReadPort(CardNumber, Port, card => card.COSLatch, out Latch);

    /// <summary>Mode 1 registers the callback for the next change of state, mode 0 unregisters it.</summary>
    public static short UD_DIO_INT_EventMessage(ushort CardNumber, short Mode, IntPtr hEvent, IntPtr windowHandle, uint message, Delegate callback)
    {
        return OnCard(CardNumber, card =>
        {
            card.COSCallback = Mode == 1 ? callback : null;
            return NoError;
        });
    }

    // ---------------------------------------------------------------- counters

    public static short UD_CTR_Control(ushort CardNumber, ushort Ctr, uint CtrlCode)
    {
        return OnCard(CardNumber, card =>
        {
            if (Ctr > 1)
                return ErrorInvalidParameter;
            card.CounterControl[Ctr] = CtrlCode;
            if ((CtrlCode & 0x2) != 0)
                card.RisingEdges[Ctr] = 0;
            if ((CtrlCode & 0x4) != 0)
            {
                card.FrequencyEdges[Ctr] = 0;
                card.FrequencyStart[Ctr] = Now();
            }
            return NoError;
        });
    }

    public static short UD_CTR_SetupMinPulseWidth(ushort CardNumber, ushort Ctr, ushort MinPulseWidth)
    {
        return OnCard(CardNumber, card =>
        {
            if (Ctr > 1)
                return ErrorInvalidParameter;
            card.CounterMinPulseWidth[Ctr] = MinPulseWidth;
            return NoError;
        });
    }

    public static short UD_CTR_ReadRisingEdgeCounter(ushort CardNumber, ushort Ctr, out uint Count)
    {
        uint count = 0;
        short result = OnCard(CardNumber, card =>
        {
            if (Ctr > 1)
                return ErrorInvalidParameter;
            count = card.RisingEdges[Ctr];
            return NoError;
        });
        Count = count;
        return result;
    }

    public static short UD_CTR_ReadFrequency(ushort CardNumber, ushort Ctr, out double Frequency)
    {
        double frequency = 0;
        short result = OnCard(CardNumber, card =>
        {
            if (Ctr > 1)
                return ErrorInvalidParameter;
            // At the simulated counter's resolution of 1 mHz: rounded to three decimals.
            frequency = Math.Round(card.FrequencyEdges[Ctr] / Math.Max(Now() - card.FrequencyStart[Ctr], 1e-6), 3);
            return NoError;
        });
        Frequency = frequency;
        return result;
    }

    // ---------------------------------------------------------------- timer/counters

    static short OnGptc(ushort CardNumber, ushort GptcNo, Func<Gptc, short> body)
    {
        return OnCard(CardNumber, card => GptcNo < card.GPTC.Length ? body(card.GPTC[GptcNo]) : ErrorInvalidParameter);
    }

    public static short UD_GPTC_Setup(ushort CardNumber, ushort GptcNo, ushort Mode, ushort SrcCtrl, ushort PolCtrl, uint Reg1, uint Reg2, uint PulseCount)
    {
        return OnGptc(CardNumber, GptcNo, g =>
        {
            g.Mode = Mode;
            g.Source = SrcCtrl;
            g.Polarity = PolCtrl;
            g.Register1 = Reg1;
            g.Register2 = Reg2;
            g.PulseCount = PulseCount;
            return NoError;
        });
    }

    /// <summary>Parameter 2 with value 1 starts the counter, with 0 stops it; others are kept.</summary>
    public static short UD_GPTC_Control(ushort CardNumber, ushort GptcNo, ushort Param, ushort Value)
    {
        return OnGptc(CardNumber, GptcNo, g =>
        {
            g.Controls[Param] = Value;
            if (Param == 2 && Value == 1 && !g.Running)
            {
                g.Running = true;
                g.StartedAt = Now();
            }
            else if (Param == 2 && Value == 0 && g.Running)
            {
                g.Running = false;
                g.StoppedAt = Now();
            }
            return NoError;
        });
    }

    public static short UD_GPTC_Clear(ushort CardNumber, ushort GptcNo)
    {
        return OnCard(CardNumber, card =>
        {
            if (GptcNo >= card.GPTC.Length)
                return ErrorInvalidParameter;
            card.GPTC[GptcNo] = new Gptc();
            return NoError;
        });
    }

    // Seconds that the counter has run, and whether a whole period of the input has passed.
    static double RunTime(Gptc g) => g.StartedAt == 0 && !g.Running ? 0 : (g.Running ? Now() : g.StoppedAt) - g.StartedAt;

    static bool Measured(Gptc g) => (g.Mode == 2 || g.Mode == 3 || g.Mode == 9) && RunTime(g) >= 1 / GptcHz();

    public static short UD_GPTC_Read(ushort CardNumber, ushort GptcNo, out uint Value)
    {
        uint value = 0;
        short result = OnGptc(CardNumber, GptcNo, g =>
        {
            double hz = GptcHz();
            if (g.Mode == 1 && (g.Running || g.StoppedAt > 0))
                value = (uint)(Math.Floor((g.StartedAt + RunTime(g)) * hz) - Math.Floor(g.StartedAt * hz));
            else if (Measured(g))
                value = (uint)Math.Round(g.Mode == 2 ? TimeBase / hz : g.Mode == 3 ? TimeBase / hz / 4 : TimeBase * 0.0001);
            return NoError;
        });
        Value = value;
        return result;
    }

    /// <summary>Bit 1 tells that a measurement is done.</summary>
    public static short UD_GPTC_Status(ushort CardNumber, ushort GptcNo, out ushort Status)
    {
        ushort status = 0;
        short result = OnGptc(CardNumber, GptcNo, g =>
        {
            status = (ushort)(Measured(g) ? 0x2 : 0);
            return NoError;
        });
        Status = status;
        return result;
    }

    // ---------------------------------------------------------------- analog input

    public static short UD_AI_1902_Config(ushort CardNumber, ushort ChanCfg, ushort TrigCtrl, uint Option1, uint Option2, uint Option3)
    {
        return OnCard(CardNumber, card =>
        {
            card.AIConfig = new[] { ChanCfg, TrigCtrl };
            card.AITriggerConfig = new[] { Option1, Option2, Option3 };
            return NoError;
        });
    }

    public static short UD_AI_2401_Config(ushort CardNumber, ushort Chan0Mode, ushort Chan1Mode, ushort Chan2Mode, ushort Chan3Mode, ushort ConvConfig)
    {
        return OnCard(CardNumber, card =>
        {
            card.AIConfig = new[] { Chan0Mode, Chan1Mode, Chan2Mode, Chan3Mode, ConvConfig };
            return NoError;
        });
    }

    public static short UD_AI_Channel_Config(ushort CardNumber, ushort Chan0Range, ushort Chan1Range, ushort Chan2Range, ushort Chan3Range)
    {
        return OnCard(CardNumber, card =>
        {
            card.AIConfig = new[] { Chan0Range, Chan1Range, Chan2Range, Chan3Range };
            return NoError;
        });
    }

    public static short UD_AI_Trigger_Config(ushort CardNumber, ushort Source, ushort Mode, uint Setting1, uint Setting2, uint Setting3, uint Setting4, uint Setting5)
    {
        return OnCard(CardNumber, card =>
        {
            card.AITriggerConfig = new[] { Source, Mode, Setting1, Setting2, Setting3, Setting4, Setting5 };
            return NoError;
        });
    }

    /// <summary>Sets the scan interval, in 80 MHz ticks, and the interval between samples of a scan.</summary>
    public static short UD_AI_1902_CounterInterval(ushort CardNumber, uint ScanInterval, uint SampleInterval)
    {
        return OnCard(CardNumber, card =>
        {
            card.ScanInterval = ScanInterval;
            card.SampleInterval = SampleInterval;
            return NoError;
        });
    }

    public static short UD_AI_AsyncDblBufferMode(ushort CardNumber, bool Enable)
    {
        return OnCard(CardNumber, card => { card.DoubleBuffer = Enable; return NoError; });
    }

    // Starts a continuous read of count samples (a half of the buffer in double-buffer mode).
    static short StartAI(ushort CardNumber, ushort[] channels, uint count, double rate, IntPtr buffer, uint[] words, string fileName)
    {
        return OnCard(CardNumber, card =>
        {
            if (rate <= 0)
                rate = card.ScanInterval > 0 ? TimeBase / card.ScanInterval : 0;
            if (rate <= 0 || count == 0 || channels.Length == 0)
                return ErrorInvalidParameter;
            if (fileName != null)
                File.WriteAllBytes(fileName + ".dat", new byte[0]);
            card.AI = new Acquisition
            {
                Channels = channels, Count = count, Rate = rate, StartedAt = Now(),
                DoubleBuffer = card.DoubleBuffer && fileName != null, Buffer = buffer, Words = words, FileName = fileName,
            };
            return NoError;
        });
    }

    static ushort[] FirstChannels(ushort NumChans, ushort[] Chans)
    {
        var channels = new ushort[NumChans];
        Array.Copy(Chans, channels, NumChans);
        return channels;
    }

    public static short UD_AI_ContReadMultiChannels(ushort CardNumber, ushort NumChans, ushort[] Chans, ushort[] Ranges, IntPtr Buffer, uint ReadCount, double SampleRate, ushort SyncMode)
    {
        return StartAI(CardNumber, FirstChannels(NumChans, Chans), ReadCount, SampleRate, Buffer, null, null);
    }

    public static short UD_AI_ContReadMultiChannels(ushort CardNumber, ushort NumChans, ushort[] Chans, ushort[] Ranges, uint[] Buffer, uint ReadCount, double SampleRate, ushort SyncMode)
    {
        return StartAI(CardNumber, FirstChannels(NumChans, Chans), ReadCount, SampleRate, IntPtr.Zero, Buffer, null);
    }

    public static short UD_AI_ContReadChannelToFile(ushort CardNumber, ushort Channel, ushort AdRange, string FileName, uint ReadCount, double SampleRate, ushort SyncMode)
    {
        return StartAI(CardNumber, new[] { Channel }, ReadCount, SampleRate, IntPtr.Zero, null, FileName);
    }

    public static short UD_AI_ContReadMultiChannelsToFile(ushort CardNumber, ushort NumChans, ushort[] Chans, ushort[] Ranges, string FileName, uint ReadCount, double SampleRate, ushort SyncMode)
    {
        return StartAI(CardNumber, FirstChannels(NumChans, Chans), ReadCount, SampleRate, IntPtr.Zero, null, FileName);
    }

    /// <summary>
    /// Fills Buffer with computed Signal codes for the seconds since registration and ignores
    /// Ranges, whereas the real call converts the module's inputs at the given ranges.
    /// </summary>
    public static short UD_AI_ReadMultiChannels(ushort CardNumber, ushort NumChans, ushort[] Chans, ushort[] Ranges, ushort[] Buffer)
    {
        return OnCard(CardNumber, card =>
        {
            double t = Now() - card.RegisteredAt;
            for (int i = 0; i < NumChans; i++)
                Buffer[i] = (ushort)RawSample(card.ModuleType, Chans[i], t);
            return NoError;
        });
    }

    // Samples the acquisition has taken by now.
    static uint Acquired(Acquisition ai)
    {
        double scans = Math.Floor((Now() - ai.StartedAt) * ai.Rate);
        double samples = scans * ai.Channels.Length;
        return ai.DoubleBuffer ? (uint)Math.Min(samples, uint.MaxValue) : (uint)Math.Min(samples, ai.Count);
    }

    // Whether the half that the double buffer writes next is full.
    static bool HalfFull(Acquisition ai) => Acquired(ai) / ai.Count > ai.NextHalf;

    // Moves samples [from, to) of the stream into the buffer, or appends them to the file.
    static void Move(SimCard card, Acquisition ai, uint from, uint to)
    {
        bool wide = card.ModuleType == 4;
        var bytes = new MemoryStream();
        for (uint i = from; i < to; i++)
        {
            uint code = RawSample(card.ModuleType, ai.Channels[i % ai.Channels.Length], (i / ai.Channels.Length) / ai.Rate);
            if (ai.Words != null)
                ai.Words[i] = code;
            else if (ai.Buffer != IntPtr.Zero && wide)
                Marshal.WriteInt32(ai.Buffer, (int)i * 4, (int)code);
            else if (ai.Buffer != IntPtr.Zero)
                Marshal.WriteInt16(ai.Buffer, (int)i * 2, (short)code);
            else
                bytes.Write(BitConverter.GetBytes(code), 0, wide ? 4 : 2);
        }
        if (ai.FileName != null && bytes.Length > 0)
            using (var file = new FileStream(ai.FileName + ".dat", FileMode.Append))
                bytes.WriteTo(file);
    }

    /// <summary>
    /// Here samples reach the buffer or file only inside this call, UD_AI_AsyncClear or
    /// UD_AI_AsyncDblBufferToFile, and are computed from Signal; the real driver moves acquired
    /// data in the background while the acquisition runs.
    /// </summary>
    public static short UD_AI_AsyncCheck(ushort CardNumber, out byte Stopped, out uint AccessCnt)
    {
        byte stopped = 1;
        uint count = 0;
        short result = OnCard(CardNumber, card =>
        {
            Acquisition ai = card.AI;
            if (ai == null || ai.DoubleBuffer)
                return NoError;
            count = Acquired(ai);
            Move(card, ai, ai.Done, count);
            ai.Done = count;
            stopped = (byte)(count >= ai.Count ? 1 : 0);
            return NoError;
        });
        Stopped = stopped;
        AccessCnt = count;
        return result;
    }

    /// <summary>Stops the acquisition and gives the count it moved (in double-buffer mode, of the last half).</summary>
    public static short UD_AI_AsyncClear(ushort CardNumber, out uint AccessCnt)
    {
        uint count = 0;
        short result = OnCard(CardNumber, card =>
        {
            Acquisition ai = card.AI;
            if (ai == null)
                return NoError;
            card.AI = null;
            uint acquired = Acquired(ai);
            uint from = ai.DoubleBuffer ? ai.NextHalf * ai.Count : ai.Done;
            uint to = ai.DoubleBuffer ? Math.Min(acquired, from + ai.Count) : acquired;
            Move(card, ai, from, to);
            count = ai.DoubleBuffer ? to - from : to;
            return NoError;
        });
        AccessCnt = count;
        return result;
    }

    public static short UD_AI_AsyncDblBufferHalfReady(ushort CardNumber, out byte HalfReady, out byte BufferNo)
    {
        byte ready = 0, half = 0;
        short result = OnCard(CardNumber, card =>
        {
            Acquisition ai = card.AI;
            if (ai == null || !ai.DoubleBuffer)
                return ErrorInvalidParameter;
            ready = (byte)(HalfFull(ai) ? 1 : 0);
            half = (byte)(ai.NextHalf % 2);
            return NoError;
        });
        HalfReady = ready;
        BufferNo = half;
        return result;
    }

    /// <summary>Appends the half that is full to the file.</summary>
    public static short UD_AI_AsyncDblBufferToFile(ushort CardNumber)
    {
        return OnCard(CardNumber, card =>
        {
            Acquisition ai = card.AI;
            if (ai == null || !ai.DoubleBuffer)
                return ErrorInvalidParameter;
            if (HalfFull(ai))
            {
                Move(card, ai, ai.NextHalf * ai.Count, (ai.NextHalf + 1) * ai.Count);
                ai.NextHalf++;
            }
            return NoError;
        });
    }
}
