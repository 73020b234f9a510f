/*
 * Main runs one analog-input session from start to finish. It reads a module type from a keypress,
 * scans for devices and takes the first one whose type matches, then registers it. It then
 * configures input, enables double buffering, sets the interval counter and starts a continuous
 * read to file. After that it polls the half-ready state, calling the to-file routine each time a
 * half is ready, until a key is pressed. Every later call needs the card number that registration
 * returns, and each error path after registration releases the card before exiting.
 */
using System;

public delegate void CallbackDelegate();

namespace ai
{
   class Program
   {

      static void Main(string[] args)
      {

         // The channel count: it sizes Channels and Gains and is the number of channels read.
         ushort wNumChans = 1;
         // Used only in the printed rate: 80000000 / 1600 gives 50,000.000 Hz.
         double dTimeBaseHz = 80000000;
         ushort wCardNumber = 0;
         short saRetVal = 0;

         ushort wTotalDevices = 0;
         // 65535 is a sentinel meaning no matching module; it is tested after the search loop.
         ushort wID = 65535;
         // The scan fills this array, and the search reads only its first wTotalDevices entries.
         USBDAQ_DEVICE[] UsbDevice = new USBDAQ_DEVICE[8];

         ushort wMode = 2;
         ushort wDataRange = 48;
         // Both flags are 0, so dwChOption is 0.
         uint dwChOption = (uint)USB_7250_7230_CTR.UD_CTR_Filter_Disable | (uint)USB_7250_7230_CTR.UD_CTR_Polarity_Positive;
         uint dwGateCtrl = 0x0;
         uint dwSyncDelayLoop = 0;

         // The product must stay at or below 65535, or the cast wraps; that holds for up to 40
         // channels (1600 * 41 = 65600).
         ushort wIntervalSampleCount = (ushort)(1600 * wNumChans);
         uint dwAdcTimerPeriod = 1600;
         uint scans_per_request = 20 * 1024;
         ushort[] Channels = new ushort[wNumChans];
         ushort[] Gains = new ushort[wNumChans];

         byte Half_Ready;
         byte Buffer_No;
         uint dwAccessCnt = 0;
         // Toggles between 0 and 1 at each half-ready event to name Buffer0 or Buffer1. Its value
         // after stopping picks the buffer named in the final message.
         uint HalfReady_Flag = 0;

         string szFileName = "ai_data";

         ushort ch = 0;


         // With wNumChans = 1 this runs once, mapping channel 0 with gain 1.
         for (ch = 0; ch <= wNumChans - 1; ch++)
         {
            Channels[ch] = ch;
            Gains[ch] = 1;
         }

         /*---------------------------------------------------------

	           Start if High Speed Analog Input
   
         ----------------------------------------------------------*/

         Console.WriteLine("This sample performs infinite AI acquisition from AI0 and AI1");
         Console.WriteLine("at {0:n3} Hz scan rate by Double buffer mode.", dTimeBaseHz / wIntervalSampleCount);

         Console.WriteLine("Module Type? (1) USB-1902   (2) USB-1903   (3) USB-1901: ");
         ushort wModuleType;
         ConsoleKeyInfo ki = Console.ReadKey();

         switch (ki.KeyChar)
         {
            case '1':
               wModuleType = 1;
               break;
            case '2':
               wModuleType = 2;
               break;
            case '3':
               wModuleType = 3;
               break;
            // The assignment keeps wModuleType definitely assigned, because the compiler does not
            // treat Environment.Exit as ending the path.
            default:
               wModuleType = 0;
               Console.WriteLine("Invalid Module Type !");
               Environment.Exit(1);
               break;
         }

         /*---------------------------------------------------------

						Retrieve device number

         ----------------------------------------------------------*/

         saRetVal = USBDASK.UD_Device_Scan(out wTotalDevices, UsbDevice);
         if (saRetVal < 0)  // Have some error
         {
            Console.WriteLine("UD_Device_Scan Error: {0}\r\n", saRetVal);
            Environment.Exit(1);
         }

         // wTotalDevices - 1 is computed as int, so with 0 devices the test is 0 <= -1 and the
         // loop is skipped rather than wrapping. The break makes the first match win.
         for (ch = 0; ch <= wTotalDevices - 1; ch++)
            if (UsbDevice[ch].wModuleType == wModuleType)
            {
               wID = UsbDevice[ch].wCardID;
               break;
            }

         if (wID == 65535)
         {
            Console.WriteLine("No active USB_190x USB module\r\n");
            Environment.Exit(2);
         }

         /*---------------------------------------------------------

						Register Card

         ----------------------------------------------------------*/

         saRetVal = USBDASK.UD_Register_Card(wModuleType, wID);
         if (saRetVal < 0) /* Register_Card error */
         {
            Console.WriteLine("UD_Register_Card Error: {0}\r\n", saRetVal);
            Environment.Exit(3);
         }

         // A nonnegative result from registration is the card number that every later call uses.
         wCardNumber = (ushort)saRetVal;

         /*---------------------------------------------------------

					Synchronous Analog Input Configure

         ----------------------------------------------------------*/

         saRetVal = USBDASK.UD_AI_1902_Config(wCardNumber, wMode, wDataRange, dwChOption, dwGateCtrl, dwSyncDelayLoop);
         if (saRetVal < 0) // Have some error
         {
            Console.WriteLine("UD_AI_1902_Config Error: {0}\r\n", saRetVal);
            // From here on, each error path releases the registered card before exiting.
            USBDASK.UD_Release_Card(wCardNumber);
            Environment.Exit(1);
         }

         /*---------------------------------------------------------

					Start Double buffer Analog Input

         ----------------------------------------------------------*/

         saRetVal = USBDASK.UD_AI_AsyncDblBufferMode(wCardNumber, true);
         if (saRetVal < 0)  // Have some error
         {
            Console.WriteLine("UD_AI_AsyncDblBufferMode Error: {0}\r\n", saRetVal);
            USBDASK.UD_Release_Card(wCardNumber);
            Environment.Exit(1);
         }

         /*---------------------------------------------------------

            Setting of Interval Sample Counter and single/multi-channel continuous AI scan

         -----------------------------------------------------------*/

         saRetVal = USBDASK.UD_AI_1902_CounterInterval(wCardNumber, wIntervalSampleCount, dwAdcTimerPeriod);
         if (saRetVal < 0) // Have some error
         {
            Console.WriteLine("UD_AI_1902_CounterInterval Error: {0}\r\n", saRetVal);
            USBDASK.UD_Release_Card(wCardNumber);
            Environment.Exit(1);
         }

         saRetVal = USBDASK.UD_AI_ContReadMultiChannelsToFile(wCardNumber, wNumChans, Channels, Gains, szFileName, scans_per_request, 0, 2);
         if (saRetVal < 0) // Have some error
         {
            Console.WriteLine("UD_AI_ContReadMultiChannelsToFile Error: {0}\r\n", saRetVal);
            USBDASK.UD_Release_Card(wCardNumber);
            Environment.Exit(1);
         }

         // The do-while runs at least once and polls without any delay. Console.KeyAvailable does
         // not consume the key.
         do
         {

            // Polling Half ready and Buffer No of buffer mode

            saRetVal = USBDASK.UD_AI_AsyncDblBufferHalfReady(wCardNumber, out Half_Ready, out Buffer_No);
            if (saRetVal < 0)
            {
               Console.WriteLine("AI_AsyncDblBufferHalfReady Error: {0}\r\n", saRetVal);
               // The async operation is cleared before the card is released.
               USBDASK.UD_AI_AsyncClear(wCardNumber, out dwAccessCnt);
               USBDASK.UD_Release_Card(wCardNumber);
               Environment.Exit(1);
            }

            // Data(samples "scans_per_request") had been written to *.dat file.
            // You should process these samples to replace it.

            if (Half_Ready == 1)
            {
               // Both branches make the same call; only the printed buffer label and the new flag
               // value differ.
               if (HalfReady_Flag == 0)
               {
                  Console.WriteLine("\r\nBuffer0 Half Ready...\r\n");
                  Console.WriteLine("Write {0} samples of Buffer0 to {1}.dat file...\r\n", scans_per_request, szFileName);
                  Console.WriteLine("                            Press any key to stop...\r\n");
                  saRetVal = USBDASK.UD_AI_AsyncDblBufferToFile(wCardNumber);
                  HalfReady_Flag = 1;
               }
               else
               {
                  Console.WriteLine("\r\nBuffer1 Half Ready...\r\n");
                  Console.WriteLine("Write {0} samples of Buffer1 to {1}.dat file...\r\n", scans_per_request, szFileName);
                  Console.WriteLine("                            Press any key to stop...\r\n");
                  saRetVal = USBDASK.UD_AI_AsyncDblBufferToFile(wCardNumber);
                  HalfReady_Flag = 0;
               }
               // Checks the result of whichever branch ran above.
               if (saRetVal < 0)
               {
                  Console.WriteLine("AI_AsyncDblBufferToFile Error: {0}\r\n", saRetVal);
                  USBDASK.UD_AI_AsyncClear(wCardNumber, out dwAccessCnt);
                  USBDASK.UD_Release_Card(wCardNumber);
                  Environment.Exit(1);
               }
            }


         } while (!Console.KeyAvailable);

         // Consumes the key that ended polling, so the final ReadKey waits for a new press.
         Console.ReadKey();

         /*---------------------------------------------------------------

	          Stop Analog Input

         ---------------------------------------------------------------*/

         saRetVal = USBDASK.UD_AI_AsyncClear(wCardNumber, out dwAccessCnt);
         if (saRetVal < 0)
         {
            Console.WriteLine("AI_AsyncClear Error: {0}\r\n", saRetVal);
            USBDASK.UD_Release_Card(wCardNumber);
            Environment.Exit(1);
         }


         // When Buffer1 was written last, or no half was ever ready, the flag is 0. The remaining
         // dwAccessCnt samples are then reported under Buffer0, the next buffer in turn.
         if (HalfReady_Flag == 0)
         {
            Console.WriteLine("\r\nLast {0} samples of Buffer0 had been written to {1}.dat file...\r\n", dwAccessCnt, szFileName);
         }
         else
         {
            Console.WriteLine("\r\nLast {0} samples of Buffer1 had been written to {1}.dat file...\r\n", dwAccessCnt, szFileName);
         }

         /*---------------------------------------------------------

						Release Card

         ----------------------------------------------------------*/

         USBDASK.UD_Release_Card(wCardNumber);

         Console.WriteLine("                            Press any key to exit...\r\n");
         // Holds the console open until a key is pressed.
         Console.ReadKey();
      }
   }
}
