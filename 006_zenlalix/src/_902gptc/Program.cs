/*
 * Asks for a card type and ID in DialogCard, then runs Form1 with them; cancelling ends the
 * program.
 */
using System;
using System.Windows.Forms;

namespace _902gptc
{
	static class Program
	{
		[STAThread]
		static void Main()
		{
			_1902Poll.DialogCard dlg = new _1902Poll.DialogCard();
			if( dlg.ShowDialog() != DialogResult.OK )
				return;
			Form1 form = new Form1();
			form.SetModuleType( dlg.GetCardType() );
			form.SetModuleID( dlg.GetCardID() );
			Application.Run( form );
		}
	}
}
