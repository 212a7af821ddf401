using System;

namespace EcatMpuUpDate
{
	public partial class Form1
	{
		/// <summary>
		/// 下位更新処理 (FH): the update over the boot-loader link, then the form closes.
		/// </summary>
		public int API_MPU_EcatUpDate_FH()
		{
			upData_ret = Module1.MPU_EcatUpDate_FHV();
			if( upData_ret == 0 ){
				API_ProductInfo_UpDate( 1 );
			}
			Close();
			return( upData_ret );
		}

		/// <summary>
		/// Records the update result (1 updated, 0 failed) in the board's status block.
		/// </summary>
		public void API_ProductInfo_UpDate( int type )
		{
			Module1.WriteDwordData( (ushort)0, (byte)2, 0x1100C, (uint)type );
		}

		/// <summary>
		/// LINK 処理: sends the boot loader's link request 0x7F and waits for its ACK 0x79.
		/// 0 linked, -1 send failed or closed, -2 no answer, -3 refused (NACK).
		/// </summary>
		unsafe public int BotLdrCtrl_LinkUsart()
		{
			byte request = 0x7F;
			byte reply = 0;
			if( MpuComCtrl_SendData( &request, 1, 100 ) != 0 ){
				return( -1 );
			}
			int ret = MpuComCtrl_ReceiveData( &reply, 1, Module1.TimeoutCount );
			if( ret != 0 ){
				return( ret );
			}
			return( reply == 0x79 ? 0 : -3 );
		}

		/// <summary>
		/// What stands for a serial port ("COM1") or a drive ("E:/") on this machine: the value of
		/// the environment variable named (FZ_COM1, FZ_COM2, FZ_DRIVE_E); the name where it is unset.
		/// </summary>
		static string LocalName( string name, string variable )
		{
			string local = Environment.GetEnvironmentVariable( variable );
			return( string.IsNullOrEmpty( local ) ? name : local );
		}
	}
}
