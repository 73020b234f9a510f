/*
 * Declares a parameterless callback type and the entry point, which registers the first USB-7230
 * the scan reports, runs MainDlg and then releases the card.
 */
namespace UD7230
{
    using System.Windows.Forms;
    using _2401Poll;

    public delegate void COSCallbackDelegate();

    static class Program
    {
        /// <summary>
        /// Registers the first USB-7230 (module type 6) that the scan finds and runs the panel on it.
        /// </summary>
        [System.STAThread]
        static void Main()
        {
            USBDAQ_DEVICE[] AvailModules = new USBDAQ_DEVICE[8];
            ushort ModuleNum;
            short card = -1;
            Module1.UD_Device_Scan(out ModuleNum, AvailModules);
            // The card < 0 test stops the loop at the first type-6 module that registers; a
            // refused registration leaves card negative, so the search goes on.
            for (int i = 0; i < ModuleNum && card < 0; i++)
                if (AvailModules[i].wModuleType == 6)
                    card = Module1.UD_Register_Card(6, AvailModules[i].wCardID);
            if (card < 0)
            {
                MessageBox.Show("No USB-7230 module found", "UD7230");
                return;
            }
            Module1.hCard = (ushort)card;
            Application.Run(new MainDlg());
            Module1.UD_Release_Card(Module1.hCard);
        }
    }
}
