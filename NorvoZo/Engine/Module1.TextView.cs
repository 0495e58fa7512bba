using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

internal unsafe partial class Module1
{

    /// <summary>
    /// Adds one to the int stored at the counter's address; there is no upper bound check.
    /// </summary>
    internal static void Increment(RefCounter* counter) => *(int*)counter = 1 + *(int*)counter;

    /// <summary>
    /// Copies the whole 4-byte flag word from source to target and returns target, so assignments
    /// can be chained.
    /// </summary>
    [SpecialName]
    internal static ItemFlags* Assign(ItemFlags* target, ItemFlags* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    internal static void DestroyAttachment(Attachment* attachment)
    {
    }

    internal static void* Allocate(uint size)
    {
        // Memory comes from the aligned allocator with 8-byte alignment, so it must be released
        // through Free, which calls the matching FreeAligned, and not through any other release
        // routine.
        void* memory = AllocateAligned(size, 8U);
        return memory;
    }

    internal static void Free(void* memory) => FreeAligned(memory);

    /// <summary>
    /// Calls ExtTextOutW at origin 0,0 with no string and a length of 0, so no characters are drawn
    /// and only the rectangle handling selected by option value 2 takes effect on the given rect.
    /// </summary>
    internal static void ClearRect(DeviceContext* context, Rect* rect) => ExtTextOutW(context, 0, 0, 2U, rect, null, 0U, null);

    /// <summary>
    /// The attachment sits inside the window info at byte offset 368, so it is torn down in place
    /// and its memory is not freed here.
    /// </summary>
    internal static void DestroyWindowInfo(WindowInfo* info) => DestroyAttachment((Attachment*)((nint)info + 368));

    /// <summary>
    /// The first int of the window info holds the window handle; it is widened straight into a
    /// pointer, so a stored 0 comes back as null.
    /// </summary>
    internal static WindowHandle* GetHandle(WindowInfo* info) => (WindowHandle*)*(int*)info;

    internal static void ReleaseWindow(WindowInfo* info)
    {
        // A zero handle means no window was ever created or it was already cleared, so
        // DestroyWindow is only called for a nonzero value.
        if (*(int*)info != 0)
        {
            DestroyWindow(*(int*)info);
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag1(DisplayState.Flags* flags) => ((*(int*)flags & 1) != 0) switch
    {
        true => true,
        false => false
    };

    internal static void DisposeDisplayState(DisplayState* state) => DestroyDisplayState(state);

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool IsActive(DisplayState* state) => (*(int*)((nint)state + 48) != 0) switch
    {
        true => true,
        false => false
    };

    /// <summary>
    /// Needs all three tests in order: the int at offset 48 is nonzero, bit 1 is set in the flags
    /// at offset 8, and the int at offset 52 is nonzero. The &amp;&amp; chain stops at the first
    /// false test.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool IsReady(DisplayState* state) => (IsActive(state) && HasFlag1((DisplayState.Flags*)((nint)state + 8)) && *(int*)((nint)state + 52) != 0) switch
    {
        true => true,
        false => false
    };

    /// <summary>
    /// A text style is treated as a flat 56-byte block; zeroing it is the whole of its
    /// initialization.
    /// </summary>
    internal static void ClearTextStyle(TextStyle* style) => MemSet((void*)style, 0, 56U);

    internal static void CopyTextStyle(TextStyle* target, TextStyle* source)
    {
        // Copying a block onto itself is skipped, because MemCopy would otherwise get a source and
        // target that fully overlap.
        if ((nint)target != (nint)source)
        {
            MemCopy((void*)target, (void*)source, 56U);
        }
    }

    internal static TextStyle* InitTextStyle(TextStyle* style)
    {
        ClearTextStyle(style);
        return style;
    }

    internal static void DestroyTextStyle(TextStyle* style)
    {
    }

    internal static TextStyle* AssignTextStyle(TextStyle* target, TextStyle* source)
    {
        CopyTextStyle(target, source);
        TextStyle* result = target;
        return result;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool TextStylesEqual(TextStyle* style, TextStyle* other) => (MemCompare((void*)style, (void*)other, 56) == 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool TextStylesDiffer(TextStyle* style, TextStyle* other) => (!TextStylesEqual(style, other)) switch
    {
        true => true,
        false => false
    };

    /// <summary>
    /// The window that gets released is the one recorded in the view's window info at offset 12.
    /// </summary>
    internal static void ReleaseViewWindow(ViewBase* view, WindowHandle* handle) => ReleaseWindow((WindowInfo*)((nint)view + 12));

    /// <summary>
    /// The window handle is read from offset 4 of the view and passed to RedrawWindow without a
    /// zero check, together with the caller's rect and flags.
    /// </summary>
    internal static void Redraw(ViewBase* view, Rect* rect, uint flags) => RedrawWindow(*(int*)((nint)view + 4), rect, 0, flags);

    internal static void ReleaseResource(ViewBase* view)
    {
        // Zeroing the slot after DestroyResource makes a second call a no-op, which DestroyView
        // relies on when cleanup runs more than once.
        if (*(int*)((nint)view + 1324) != 0)
        {
            DestroyResource(*(int*)((nint)view + 1324));
            *(int*)((nint)view + 1324) = 0;
        }
    }

    internal static void DetachWindow(ViewBase* view)
    {
        if (*(int*)((nint)view + 4) != 0)
        {
            ReleaseWindowHandle(*(int*)((nint)view + 4));
        }
    }

    /// <summary>
    /// Teardown order: detach the window, delete the object at offset 1212, destroy the display
    /// state embedded at offset 1216, then release the resource at 1324 and the bitmap at 1328.
    /// Each handle is zeroed after release, so those steps are harmless to repeat.
    /// </summary>
    internal static void DestroyView(ViewBase* view)
    {
        DetachWindow(view);
        if (*(int*)((nint)view + 1212) != 0)
        {
            DeleteObject(*(int*)((nint)view + 1212));
            *(int*)((nint)view + 1212) = 0;
        }
        DestroyDisplayState((DisplayState*)((nint)view + 1216));
        ReleaseResource(view);
        ReleaseBitmap(view);
    }

    internal static int GetPrimaryValue(ViewBase* view, uint* value)
    {
        int status = 0;
        // If the output pointer cannot take 4 bytes, nothing is written and the result stays 0.
        if (!IsBadWritePtr((void*)value, 4U))
        {
            *(int*)value = *(int*)((nint)view + 1520);
            // Returns 1 when the current value at offset 1520 equals the value at offset 1392, and
            // 2 otherwise. For example, 10 against 10 gives 1, and 10 against 12 gives 2.
            int kind = ((*(int*)((nint)view + 1520) == *(int*)((nint)view + 1392)) ? 1 : 2);
            status = kind;
        }
        int result = status;
        return result;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool SetPrimaryValue(ViewBase* view, uint value, uint mode)
    {
        // Mode 0 stores the given value at offset 1512, and mode 1 stores int.MinValue in the same
        // slot. Any other mode leaves the view unchanged and returns false.
        bool handled = true;
        switch (mode)
        {
            case 0u:
                *(int*)((nint)view + 1512) = (int)value;
                break;
            case 1u:
                *(int*)((nint)view + 1512) = int.MinValue;
                break;
            default:
                handled = false;
                break;
        }

        bool result = handled;
        return result;
    }

    internal static int GetSecondaryValue(ViewBase* view, uint* value)
    {
        int status = 0;
        // This is the same protocol as GetPrimaryValue, but it reads offset 1524 and compares it
        // with offset 1396. The result is 0 for an unwritable pointer, 1 for equal values and 2
        // for different ones.
        if (!IsBadWritePtr((void*)value, 4U))
        {
            *(int*)value = *(int*)((nint)view + 1524);
            int kind = ((*(int*)((nint)view + 1524) == *(int*)((nint)view + 1396)) ? 1 : 2);
            status = kind;
        }
        int result = status;
        return result;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool SetSecondaryValue(ViewBase* view, uint value, uint mode)
    {
        // Mode 0 writes the value to offset 1516, and mode 1 writes int.MinValue there. Other
        // modes return false and change nothing.
        bool handled = true;
        switch (mode)
        {
            case 0u:
                *(int*)((nint)view + 1516) = (int)value;
                break;
            case 1u:
                *(int*)((nint)view + 1516) = int.MinValue;
                break;
            default:
                handled = false;
                break;
        }

        bool result = handled;
        return result;
    }

    internal static int QueryBitsPerPixel(ViewBase* view)
    {
        // The device context has to be released with the same window handle it was obtained from,
        // so it is not kept. Only the capability value, cached at offset 1204, outlives the call.
        DeviceContext* context = GetDC(*(int*)((nint)view + 4));
        *(int*)((nint)view + 1204) = GetDeviceCaps(context, 12);
        ReleaseDC(*(int*)((nint)view + 4), context);
        int result = *(int*)((nint)view + 1204);
        return result;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool SetWindow(ViewBase* view, WindowHandle* handle)
    {
        bool changed = false;
        // Only a different handle is stored. Passing the handle already held returns false and
        // skips SetWindowHandle.
        if ((nint)handle != (nint)GetHandle((WindowInfo*)((nint)view + 12)))
        {
            changed = true;
            SetWindowHandle((WindowInfo*)((nint)view + 12), handle);
        }
        bool result = changed;
        return result;
    }

    internal static void ReleaseBitmap(ViewBase* view)
    {
        if (*(int*)((nint)view + 1328) != 0)
        {
            // The 4 bytes at offset 1332 are cleared before the object at 1328 is deleted. Both
            // are only touched while a bitmap handle is present.
            MemSet((void*)((nint)view + 1332), 0, 4U);
            DeleteObject(*(int*)((nint)view + 1328));
            *(int*)((nint)view + 1328) = 0;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag2(WindowInfo.StateFlags* flags) => ((*(int*)flags & 2) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag4(WindowInfo.StateFlags* flags) => ((*(int*)flags & 4) != 0) switch
    {
        true => true,
        false => false
    };

    /// <summary>
    /// Reads the unsigned id stored at offset 4 of the window info.
    /// </summary>
    internal static uint GetId(WindowInfo* info) => *(uint*)((nint)info + 4);

    /// <summary>
    /// Always copies 512 bytes, which is 256 UTF-16 chars, from offset 648, so the caller's buffer
    /// must hold at least 256 chars.
    /// </summary>
    internal static void CopyName(WindowInfo* info, char* name) => MemCopy((void*)name, (void*)((nint)info + 648), 512U);

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasStateFlag4(WindowInfo* info) => HasFlag4((WindowInfo.StateFlags*)((nint)info + 12)) switch
    {
        true => true,
        false => false
    };

    /// <summary>
    /// True only when the int at offset 440 is exactly 512; other bits set alongside 512 make it
    /// false.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool IsType512(WindowInfo* info) => (*(int*)((nint)info + 440) == 512) switch
    {
        true => true,
        false => false
    };

    internal static void Redraw(WindowInfo* info, uint flags)
    {
        // The redraw is skipped when the info holds no window handle, unlike the ViewBase
        // overload.
        if (*(int*)info != 0)
        {
            RedrawWindow(*(int*)info, null, 0, flags);
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag1280(FlagSet* flags) => HasAny(flags, 1280U) switch
    {
        true => true,
        false => false
    };

    [SpecialName]
    internal static FlagSet* Assign(FlagSet* target, FlagSet* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasAny(FlagSet* flags, uint mask) => ((*(int*)flags & (int)mask) != 0) switch
    {
        true => true,
        false => false
    };

    [SpecialName]
    internal static AttributeSet* Assign(AttributeSet* target, AttributeSet* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag2(LineInfo.State* state) => ((*(int*)state & 2) != 0) switch
    {
        true => true,
        false => false
    };

    [SpecialName]
    internal static LineInfo.State* Assign(LineInfo.State* target, LineInfo.State* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    internal static LineInfo.State* AssignValue(LineInfo.State* target, uint value)
    {
        *(int*)target = (int)value;
        return target;
    }

    internal static void SetFlag4(LineInfo.Options* options, [MarshalAs(UnmanagedType.U1)] bool enabled)
    {
        if (enabled)
        {
            *(int*)options = *(int*)options | 4;
        }
        else
        {
            *(int*)options = *(int*)options & -5;
        }
    }

    [SpecialName]
    internal static LineInfo.Options* Assign(LineInfo.Options* target, LineInfo.Options* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    internal static LineInfo.Options* AssignValue(LineInfo.Options* target, uint value)
    {
        *(int*)target = (int)value;
        return target;
    }

    internal static LineInfo.Options* CopyFrom(LineInfo.Options* target, LineInfo.Options* source)
    {
        *(int*)target = *(int*)source;
        LineInfo.Options* result = target;
        return result;
    }

    internal static LineInfo.Options* CopyFrom(LineInfo.Options* target, uint* source)
    {
        *(int*)target = *(int*)source;
        LineInfo.Options* result = target;
        return result;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool EqualsValue(LineInfo.Options* options, uint* value) => ((*(int*)options == *(int*)value) ? true : false);

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool NotEquals(LineInfo.Options* options, LineInfo.Options* other) => ((*(int*)options != *(int*)other) ? true : false);

    internal static void SetFlag4(TextView.Mode* mode) => *(int*)mode = *(int*)mode | 4;

    internal static void ClearFlag4(TextView.Mode* mode) => *(int*)mode = *(int*)mode & -5;

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag4(TextView.Mode* mode) => ((*(int*)mode & 4) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag8(TextView.Mode* mode) => ((*(int*)mode & 8) != 0) switch
    {
        true => true,
        false => false
    };

    internal static void ClearFlag256(TextView.Mode* mode) => *(int*)mode = *(int*)mode & -257;

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag256(TextView.Mode* mode) => ((*(int*)mode & 256) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag64(TextView.Features* features) => ((*(int*)features & 64) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag128(TextView.Features* features) => ((*(int*)features & 128) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag256(TextView.Features* features) => ((*(int*)features & 256) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag512(TextView.Features* features) => ((*(int*)features & 512) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag4096(TextView.Features* features) => ((*(int*)features & 4096) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag192(TextView.Features* features) => HasAny(features, 192U) switch
    {
        true => true,
        false => false
    };

    /// <summary>
    /// 4095 has bits 1 through 2048 all set, so this switches on each of the twelve low flags at
    /// once and leaves higher bits as they were.
    /// </summary>
    internal static void SetFlags4095(TextView.Features* features) => *(int*)features = *(int*)features | 4095;

    [SpecialName]
    internal static TextView.Features* Assign(TextView.Features* target, TextView.Features* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    internal static TextView.Features* CopyFrom(TextView.Features* target, uint* source)
    {
        *(int*)target = *(int*)source;
        TextView.Features* result = target;
        return result;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool EqualsValue(TextView.Features* features, uint* value) => ((*(int*)features == *(int*)value) ? true : false);

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasAny(TextView.Features* features, uint mask) => ((*(int*)features & (int)mask) != 0) switch
    {
        true => true,
        false => false
    };

    /// <summary>
    /// A single position is treated as a range that starts and ends at that position.
    /// </summary>
    internal static uint UpdateRange(TextView* view, uint flags, int position) => UpdateRange(view, flags, position, position);

    /// <summary>
    /// The line array pointer is at offset 1628 and the count at offset 1636, with 52 bytes per
    /// line. The last element is base + count*52 - 52; for a count of 3 that is base + 104. A count
    /// of 0 gives null.
    /// </summary>
    internal static LineInfo* GetLastLine(TextView* view) => ((*(int*)((nint)view + 1636) != 0) ? (LineInfo*)(*(int*)((nint)view + 1628) + *(int*)((nint)view + 1636) * 52 - 52) : null);

    internal static LineInfo.Options* CopyWithFlag4(LineInfo.Options* target, LineInfo.Options* source)
    {
        // Bit 4 is set on the source itself before the copy, so both source and target end up with
        // it set.
        SetFlag4(source, true);
        Assign(target, source);
        LineInfo.Options* result = target;
        return result;
    }

    internal static uint Intersect(FlagSet* flags, uint* mask)
    {
        // Returns only the bits set in both words. For example, 6 & 3 gives 2; nothing is stored.
        uint result = (uint)(*(int*)flags & *(int*)mask);
        return result;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag1(LineInfo.State* state) => ((*(int*)state & 1) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag32(LineInfo.State* state) => ((*(int*)state & 32) != 0) switch
    {
        true => true,
        false => false
    };

    internal static void SetFlag64(LineInfo.State* state) => *(int*)state = *(int*)state | 64;

    internal static void ClearFlag64(LineInfo.State* state) => *(int*)state = *(int*)state & -65;

    /// <summary>
    /// Draws with the caller's rect, the three values stored at offsets 1844, 1848 and 1852, a
    /// false flag and the constants 256 and 50.
    /// </summary>
    internal static void DrawFrame(TextView* view, DeviceContext* context, Rect* rect) => DrawBorder((ViewBase*)view, context, rect, (uint)(*(int*)((nint)view + 1844)), (uint)(*(int*)((nint)view + 1848)), (uint)(*(int*)((nint)view + 1852)), false, 256U, 50U);

    /// <summary>
    /// Uses the client rect cached at offset 1180, so UpdateClientRect should run first for the
    /// frame to match the current window size.
    /// </summary>
    internal static void DrawClientFrame(TextView* view, DeviceContext* context) => DrawBorder((ViewBase*)view, context, (Rect*)((nint)view + 1180), (uint)(*(int*)((nint)view + 1824)), (uint)(*(int*)((nint)view + 1828)), true, 256U);

    internal static void UpdateClientRect(ViewBase* view) => GetClientRect(*(int*)((nint)view + 4), (Rect*)((nint)view + 1180));

    /// <summary>
    /// With a source window of 0, MapWindowPoints treats the rect's two corner points as screen
    /// coordinates and maps them into the window's client coordinates, changing the rect in place.
    /// </summary>
    internal static void RectToClient(ViewBase* view, Rect* rect) => MapWindowPoints(0, *(int*)((nint)view + 4), (Point*)rect, 2U);

    internal static FlagSet* Reset(FlagSet* flags)
    {
        *(int*)flags = 0;
        return flags;
    }

    internal static FlagSet* AssignValue(FlagSet* flags, uint value)
    {
        *(int*)flags = (int)value;
        return flags;
    }

    internal static AttributeSet* AssignValue(AttributeSet* attributes, uint value)
    {
        *(int*)attributes = (int)value;
        return attributes;
    }

    internal static AttributeSet* CopyFrom(AttributeSet* attributes, uint* source)
    {
        *(int*)attributes = *(int*)source;
        AttributeSet* result = attributes;
        return result;
    }

    internal static uint XorValue(AttributeSet* attributes, uint* value)
    {
        // Returns the bits that differ between the two words. For example, 5 ^ 3 gives 6.
        uint result = (uint)(*(int*)attributes ^ *(int*)value);
        return result;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool NotEqualsValue(AttributeSet* attributes, uint* value) => ((*(int*)attributes != *(int*)value) ? true : false);

    internal static void Increment(Session.Counter* counter) => *(int*)counter = *(int*)counter + 1;

    internal static void SetFlag1(LineInfo.State* state) => *(int*)state = *(int*)state | 1;

    internal static void SetFlag2(LineInfo.State* state) => *(int*)state = *(int*)state | 2;

    internal static void SetFlag8(LineInfo.State* state) => *(int*)state = *(int*)state | 8;

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag16(LineInfo.State* state) => ((*(int*)state & 16) != 0) switch
    {
        true => true,
        false => false
    };

    internal static void SetFlag32(LineInfo.State* state) => *(int*)state = *(int*)state | 32;

    /// <summary>
    /// 18 is 2 | 16, so this sets two state bits at once.
    /// </summary>
    internal static void SetFlags18(LineInfo.State* state) => *(int*)state = *(int*)state | 18;

    /// <summary>
    /// 5 is 1 | 4.
    /// </summary>
    internal static void SetFlags5(LineInfo.State* state) => *(int*)state = *(int*)state | 5;

    internal static LineInfo.State* Reset(LineInfo.State* state)
    {
        *(int*)state = 0;
        return state;
    }

    internal static LineInfo.State* CopyFrom(LineInfo.State* target, LineInfo.State* source)
    {
        *(int*)target = *(int*)source;
        LineInfo.State* result = target;
        return result;
    }

    internal static LineInfo.Options* Reset(LineInfo.Options* options)
    {
        *(int*)options = 0;
        return options;
    }

    internal static void ClearLine(LineInfo* line) => MemSet((void*)line, 0, 52U);

    internal static LineInfo* InitLine(LineInfo* line)
    {
        // The state at offset 4 and the options at offset 12 are reset, but ClearLine then zeros
        // all 52 bytes, so the result is a fully zeroed line either way.
        Reset((LineInfo.State*)((nint)line + 4));
        Reset((LineInfo.Options*)((nint)line + 12));
        ClearLine(line);
        return line;
    }

    internal static void DestroyLine(LineInfo* line)
    {
    }

    internal static TextView.Mode* InitMode(TextView.Mode* mode)
    {
        *(int*)mode = 256;
        return mode;
    }

    internal static TextView.Mode* CopyFrom(TextView.Mode* mode, uint* source)
    {
        *(int*)mode = *(int*)source;
        TextView.Mode* result = mode;
        return result;
    }

    internal static void SetFlag1(TextView.Features* features) => *(int*)features = *(int*)features | 1;

    internal static void ClearFlag1(TextView.Features* features) => *(int*)features = *(int*)features & -2;

    internal static void SetFlag2(TextView.Features* features) => *(int*)features = *(int*)features | 2;

    internal static void ClearFlag2(TextView.Features* features) => *(int*)features = *(int*)features & -3;

    internal static void SetFlag4(TextView.Features* features) => *(int*)features = *(int*)features | 4;

    internal static void ClearFlag4(TextView.Features* features) => *(int*)features = *(int*)features & -5;

    internal static void SetFlag8(TextView.Features* features) => *(int*)features = *(int*)features | 8;

    internal static void ClearFlag8(TextView.Features* features) => *(int*)features = *(int*)features & -9;

    internal static void SetFlag16(TextView.Features* features) => *(int*)features = *(int*)features | 16;

    internal static void ClearFlag16(TextView.Features* features) => *(int*)features = *(int*)features & -17;

    internal static void SetFlag32(TextView.Features* features) => *(int*)features = *(int*)features | 32;

    internal static void ClearFlag32(TextView.Features* features) => *(int*)features = *(int*)features & -33;

    internal static void SetFlag64(TextView.Features* features) => *(int*)features = *(int*)features | 64;

    internal static void ClearFlag64(TextView.Features* features) => *(int*)features = *(int*)features & -65;

    internal static void SetFlag128(TextView.Features* features) => *(int*)features = *(int*)features | 128;

    internal static void ClearFlag128(TextView.Features* features) => *(int*)features = *(int*)features & -129;

    internal static void SetFlag256(TextView.Features* features) => *(int*)features = *(int*)features | 256;

    internal static void ClearFlag256(TextView.Features* features) => *(int*)features = *(int*)features & -257;

    internal static void SetFlag512(TextView.Features* features) => *(int*)features = *(int*)features | 512;

    internal static void ClearFlag512(TextView.Features* features) => *(int*)features = *(int*)features & -513;

    internal static void SetFlag1024(TextView.Features* features) => *(int*)features = *(int*)features | 1024;

    internal static void ClearFlag1024(TextView.Features* features) => *(int*)features = *(int*)features & -1025;

    internal static void SetFlag2048(TextView.Features* features) => *(int*)features = *(int*)features | 2048;

    internal static void ClearFlag2048(TextView.Features* features) => *(int*)features = *(int*)features & -2049;

    /// <summary>
    /// 384 is 128 | 256.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag384(TextView.Features* features) => HasAny(features, 384U) switch
    {
        true => true,
        false => false
    };

    /// <summary>
    /// 4032 covers the bits from 64 through 2048, so this is true if any of those six flags is set;
    /// the lower six bits are ignored.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag4032(TextView.Features* features) => HasAny(features, 4032U) switch
    {
        true => true,
        false => false
    };

    internal static TextView.Features* Reset(TextView.Features* features)
    {
        *(int*)features = 0;
        return features;
    }

    internal static uint UpdateRange(TextView* view, int start, int end) => UpdateRange(view, 0U, start, end);

    internal static uint UpdateRange(TextView* view, int position) => UpdateRange(view, position, position);

    internal static void* Delete(TextView* view, uint flags)
    {
        // The view is always destroyed, but its memory is freed only when bit 1 of flags is set.
        // The same address is returned in both cases, so a caller that asked for freeing must not
        // dereference the result.
        DestroyTextView(view);
        if ((flags & 1u) != 0u)
        {
            Free((void*)view);
        }
        void* result = (void*)view;
        return result;
    }

    internal static void BeginUpdate(TextView* view)
    {
        // The lock at offset 1536 is taken before the nesting count at 1560 is raised, so the
        // count only changes while the lock is held.
        EnterLock((SyncLock*)((nint)view + 1536));
        *(int*)((nint)view + 1560) = 1 + *(int*)((nint)view + 1560);
    }

    internal static void EndUpdate(TextView* view)
    {
        // An EndUpdate without a matching BeginUpdate finds a count of 0 or less and does nothing,
        // so the lock is never left more times than it was entered.
        if (*(int*)((nint)view + 1560) > 0)
        {
            *(int*)((nint)view + 1560) = -1 + *(int*)((nint)view + 1560);
            LeaveLock((SyncLock*)((nint)view + 1536));
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag1(ItemFlags* flags) => ((*(int*)flags & 1) != 0) switch
    {
        true => true,
        false => false
    };

    internal static void SetFlag2(ItemFlags* flags, [MarshalAs(UnmanagedType.U1)] bool enabled)
    {
        if (enabled)
        {
            *(int*)flags = *(int*)flags | 2;
        }
        else
        {
            *(int*)flags = *(int*)flags & -3;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag2(ItemFlags* flags) => ((*(int*)flags & 2) != 0) switch
    {
        true => true,
        false => false
    };

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool HasFlag4(ItemFlags* flags) => ((*(int*)flags & 4) != 0) switch
    {
        true => true,
        false => false
    };

    internal static ItemFlags* AssignValue(ItemFlags* flags, uint value)
    {
        *(int*)flags = (int)value;
        return flags;
    }

    internal static void DrawPolyline(DeviceContext* context, Point* points, int count)
    {
        // Forwards directly to Polyline, so count must not exceed the number of points the array
        // holds.
        Polyline(context, points, count);
    }
}
