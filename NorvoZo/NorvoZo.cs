using System.Runtime.CompilerServices;
using Microsoft.VisualC;

/// <summary>
/// Native layout marker for a C++ handle type; the struct has no managed fields, so it is only ever
/// used through pointers.
/// </summary>
[MiscellaneousBits(64)]
[DebugInfoInPDB]
[NativeCppClass]
internal struct NativeHandle
{
	/// <summary>
	/// Copies one native handle into another through the native assignment, both pointers must be
	/// valid.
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
		public static unsafe HWND* CreateControl(HWND* hWndParent, uint uiId, RECT* lprWnd, _OFSTRUCT* lpExParams)
		{
			// The returned window pointer is passed through unchecked, so callers must test it for
			// null themselves.
			HWND* ptr = Module1.CreateControl(hWndParent, uiId, lprWnd, lpExParams);
			return ptr;
		}

		public static int FreeAllLibraries()
		{
			int num = Module1.FreeAllLibraries();
			return num;
		}

		public static int GetErrorCode()
		{
			int num = Module1.GetErrorCode();
			return num;
		}

		public static int GetVersion()
		{
			int num = Module1.GetVersion();
			return num;
		}

		public static unsafe void* GetImportFilters()
		{
			void* ptr = Module1.GetImportFilters();
			return ptr;
		}

		public static unsafe void* GetExportFilters()
		{
			void* ptr = Module1.GetExportFilters();
			return ptr;
		}
	}
}
