using System;
using System.Windows.Forms;

namespace EcatMpuUpDate
{
	static class Program
	{
		/// <summary>
		/// EcatMpuUpDate [mode]: runs the update in Form1 and ends with its result (upData_ret).
		/// </summary>
		[STAThread]
		static int Main( string[] args )
		{
			uint mode = 1;
			if( args.Length > 0 ){
				uint.TryParse( args[0], out mode );
			}
			Module1.UpdateForm = new Form1( mode );
			Application.Run( Module1.UpdateForm );
			return( Module1.UpdateForm.upData_ret );
		}
	}
}
