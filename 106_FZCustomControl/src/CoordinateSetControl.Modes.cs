namespace FZ_CustomControl
{
	public partial class CoordinateSetControl
	{
		/// <summary>The unit data of the calibration check (1: output after calibration).</summary>
		public string DataIdentCalibrationMode { get { return chkCalibration.DataIdent; } set { chkCalibration.DataIdent = value; } }

		/// <summary>The unit data of the scroll check (1: output after scroll correction).</summary>
		public string DataIdentPositionMode { get { return chkScroll.DataIdent; } set { chkScroll.DataIdent = value; } }

		/// <summary>The designer's start values of the two checks and of the coordinate kind.</summary>
		public short CalibrationMode { get; set; }
		public short ScrollMode { get; set; }
		public short CoordinateData { get; set; }
	}
}
