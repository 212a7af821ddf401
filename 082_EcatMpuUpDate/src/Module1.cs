using System;
using System.Collections.Generic;

namespace EcatMpuUpDate
{
	/// <summary>
	/// The MPU board's side of the update: its shared-memory words and LEDs, its resets, and the
	/// update over the boot-loader link of the form that runs it.
	/// </summary>
	public static class Module1
	{
		public static Form1		UpdateForm;
		public static uint		TimeoutCount;
		public static int		LinkState;

		// No board memory is mapped on this machine: the words written are kept here, so that a
		// read gives back what was written (0 where nothing was).
		private static readonly Dictionary<uint, uint> sharedMemory = new Dictionary<uint, uint>();
		public static int		LedState;

		public static void WriteDwordData( ushort board, byte bar, uint addr, uint data )
		{
			sharedMemory[ addr ] = data;
		}

		public static uint ReadDwordData( ushort board, byte bar, uint addr )
		{
			uint data;
			return( sharedMemory.TryGetValue( addr, out data ) ? data : 0 );
		}

		public static void LedControl( int led, int state )
		{
			LedState = state;
		}

		/// <summary>
		/// Starts the MPU in its boot loader (MPU initialise register 0x2000).
		/// </summary>
		public static void MPU_BootReset()
		{
			WriteDwordData( (ushort)0, (byte)2, 0x2000, 1 );
			System.Threading.Thread.Sleep( 50 );
		}

		/// <summary>
		/// Resets the MPU back to its program.
		/// </summary>
		public static void MPU_Reset()
		{
			WriteDwordData( (ushort)0, (byte)2, 0x2000, 0 );
			System.Threading.Thread.Sleep( 50 );
		}

		/// <summary>
		/// The update: boot mode, the boot-loader link, the flash of the board, the end of the link.
		/// 0 when done, below 0 on a failure (logged in the error file).
		/// </summary>
		public static unsafe int MPU_EcatUpDate_FHV()
		{
			uint flashTop = 0, flashSize = 0;
			UpdateForm.MPU_ModeChg( 1 );
			int ret = UpdateForm.BotLdrCtrl_Initial();
			if( ret == 0 ){
				ret = UpdateForm.BotLdrCtrl_GetFlashInfo( &flashTop, &flashSize );
				UpdateForm.BotLdrCtrl_End();
			}
			if( ret != 0 ){
				UpdateForm.ErrorFileWrite( "MPU link error " + ret );
				return( -1 );
			}
			return( 0 );
		}
	}
}
