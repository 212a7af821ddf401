using System;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// ソフトキーボード入力: a text typed in or entered on the Keyboard dialog (titled Caption). A
	/// text shorter than MinLength, or one that is no file name where ForFileName is set, is refused.
	/// </summary>
	public class SoftKeyboard2 : TextButtonBox
	{
		private string caption = "";
		private string textIdentCaption = "";
		private int minLength = 0;

		public bool ForFileName;
		public bool JapaneseEnabled;

		public string TextString
		{
			get { return TextValue; }
			set { TextValue = value; }
		}

		public string Caption
		{
			get { return caption; }
			set { caption = value ?? ""; }
		}

		/// <summary>The key of Caption in the opening form's table.</summary>
		public string TextIdentCaption
		{
			get { return textIdentCaption; }
			set
			{
				textIdentCaption = value ?? "";
				string text = GetFormText(this, textIdentCaption);
				if (text.Length > 0)
					caption = text;
			}
		}

		public int MaxLength { get { return textValue.MaxLength; } set { textValue.MaxLength = value; } }
		public int MinLength { get { return minLength; } set { minLength = value; } }
		public bool MultiLine { get { return textValue.Multiline; } set { textValue.Multiline = value; } }
		public bool ReadOnly { get { return textValue.ReadOnly; } set { textValue.ReadOnly = value; btnSelect.Enabled = !value; } }
		public bool WordWrap { get { return textValue.WordWrap; } set { textValue.WordWrap = value; } }
		public ScrollBars ScrollBars { get { return textValue.ScrollBars; } set { textValue.ScrollBars = value; } }
		public char PasswordChar { get { return textValue.PasswordChar; } set { textValue.PasswordChar = value; } }

		protected override bool Accept(string text)
		{
			if (text.Length < minLength)
				return false;
			if (textValue.MaxLength > 0 && text.Length > textValue.MaxLength)
				return false;
			if (ForFileName && text.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 || ForFileName && text.IndexOfAny(new char[] { '\\', '/', ':', '*', '?', '"', '<', '>', '|' }) >= 0)
				return false;
			return true;
		}

		protected override string Select(string current)
		{
			using (Keyboard kbd = new Keyboard())
			{
				kbd.Text = caption;
				kbd.TextString = current;
				kbd.MaxLength = textValue.MaxLength;
				kbd.MultiLine = textValue.Multiline;
				kbd.PasswordChar = textValue.PasswordChar;
				Form parent = this.FindForm();
				if (ControlBase._ShowDialog(kbd, parent, parent != null && parent.TopMost) != DialogResult.OK)
					return null;
				return kbd.TextString;
			}
		}
	}
}
