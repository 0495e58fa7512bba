// Stands in for the NorvoZo control's native engine: the entry points that ImageControl and NativeHandle
// call, and the Windows types they take. No native code: the control's window is a Windows Forms
// PictureBox, and the import and export filters are the image formats GDI+ decodes and encodes.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Linq;
using System.Runtime.InteropServices;
using System.Windows.Forms;

/// <summary>
/// A window; only its address, the window handle, is used.
/// </summary>
public struct HWND
{
}

public struct RECT
{
	public int left;
	public int top;
	public int right;
	public int bottom;
}

/// <summary>
/// The file a control opens: szPathName, a null-terminated ANSI path.
/// </summary>
public unsafe struct _OFSTRUCT
{
	public byte cBytes;
	public byte fFixedDisk;
	public ushort nErrCode;
	public ushort Reserved1;
	public ushort Reserved2;
	public fixed sbyte szPathName[128];
}

internal static unsafe class Module1
{
	// Windows error codes, as GetErrorCode reports them.
	private const int ErrorFileNotFound = 2;
	private const int ErrorInvalidWindowHandle = 1400;

	private static int errorCode;
	private static IntPtr importFilters;
	private static IntPtr exportFilters;

	/// <summary>
	/// Creates the control's window in the parent window, at the given rectangle, with the given id as its
	/// name, showing the image in the file lpExParams names (when given). Returns null, and sets the
	/// error code, when the parent is no window or the image does not load.
	/// </summary>
	internal static HWND* CreateControl(HWND* hWndParent, uint uiId, RECT* lprWnd, _OFSTRUCT* lpExParams)
	{
		Control parent = Control.FromHandle((IntPtr)hWndParent);
		if (parent == null)
		{
			errorCode = ErrorInvalidWindowHandle;
			return null;
		}
		PictureBox box = new PictureBox();
		box.Name = uiId.ToString();
		box.Bounds = Rectangle.FromLTRB(lprWnd->left, lprWnd->top, lprWnd->right, lprWnd->bottom);
		if (lpExParams != null)
		{
			try
			{
				box.Image = Image.FromFile(new string(lpExParams->szPathName));
			}
			catch (Exception)
			{
				box.Dispose();
				errorCode = ErrorFileNotFound;
				return null;
			}
		}
		parent.Controls.Add(box);
		errorCode = 0;
		return (HWND*)box.Handle;
	}

	/// <summary>
	/// Releases the filter lists handed out; returns how many it released.
	/// </summary>
	internal static int FreeAllLibraries()
	{
		int freed = 0;
		foreach (IntPtr filters in new[] { importFilters, exportFilters })
		{
			if (filters != IntPtr.Zero)
			{
				Marshal.FreeHGlobal(filters);
				freed++;
			}
		}
		importFilters = IntPtr.Zero;
		exportFilters = IntPtr.Zero;
		return freed;
	}

	internal static int GetErrorCode()
	{
		return errorCode;
	}

	/// <summary>
	/// The stand-in's version, major in the high word and minor in the low word.
	/// </summary>
	internal static int GetVersion()
	{
		Version version = typeof(Module1).Assembly.GetName().Version;
		return (version.Major << 16) | version.Minor;
	}

	/// <summary>
	/// A null-terminated ANSI list of "description|patterns" pairs, joined by '|', of the formats GDI+
	/// decodes; it lives until FreeAllLibraries.
	/// </summary>
	internal static void* GetImportFilters()
	{
		if (importFilters == IntPtr.Zero)
		{
			importFilters = FilterList(ImageCodecInfo.GetImageDecoders());
		}
		return (void*)importFilters;
	}

	/// <summary>
	/// As GetImportFilters, for the formats GDI+ encodes.
	/// </summary>
	internal static void* GetExportFilters()
	{
		if (exportFilters == IntPtr.Zero)
		{
			exportFilters = FilterList(ImageCodecInfo.GetImageEncoders());
		}
		return (void*)exportFilters;
	}

	internal static void AssignNativeHandle(NativeHandle* @as, NativeHandle* by)
	{
		*@as = *by;
	}

	private static IntPtr FilterList(ImageCodecInfo[] codecs)
	{
		return Marshal.StringToHGlobalAnsi(string.Join("|", codecs.Select(c => c.FormatDescription + "|" + c.FilenameExtension)));
	}
}
