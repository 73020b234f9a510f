// *******************************************************************************
//    This sample performs infinite AI acquisition from AI0
//    at a specified frequency by Oneshot mode using one first queue.

//    The example will acquire and stop when reaching the aborting condition.

// *******************************************************************************

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Pack = 1 with two ushort fields gives a 4-byte layout per module, which the array passed to
/// UD_Device_Scan relies on.
/// </summary>
[StructLayout(LayoutKind.Sequential, Pack = 1)]
public struct USBDAQ_DEVICE
{
    [MarshalAs(UnmanagedType.U2)]
    public ushort wModuleType;

    [MarshalAs(UnmanagedType.U2)]
    public ushort wCardID;
}

namespace ai
{
    class Program
    {
        static void Main(string[] args)
        {
            ushort wCardNumber = 0;
            short ret = 0;

            int SampleNumber = 20480;               //number of data transfer to a host computer once.
            int Divisor = 1;                        //a division factor to set up scan rate
            double frequency = 80.0e6;              //base sampling rate (Hz), half bis, by 1902's system design
            ushort bHighChannel = 2;            //High channel of AI configuration. Valid value is from 0 to 3.
            ushort wGain = 48;                    //Gain code of AI configuration. P.S.(48 is for USB-1902 ; 240 is for USB-1903)
            uint dwSyncMode = 0;
            uint dwTrigMode = 0;
            uint dwTrigValue = 0;

            // Room for eight scan results; UD_Device_Scan fills this array and reports how many
            // entries are valid through DevCount.
            USBDAQ_DEVICE[] modules = new USBDAQ_DEVICE[8];

            string FileName = "ai_data";
            ushort wCardType;
            ushort DevCount;
            // Packet scales with Divisor; the ushort cast means 1600 * Divisor must stay at or
            // below 65535, so Divisor can be at most 40.
            ushort Packet = (ushort)(1600 * Divisor);
            uint TrigCount = 1600;
            uint wOffset;
            byte stopped = 0;

            Console.WriteLine("This sample performs infinite AI acquisition from AI0");
            // With frequency 80e6 and Packet 1600, the printed rate is 80,000,000 / 1600 =
            // 50,000.000 Hz.
            Console.WriteLine("at {0:n3} Hz scan rate by Oneshot mode.", frequency / Packet);
            Console.WriteLine("Module Type? (1) USB-1902   (2) USB-1903   (3) USB-1901: ");

            ConsoleKeyInfo key = Console.ReadKey();

            switch (key.KeyChar)
            {
                case '1':
                    wCardType = 1; //card type, USB-1902
                    break;
                case '2':
                    wCardType = 2; //card type, USB-1903
                    break;
                case '3':
                    wCardType = 3; //card type, USB-1901
                    break;
                default:
                    wCardType = 0;
                    Console.WriteLine("Invalid Module Type !");
                    Environment.Exit(1);
                    break;
            }

            //Check the number of USB-1902 module
            ret = USBDASK.UD_Device_Scan(out DevCount, modules);
            if (ret < 0)
            {
                Console.WriteLine("UD_Device_Scan Error: {0}\r\n", ret);
                Environment.Exit(1);
            }

            // If there are many USB device module. Get the card ID from function UD_Device_Scan()
            wCardNumber = 0xFFFF;
            // DevCount is unsigned, so if the scan reports zero modules, DevCount - 1 promotes to
            // int -1 and the loop body never runs; wCardNumber stays 0xFFFF and the check below
            // exits.
            for (uint i = 0; i <= (DevCount - 1); i++)
            {
                if (modules[i].wModuleType == wCardType)
                {
                    wCardNumber = modules[i].wCardID;
                    break;
                }
            }

            // 0xFFFF is the "not found" marker set before the search, so a module whose type never
            // matched the selection ends the program here.
            if (wCardNumber == 0xFFFF)
            {
                Console.WriteLine("No active USB_190x USB module\r\n");
                Environment.Exit(2);
            }

            //Get the handle by register the specified card 
            ret = USBDASK.UD_Register_Card(wCardType, wCardNumber);
            if (ret < 0)
            {
                Console.WriteLine("UD_Register_Card Error: {0}\r\n", ret);
                Environment.Exit(3);
            }
            else
            {
                // From here on wCardNumber holds the handle returned by registration, not the
                // scanned card ID; every later call must use this handle.
                wCardNumber = (ushort)ret; //Get the handle ID
            }

            //This function performs the necessary configurations for the AI operation.
            ret = USBDASK.UD_AI_1902_Config(wCardNumber, bHighChannel, wGain, dwSyncMode, dwTrigMode, dwTrigValue);
            if (ret < 0)
            {
                Console.WriteLine("UD_AI_1902_Config Error: {0}\r\n", ret);
                USBDASK.UD_Release_Card(wCardNumber);
                Environment.Exit(1);
            }

            //Disable double buffer transfer function.
            ret = USBDASK.UD_AI_AsyncDblBufferMode(wCardNumber, false);
            if (ret < 0)
            {
                Console.WriteLine("UD_AI_AsyncDblBufferMode Error: {0}\r\n", ret);
                USBDASK.UD_Release_Card(wCardNumber);
                Environment.Exit(1);
            }

            ret = USBDASK.UD_AI_1902_CounterInterval(wCardNumber, Packet, TrigCount);
            if (ret < 0)
            {
                Console.WriteLine("UD_AI_1902_CounterInterval Error: {0}\r\n", ret);
                USBDASK.UD_Release_Card(wCardNumber);
                Environment.Exit(1);
            }

            //下方示範用靜態檔案讀取做Infinite AI data 累積, 主程式開啟後會同步開檔, 
            //函式運作中會寫取擷取到的資料, 週期取決於Packet大小
            //按任何鍵結束運作, 並自動關檔.
            ret = USBDASK.UD_AI_ContReadChannelToFile(wCardNumber, 0, 1, FileName, (uint)SampleNumber, 0.0, 2);
            if (ret < 0)
            {
                Console.WriteLine("AI_ContReadMultiChannels Error: {0}\r\n", ret);
                // The card is already registered at this point, so it is released before exiting.
                USBDASK.UD_Release_Card(wCardNumber);
                Environment.Exit(1);
            }

            // Polls until the driver reports the acquisition stopped or a key is pressed; the
            // pressed key is consumed after the loop, so the final ReadKey waits for another.
            do
            {

                ret = USBDASK.UD_AI_AsyncCheck(wCardNumber, out stopped, out wOffset);

                if (ret < 0)
                {
                    Console.WriteLine("UD_AI_AsyncCheck Error: {0}\r\n", ret);
                    // Once the card is registered, every error exit clears the acquisition before
                    // releasing the card.
                    USBDASK.UD_AI_AsyncClear(wCardNumber, out wOffset);
                    USBDASK.UD_Release_Card(wCardNumber);
                    Environment.Exit(1);
                }

                if (stopped == 1)
                {
                    Console.WriteLine("\r\nLast {0} samples had been written to {1}.dat file...\r\n", wOffset, FileName);
                    break;
                }

            } while (!Console.KeyAvailable);
            if (Console.KeyAvailable) Console.ReadKey();

            //用一個函式來結束所有動作, 接在主程式任何一次的函式呼叫後皆可.
            ret = USBDASK.UD_AI_AsyncClear(wCardNumber, out wOffset);
            if (ret < 0)
            {
                Console.WriteLine("AI_AsyncClear Error: {0}\r\n", ret);
                USBDASK.UD_Release_Card(wCardNumber);
                Environment.Exit(1);
            }

            USBDASK.UD_Release_Card(wCardNumber);
            Console.WriteLine("                            Press any key to exit...\r\n");
            Console.ReadKey();
        }
    }
}
