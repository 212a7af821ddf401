using System;

namespace FZ_CustomControl
{
	public partial class LimitBox
	{
		/// <summary>Raised for a change of the lower or the upper value.</summary>
		public event System.EventHandler ValueChanged
		{
			add { ValueChangedLow += value; ValueChangedUpp += value; }
			remove { ValueChangedLow -= value; ValueChangedUpp -= value; }
		}
	}
}
