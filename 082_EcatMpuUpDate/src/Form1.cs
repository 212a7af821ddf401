/*
 * Runs a firmware update for a second processor from a Windows Forms window. The constructor
 * stores the update mode and model code, and the Shown event uses both to pick the update routine.
 * Update progress and errors are signalled through LED calls and dword writes via Module1; a
 * failed update ends in an endless error loop instead of returning. Serial helpers open a
 * model-specific COM port and send, receive or flush bytes. The BotLdrCtrl methods build a link on
 * these helpers, recorded in Module1.LinkState, which must be 1 before flash info is given and is
 * set back to 0 by BotLdrCtrl_End.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

/***************
 * File Upload *
 ***************/
using System.IO.Ports;
using System.IO;
using EcatDeviceInfo;
using System.Text;

/**********************
 * Program Upload Code *
 **********************/
namespace EcatMpuUpDate
{
	/// <summary>
	/// Form1 の概要の説明です。
	/// </summary>
	public partial class Form1 : System.Windows.Forms.Form
	{
		public System.IO.Ports.SerialPort serialPort1;
		private System.Windows.Forms.TextBox textBox_ArmUpdateRes;
		private System.Windows.Forms.ProgressBar progressBar_MpuUpdate;
		private System.ComponentModel.IContainer components;

		public	Form1( uint mode )
		{
			//
			// Windows フォーム デザイナ サポートに必要です。
			//
			InitializeComponent();
			// Mode 0 makes the window fully transparent and mode 3 nearly so (20% opacity); any
			// other mode leaves it opaque.
			updateMode = mode;
			if( updateMode == 0u ){
				Opacity = (double)0;
			}
			if( updateMode == 3u ){
				Opacity = 0.2;
			}
			// The model code is read once here; MpuComCtrl_SetEnable and Form1_Shown both rely on
			// this cached value.
			modelCode = API_MPU_GetModelCode();
			// Starts as 1, a non-zero value, so that Form1_Shown treats the update as not
			// succeeded unless API_MPU_EcatUpDate_FHV stores a result of 0.
			upData_ret = 1;
		}
/*********************** 2023/06/05 Add Start *******************************************/
		public uint						updateMode;
		/// <summary>
		/// Set once by the constructor; 0 and 8 are the only values MpuComCtrl_SetEnable accepts.
		/// </summary>
		public int						modelCode;
		public int						upData_ret;
		public int	MPU_ModeChg( ushort mode )
		{
			// モードチェンジを押下してMPUがBoot起動
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x2100, 0x00000000 );
			// MPU用共有メモリ領域
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x0040, mode );		//モード
			// The writes run in a fixed order: 0x2100 is cleared first and gets its final value
			// only at the end, after the shared area has been filled.
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x0060, 0x0000AA02 );	//Boot起動
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x0064, 0x00000000 );

			//	Status情報初期化
			if( Module1.ReadDwordData( (ushort)0,(byte)2,0x11000 ) != 0x00000001 ) {
				// The status block is filled only when 0x11000 does not already read 1, so a
				// second call leaves an existing status untouched.
				Module1.WriteDwordData( (ushort)0, (byte)2,  0x11000, 0x00000001 );
				Module1.WriteDwordData( (ushort)0, (byte)2,  0x11004, (uint)0x000000FF );
				Module1.WriteDwordData( (ushort)0, (byte)2,  0x11008, 0x00000020 );
				Module1.WriteDwordData( (ushort)0, (byte)2,  0x1100C, 0x00000000 );
				Module1.WriteDwordData( (ushort)0, (byte)2,  0x11010, 10000 );
			}

			// A 50 ms pause separates the setup writes from the final notify writes below.
			System.Threading.Thread.Sleep( 50 );
			// MPU初期化とMPU更新モードを通知
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x2000, 0 );
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x2100, 0x00000011 );

			return(0);
		}
/************************ 2023/06/05 Add End ********************************************/
		/// <summary>
		/// T9機種用下位更新処理
		/// </summary>
		/// <returns>実行結果</returns>
		public  int  API_MPU_EcatUpDate_FHV()
		{
			// The register is set to 4 here and back to 0 at the end, bracketing the update.
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x5094, (uint)  4 );
			Module1.LedControl( 1, -64536 );
			int ret = Module1.MPU_EcatUpDate_FHV();
			// API_MPU_ErrProc never returns, so after a negative result the cleanup, Close and
			// return below are never reached.
			if( ret < 0 ) {
				API_MPU_ErrProc( 1 );
			}
			if( ret == 0 ) {
				// Product info is written only on an exact 0; a positive result skips it but still
				// runs the cleanup.
				API_ProductInfo_UpDate( 1 );
			}
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x5094, (uint)  0 );
			Module1.LedControl( 1, -65536 );
			Close();
			return(ret);
		}
		/// <summary>
		/// 下位通信ライブラリ初期化処理
		/// </summary>
		/// <returns></returns>
		public int	BotLdrCtrl_Initial()
		{
			int		retorCode = 0;

			//	下位通信ライブラリ初期化
			uint waitTime = 95;
			if( waitTime >= 1000 ){
				Module1.TimeoutCount = (waitTime + 999) / 1000;
			}else{
				Module1.TimeoutCount = 1;
			}
			Module1.TimeoutCount = 100;

			//	UART( RS232C 初期化）
			//計画のため通信速度デフォルト値のみ
			MpuComCtrl_SetEnable( 115200 );

			//Mpu_Reset
			Module1.MPU_BootReset();

			// Makes up to 100 link attempts. Each clears the receive buffer first so stale bytes
			// cannot be read as a link reply; the first success sets LinkState to 1.
			for( int i = 0; i < 100; i++ ){
				this.MpuComCtrl_RxClear();

				//	LINK 処理
				retorCode = BotLdrCtrl_LinkUsart();
				if( retorCode == 0 ){
					Module1.LinkState = 1;
					break;
				}
			}

			//下位通信ライブラリ（LINK失敗）
			if( retorCode != 0 ){
				// After 100 failures the processor is reset. The last attempt's error code is
				// returned and LinkState is left as it was.
				Module1.MPU_Reset();
			}

			return( retorCode );
		}
		/// <summary>
		/// 下位通信ライブラリ終了処理
		/// </summary>
		public void BotLdrCtrl_End()
		{
			// Does nothing unless a link was made, so calling it twice or after a failed link is
			// harmless.
			if( Module1.LinkState == 1 ){

				this.MpuComCtrl_SetDisable();

				//	リセットしてブートシンド状態からポートを解放する。
				Module1.MPU_Reset();

				Module1.LinkState = 0;	//未初期化状態に戻す。
			}
		}
		/// <summary>
		/// Flash情報取得
		/// </summary>
		/// <param name="flashTopAddr"></param>
		/// <param name="flashSize"></param>
		/// <returns></returns>
		unsafe public int BotLdrCtrl_GetFlashInfo(uint *flashTopAddr, uint *flashSize)
		{
			int		retorCode;

			// The output pointers are written only on success; on -1 the caller's values stay as
			// they were.
			if( Module1.LinkState != 1 ){
				retorCode = -1;
			}else{
				//	基板 Flash サイズ取得
				*flashTopAddr = 0x08000000;		//Top_Address
				*flashSize    = 0x00040000;		//Size (0x40000 = 256kByte)

				retorCode = 0;
			}

			return( retorCode );
		}

		/// <summary>
		/// type 型番
		/// 0 => T30
		/// 8 => T9
		/// </summary>
		public int API_MPU_GetModelCode()
		{
			int code = EcatDeviceInfo.ModelInfo.GetModelCode();
			return(code);
		}

		/// <summary>
		/// ポートを開いて通信をする
		/// </summary>
		public int	MpuComCtrl_SetEnable( uint baudRate )
		{
			int		retorCode = 0;

			// ポートが閉じているか確認
			if( serialPort1.IsOpen == true ){
				serialPort1.Close();
			}

			switch( this.modelCode ){
				case( 0 ):	//Ver2
					serialPort1.PortName = LocalName( "COM2", "FZ_COM2" );
					break;
				case( 8 ):	//T9
					serialPort1.PortName = LocalName( "COM1", "FZ_COM1" );
					break;
				// An unknown model returns -1 with the port left closed.
				default:
					return(-1);
			}

			serialPort1.BaudRate = (int)baudRate;

			// 9600 baud uses no parity and every other rate uses even parity. BotLdrCtrl_Initial
			// passes 115200, which gives 8 data bits, even parity and 1 stop bit.
			if( baudRate == 9600 )
			{
				serialPort1.Parity = Parity.None;
			}else{
				serialPort1.Parity = Parity.Even;
			}

			serialPort1.DataBits = (int)8;
			serialPort1.StopBits = StopBits.One;

			serialPort1.Open();

			return( retorCode );
		}

		/// <summary>
		/// ポートを閉じる
		/// </summary>
		public int	MpuComCtrl_SetDisable()
		{
			int		retorCode = 0;

			//	UART 解放
			serialPort1.Close();
			return( retorCode );
		}

		/// <summary>
		/// 送信処理
		/// </summary>
		unsafe public int	MpuComCtrl_SendData( byte* ptrTxData, uint txSize, uint timeOut )
		{
			int		retorCode;
			byte[] sendByteData = new byte[ txSize ];

			int i;
			for( i = 0; i < txSize; i++ )
			{
				sendByteData[ i ] = (byte)*(ptrTxData + i);
			}

			// timeOut is in milliseconds, as SerialPort.WriteTimeout expects.
			serialPort1.WriteTimeout = (int)timeOut;

			try{
				serialPort1.Write( sendByteData, 0, (int)txSize );
				retorCode = 0;
			}
			catch( System.TimeoutException ){
				retorCode = -1;
			}
			catch( System.InvalidOperationException ){
				retorCode = -1;
			}

			return( retorCode );
		}
		/// <summary>
		/// 受信処理
		/// </summary>
		unsafe public int	MpuComCtrl_ReceiveData( byte* ptrRxData, uint rxSize, uint timeOut )
		{
			serialPort1.ReadTimeout = (int)timeOut;
			// Reads one byte at a time. On a timeout (-2) or a closed port (-1) the bytes already
			// stored stay in the buffer. An rxSize of 0 returns 0 at once.
			for( int i = 0; i < rxSize; i++ )
			{
				try
				{
					*ptrRxData = (byte)serialPort1.ReadByte();
				}
				catch (System.TimeoutException)
				{
					return (-2);
				}
				catch (System.InvalidOperationException)
				{
					return (-1);
				}
				ptrRxData++;
			}
			return( 0 );
		}
		/// <summary>
		/// 受信バッファクリア
		/// </summary>
		public int	MpuComCtrl_RxClear()
		{
			int		retorCode = 0;

			serialPort1.DiscardInBuffer();

			return( retorCode );
		}


		public void  ErrorFileWrite( string strData )
		{
			StreamWriter sw = null;
			// Appends to the error file in Shift-JIS encoding, prefixing each entry with the local
			// date and time.
			sw = new StreamWriter( LocalName( "E:/", "FZ_DRIVE_E" ) + "ErrorOut.txt", true, Encoding.GetEncoding( "shift-jis" ) );

			if( sw != null )
			{
				DateTime dt = DateTime.Now;

				sw.Write( dt + " : " + strData );
				sw.Flush();      //ファイルバッファ出力
				sw.WriteLine();
				sw.Close();      //ファイル閉じる
			}
		}


		//	エラー LED 点滅
		public void API_MPU_ErrProc(int type)
		{
			//100ms点滅
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x5094, (uint)0 );
			Module1.LedControl( 1, -65536 );
			System.Threading.Thread.Sleep( 100 );
			Module1.WriteDwordData( (ushort)0, (byte)2,  0x5094, (uint)1 );
			Module1.LedControl( 3, -64536 );

			// Never returns. The loop keeps pumping window messages so the form stays responsive
			// while the error LED state stays in place.
			while( true ){
				System.Threading.Thread.Sleep( 10 );	//10ms Sleep
				Application.DoEvents();
			}
		}
		#region Windows フォーム デザイナ

		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				try
				{
					if( this.components != null )
					{
						this.components.Dispose();
					}
				}
				finally
				{
					base.Dispose( true );
				}
			}
			else
			{
				base.Dispose( false );
			}
		}
		/// <summary>
		/// デザイナ サポートに必要なメソッドです。このメソッドの 
		/// 内容をコード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.serialPort1 = new System.IO.Ports.SerialPort(this.components);
			this.textBox_ArmUpdateRes = new System.Windows.Forms.TextBox();
			this.progressBar_MpuUpdate = new System.Windows.Forms.ProgressBar();
			this.SuspendLayout();
			// 
			// serialPort1
			// 
			this.serialPort1.ReadTimeout = 2000;
			this.serialPort1.WriteTimeout = 2000;
			this.serialPort1.ErrorReceived += new System.IO.Ports.SerialErrorReceivedEventHandler(this.serialPort1_ErrorReceived);
			// 
			// textBox_ArmUpdateRes
			// 
			this.textBox_ArmUpdateRes.Location = new System.Drawing.Point(24, 16);
			this.textBox_ArmUpdateRes.Name = "textBox_ArmUpdateRes";
			this.textBox_ArmUpdateRes.Size = new System.Drawing.Size(360, 19);
			this.textBox_ArmUpdateRes.TabIndex = 0;
			// 
			// progressBar_MpuUpdate
			// 
			this.progressBar_MpuUpdate.Location = new System.Drawing.Point(24, 48);
			this.progressBar_MpuUpdate.Name = "progressBar_MpuUpdate";
			this.progressBar_MpuUpdate.Size = new System.Drawing.Size(360, 24);
			this.progressBar_MpuUpdate.TabIndex = 1;
			// 
			// Form1
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(401, 87);
			this.Controls.Add(this.progressBar_MpuUpdate);
			this.Controls.Add(this.textBox_ArmUpdateRes);
			this.Cursor = System.Windows.Forms.Cursors.AppStarting;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "Form1";
			this.Text = "EcatMpuUpDate Ver.1.06";
			this.Load += new System.EventHandler(this.Form1_Load);
			this.Shown += new System.EventHandler(this.Form1_Shown);
			this.ResumeLayout(false);
			this.PerformLayout();

		}
		#endregion
		private void Form1_Load(object sender, System.EventArgs e)
		{
		}

		private void Form1_Shown(object sender, System.EventArgs e)
		{
/**************************** 2023/06/05 Add Start ******************************************/
			if( modelCode == 8 ){	// T9か。
				/**********************
				 * Program Upload Code
				 **********************/
				if( updateMode == 2u ){
					// Model 8 with mode 2 uses API_MPU_EcatUpDate_FH, and so do all other models;
					// only API_MPU_EcatUpDate_FHV stores its result in upData_ret.
					this.API_MPU_EcatUpDate_FH();
				}else{
					upData_ret = this.API_MPU_EcatUpDate_FHV();
				}
			}else{
				this.API_MPU_EcatUpDate_FH();
			}
/**************************** 2023/06/05 Add End ******************************************/
/**************************** 2023/06/14 Add Start *****************************************/
			if( updateMode == 0u && modelCode == 8 && upData_ret != 0 ){
				this.API_ProductInfo_UpDate( 0 );
			}
/**************************** 2023/06/14 Add End *******************************************/
		}
		private void serialPort1_ErrorReceived(object sender, System.IO.Ports.SerialErrorReceivedEventArgs e)
		{
		}
	}
}
