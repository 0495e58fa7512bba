// Stands in for the third-party NorvoZo text control's companion types (the enumerations, page margins and
// hypertext link event data that TextControl takes and gives), with only the members the program uses.
using System;
using System.Windows.Forms;

namespace NorvoZo
{
	// StreamType and BorderStyle take RichTextBox's values, so they pass straight on to it.
	public enum StreamType
	{
		RichTextFormat = (int)RichTextBoxStreamType.RichText
	}

	public enum ViewMode
	{
		PageView
	}

	public enum BorderStyle
	{
		FixedSingle = (int)System.Windows.Forms.BorderStyle.FixedSingle
	}

	// 0, a new control's mode, leaves the document editable.
	public enum EditMode
	{
		ReadOnly = 1
	}

	// No member is used: frmMain.PlacardText.vb imports the type.
	public enum SaveFormat
	{
	}

	/// <summary>
	/// Page margins in hundredths of an inch, as System.Drawing.Printing.Margins.
	/// </summary>
	public class PageMargins
	{
		public PageMargins(int left, int right, int top, int bottom)
		{
			Left = left;
			Right = right;
			Top = top;
			Bottom = bottom;
		}

		public int Left { get; set; }

		public int Right { get; set; }

		public int Top { get; set; }

		public int Bottom { get; set; }
	}

	public class HypertextLink
	{
		public HypertextLink(string target)
		{
			Target = target;
		}

		public string Target { get; }
	}

	public class HypertextLinkEventArgs : EventArgs
	{
		public HypertextLinkEventArgs(HypertextLink hypertextLink)
		{
			HypertextLink = hypertextLink;
		}

		public HypertextLink HypertextLink { get; }
	}
}
