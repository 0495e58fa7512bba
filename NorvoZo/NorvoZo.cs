/*
 * Forwards each call, with arguments and results passed unchanged, to static methods of Module1;
 * this code adds no checks or state of its own.
 */
using System.Runtime.CompilerServices;
using Microsoft.VisualC;

[MiscellaneousBits(64)]
[DebugInfoInPDB]
[NativeCppClass]
internal struct NativeHandle
{
	/// <summary>
	/// Neither pointer is checked for null here.
	/// </summary>
	public static unsafe void Assign(NativeHandle* @as, NativeHandle* by)
	{
		Module1.AssignNativeHandle(@as, by);
	}
}

namespace NorvoZo
{
	public class ImageControl
	{
		/// <summary>
		/// Returns Module1's handle pointer as is.
		/// </summary>
		public static unsafe HWND* CreateControl(HWND* hWndParent, uint uiId, RECT* lprWnd, _OFSTRUCT* lpExParams)
		{
			return Module1.CreateControl(hWndParent, uiId, lprWnd, lpExParams);
		}

		public static int FreeAllLibraries()
		{
			return Module1.FreeAllLibraries();
		}

		public static int GetErrorCode()
		{
			return Module1.GetErrorCode();
		}

		public static int GetVersion()
		{
			return Module1.GetVersion();
		}

		/// <summary>
		/// The untyped pointer's layout is not defined in this code.
		/// </summary>
		public static unsafe void* GetImportFilters()
		{
			return Module1.GetImportFilters();
		}

		public static unsafe void* GetExportFilters()
		{
			return Module1.GetExportFilters();
		}
	}
}
