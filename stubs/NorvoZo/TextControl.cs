// Stands in for the third-party NorvoZo text control (TextControl): built on RichTextBox, with only the
// members the program uses.
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace NorvoZo
{
	public class TextControl : RichTextBox
	{
		private bool allowUndo = true;
		private EditMode editMode;
		private ViewMode viewMode;
		private PageMargins pageMargins = new PageMargins(0, 0, 0, 0);
		private string printText;
		private int printedChars;

		/// <summary>
		/// Raised when a link in the document is clicked; the link's target is the clicked URL text.
		/// </summary>
		public event EventHandler<HypertextLinkEventArgs> HypertextLinkClicked;

		public bool AllowUndo
		{
			get { return allowUndo; }
			set { allowUndo = value; }
		}

		public new BorderStyle BorderStyle
		{
			get { return (BorderStyle)base.BorderStyle; }
			set { base.BorderStyle = (System.Windows.Forms.BorderStyle)value; }
		}

		/// <summary>
		/// ReadOnly keeps the page white, where a read-only RichTextBox would turn grey.
		/// </summary>
		public EditMode EditMode
		{
			get { return editMode; }
			set
			{
				editMode = value;
				ReadOnly = value == EditMode.ReadOnly;
				BackColor = SystemColors.Window;
			}
		}

		/// <summary>
		/// Kept as set: a RichTextBox shows the document in one flowing view.
		/// </summary>
		public ViewMode ViewMode
		{
			get { return viewMode; }
			set { viewMode = value; }
		}

		/// <summary>
		/// Page margins in hundredths of an inch, used by Print.
		/// </summary>
		public PageMargins PageMargins
		{
			get { return pageMargins; }
			set { pageMargins = value; }
		}

		/// <summary>
		/// The document's lines; an empty document still has its one empty line.
		/// </summary>
		public new string[] Lines
		{
			get { return TextLength == 0 ? new[] { "" } : base.Lines; }
		}

		public void Load(string path, StreamType streamType)
		{
			LoadFile(path, (RichTextBoxStreamType)streamType);
		}

		/// <summary>
		/// Prints the document's text through the given PrintDocument, page after page within the page
		/// margins. The control stays hooked to the document, so a later preview of it shows the same pages.
		/// </summary>
		public void Print(PrintDocument document)
		{
			document.BeginPrint -= BeginPrintDocument;
			document.BeginPrint += BeginPrintDocument;
			document.PrintPage -= PrintDocumentPage;
			document.PrintPage += PrintDocumentPage;
			document.Print();
		}

		private void BeginPrintDocument(object sender, PrintEventArgs e)
		{
			printText = Text.TrimEnd();
			printedChars = 0;
		}

		private void PrintDocumentPage(object sender, PrintPageEventArgs e)
		{
			Rectangle page = e.PageBounds;
			RectangleF area = RectangleF.FromLTRB(page.Left + pageMargins.Left, page.Top + pageMargins.Top,
				page.Right - pageMargins.Right, page.Bottom - pageMargins.Bottom);
			string rest = printText.Substring(printedChars);
			int chars, lines;
			using (StringFormat format = new StringFormat(StringFormatFlags.LineLimit))
			{
				e.Graphics.MeasureString(rest, Font, area.Size, format, out chars, out lines);
				e.Graphics.DrawString(rest.Substring(0, chars), Font, Brushes.Black, area, format);
			}
			printedChars += chars;
			e.HasMorePages = printedChars < printText.Length;
		}

		protected override void OnLinkClicked(LinkClickedEventArgs e)
		{
			base.OnLinkClicked(e);
			HypertextLinkClicked?.Invoke(this, new HypertextLinkEventArgs(new HypertextLink(e.LinkText)));
		}

		protected override void OnTextChanged(EventArgs e)
		{
			if (!allowUndo)
			{
				ClearUndo();
			}
			base.OnTextChanged(e);
		}
	}
}
