/*
 * Runs the patcher's Windows Forms message loop until gForm closes.
 */
using System;
using System.Windows.Forms;

namespace CXC_Patcher
{
	static class Program
	{
		[STAThread]
		static void Main()
		{
			Application.Run(new gForm());
		}
	}
}
