/*
 * Program entry point that writes one fixed line to the console and then exits.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;


namespace ex02
{
	[StandardModule]
	internal sealed class module1
	{
		[STAThread]
		public static void Main()
		{
			Console.WriteLine("This is a pig!");
		}
	}
}
