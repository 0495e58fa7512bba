/*
 * Static helpers that work on native control objects through raw pointers, reading and writing
 * fields at fixed byte offsets. Inside a MyCOleControl, the options word is at 0x600, the state
 * word at 0x604, the wCoolFlags word at 0x608 and the server site at offset 12. Scroll handling
 * reads a line entry and caches its values at 0x6CC–0x6DC, and PlaceChanged turns those into the
 * placement block at 0x718–0x744. The accelerator helpers share one stored message pointer at
 * 0x60C, which each of them may set or clear. Most small helpers set, clear or test single bits in
 * those words.
 */
using System;
using System.Runtime.InteropServices;

internal partial class Module1
{
    /// <summary>
    /// Reports bit 128 of the flag word; IsZoomedBecauseDenied tests this same bit, so the two
    /// always return the same value.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool SaveFileAs(MyCOleControl.wCoolFlags* wFlags)
    {
        int num;
        if ((*(int*)wFlags & 128) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Sets bit 128 when f is true and clears it otherwise (-129 is the mask with only bit 128
    /// cleared), leaving all other bits as they were.
    /// </summary>
    internal static unsafe void SetSaveFileAs(MyCOleControl.wCoolFlags* wFlags, [MarshalAs(UnmanagedType.U1)] bool f)
    {
        if (f)
        {
            *(int*)wFlags |= 128;
        }
        else
        {
            *(int*)wFlags &= -129;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsZoomedBecauseDenied(MyCOleControl.wCoolFlags* wFlags)
    {
        int num;
        if ((*(int*)wFlags & 128) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// ORs in 12, which is bits 4 and 8, so any bits already set are kept.
    /// </summary>
    internal static unsafe void SetServer(MyCOleControl.wCoolFlags* wFlags)
    {
        *(int*)wFlags |= 12;
    }

    /// <summary>
    /// TestBits returns true if any bit of the mask is set, not all of them. So this is also true
    /// after SetSingleObject (60) or SetSingleObjectLogical (78), since both include bits 4 and 8.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsServer(MyCOleControl.wCoolFlags* wFlags)
    {
        bool flag = TestBits(wFlags, 12U);
        return flag;
    }

    /// <summary>
    /// 60 is bits 4, 8, 16 and 32, so this also turns on both server bits.
    /// </summary>
    internal static unsafe void SetSingleObject(MyCOleControl.wCoolFlags* wFlags)
    {
        *(int*)wFlags |= 60;
    }

    /// <summary>
    /// True when any of bits 4, 8, 16 or 32 is set, so a word with only the server bits (12)
    /// already passes.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsSingleObject(MyCOleControl.wCoolFlags* wFlags)
    {
        bool flag = TestBits(wFlags, 60U);
        return flag;
    }

    /// <summary>
    /// 78 is bits 2, 4, 8 and 64: both server bits plus one embedded bit (2) and bit 64, which
    /// SetSingleObject does not set.
    /// </summary>
    internal static unsafe void SetSingleObjectLogical(MyCOleControl.wCoolFlags* wFlags)
    {
        *(int*)wFlags |= 78;
    }

    /// <summary>
    /// 3 is bits 1 and 2; SetRootPos, OnPosRectChange and GetCoolPingMode set it on their fallback
    /// paths.
    /// </summary>
    internal static unsafe void SetEmbedded(MyCOleControl.wCoolFlags* wFlags)
    {
        *(int*)wFlags |= 3;
    }

    /// <summary>
    /// Clears every bit and returns the same pointer so the call can be chained.
    /// </summary>
    internal static unsafe MyCOleControl.wCoolFlags* InitFlags(MyCOleControl.wCoolFlags* wFlags)
    {
        *(int*)wFlags = 0;
        return wFlags;
    }

    /// <summary>
    /// Replaces the whole word rather than ORing, so bits not in nFlags are dropped.
    /// </summary>
    internal static unsafe MyCOleControl.wCoolFlags* Set(MyCOleControl.wCoolFlags* wFlags, uint nFlags)
    {
        *(int*)wFlags = (int)nFlags;
        return wFlags;
    }

    internal static unsafe MyCOleControl.wCoolFlags* Set(MyCOleControl.wCoolFlags* wFlags, uint* nFlags)
    {
        *(int*)wFlags = *(int*)nFlags;
        MyCOleControl.wCoolFlags* result = wFlags;
        return result;
    }

    /// <summary>
    /// Masks the flag word with *nFlags, returning only the requested bits; for example a word of
    /// 0x2E with a mask of 0x0C yields 0x0C.
    /// </summary>
    internal static unsafe uint GetFlags(MyCOleControl.wCoolFlags* wFlags, uint* nFlags)
    {
        uint result = (uint)(*(int*)wFlags & *(int*)nFlags);
        return result;
    }

    /// <summary>
    /// Compares the whole 32-bit word, so one extra bit makes it false even when the requested bits
    /// match.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool SetEqual(MyCOleControl.wCoolFlags* wFlags, uint* nFlags)
    {
        int num;
        if (*(int*)wFlags == *(int*)nFlags) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool result = num != 0;
        return result;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsNot(MyCOleControl.wCoolFlags* wFlags, uint* nFlags)
    {
        int num;
        if (*(int*)wFlags != *(int*)nFlags) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool result = num != 0;
        return result;
    }

    /// <summary>
    /// Any overlap between the word and the mask gives true; a mask of 0 always gives false.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool TestBits(MyCOleControl.wCoolFlags* wFlags, uint nFlags)
    {
        int num;
        if ((*(int*)wFlags & (int)nFlags) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool result = num != 0;
        return result;
    }

    internal static unsafe void SetBits(MyCOleControl.wCoolFlags* wFlags, uint nFlags)
    {
        *(int*)wFlags |= (int)nFlags;
    }

    internal static unsafe void OrFlags(MyCOleControl.wCoolFlags* wFlags, MyCOleControl.wCoolFlags* RHS)
    {
        *(int*)wFlags |= *(int*)RHS;
    }

    /// <summary>
    /// Refreshes the cached site size data at 0x610 first, so the transform computed from the state
    /// at 0x604 uses the updated configuration.
    /// </summary>
    internal static unsafe void UpdateInPlaceSite(MyCOleControl* self)
    {
        UpdateCachedInPlaceSiteSizeConfig((PlacementCache*)((byte*)self + 0x610));
        CalcPlacementRectsTransform((MyCOleControl.CoolState*)((byte*)self + 0x604));
    }

    /// <summary>
    /// GetControlSize and GetCachedControlSize both return offset 0x774, so RootPosChanged and
    /// SetObjectRects write the same AxisRange.
    /// </summary>
    internal static unsafe AxisRange* GetControlSize(MyCOleControl* self)
    {
        AxisRange* result = (AxisRange*)((byte*)self + 0x774);
        return result;
    }

    /// <summary>
    /// Same storage as GetCachedPlaceHolderSize (0x780); writes through either name are seen
    /// through the other.
    /// </summary>
    internal static unsafe AxisRange* GetPlaceHolderSize(MyCOleControl* self)
    {
        AxisRange* result = (AxisRange*)((byte*)self + 0x780);
        return result;
    }

    internal static unsafe AxisRange* GetCachedControlSize(MyCOleControl* self)
    {
        AxisRange* result = (AxisRange*)((byte*)self + 0x774);
        return result;
    }

    internal static unsafe AxisRange* GetCachedPlaceHolderSize(MyCOleControl* self)
    {
        AxisRange* result = (AxisRange*)((byte*)self + 0x780);
        return result;
    }

    /// <summary>
    /// In zoomed mode this tracks the current line entry and refreshes placement when the selected
    /// index changes. Otherwise it only sets server or save-as bits. Each path that changes the
    /// line fields ends in either SetChanged or SetDirty on the flag word.
    /// </summary>
    internal static unsafe void CoolInPlaceObject_OnScroll(MyCOleControl* self)
    {
        if (IsZoomedToggle((ControlOptions*)((byte*)self + 0x600)))
        {
            // When either field at 0x1C or 0x3C is nonzero, no line entry is used. A previously
            // selected index is dropped once, placement is rebuilt, and the method returns.
            if (*(int*)((byte*)self + 0x1C) != 0 || *(int*)((byte*)self + 0x3C) != 0)
            {
                if (*(int*)((byte*)self + 0x6CC) != 0)
                {
                    *(int*)((byte*)self + 0x6CC) = 0;
                    PlaceChanged(self);
                    DoSetObjectRectsHelper(self);
                    SetChanged((MyCOleControl.wCoolFlags*)((byte*)self + 0x608), true);
                }
                return;
            }

            // The snapshot is compared again after HaveServerSiteRect runs. If that call changes
            // the value at 0x188, the cached line data is treated as stale and cleared.
            uint flag1Snapshot = (uint)(*(int*)((byte*)self + 0x188));
            if (!HaveServerSiteRect((ServerSite*)((byte*)self + 12)) || *(int*)((byte*)self + 0x188) != (int)flag1Snapshot)
            {
                *(int*)((byte*)self + 0x6CC) = 0;
                *(int*)((byte*)self + 0x6D8) = 0;
                *(int*)((byte*)self + 0x6DC) = 0;
                SetDirty((MyCOleControl.wCoolFlags*)((byte*)self + 0x608), true);
                return;
            }

            // Only a change in the index at 0x1A0 triggers a reload; an unchanged index leaves
            // placement alone.
            if (*(int*)((byte*)self + 0x6CC) != *(int*)((byte*)self + 0x1A0))
            {
                *(int*)((byte*)self + 0x6CC) = *(int*)((byte*)self + 0x1A0);
                // The index is 1-based and must not exceed the count at 0x6C8. The unsigned
                // compare also rejects negative values, because they become very large.
                if (*(int*)((byte*)self + 0x6CC) != 0 && (uint)(*(int*)((byte*)self + 0x6CC)) <= (uint)(*(int*)((byte*)self + 0x6C8)))
                {
                    // Entries are 0x34 (52) bytes each and the index is 1-based. For example,
                    // index 3 with the table at base B gives B + 3*52 - 52 = B + 104.
                    LineInfo* pCtrl = (LineInfo*)(*(int*)((byte*)self + 0x6C0) + *(int*)((byte*)self + 0x6CC) * 0x34 - 0x34);
                    *(int*)((byte*)self + 0x6DC) = *(int*)pCtrl;
                    *(int*)((byte*)self + 0x6D8) = *(int*)pCtrl - *(int*)((byte*)pCtrl + 12);
                }
                else
                {
                    *(int*)((byte*)self + 0x6CC) = 0;
                    *(int*)((byte*)self + 0x6D8) = 0;
                    *(int*)((byte*)self + 0x6DC) = 0;
                    SetDirty((MyCOleControl.wCoolFlags*)((byte*)self + 0x608), true);
                    return;
                }

                PlaceChanged(self);
                DoSetObjectRectsHelper(self);
                SetChanged((MyCOleControl.wCoolFlags*)((byte*)self + 0x608), true);
            }
            return;
        }

        // Outside zoomed mode nothing is done while the control is visible or while the
        // client-site call reports true.
        if (Control_IsVisible((MyCOleControl.CoolState*)((byte*)self + 0x604)))
            return;
        if (CallOnSetClientSiteOnAllAmbientProperties(self))
            return;
        // SetServer and SetSaveFileAs only add bits, so bits set on earlier calls are never
        // cleared here.
        if (CanSaveToIStorage((ServerSite*)((byte*)self + 12)))
            SetServer((MyCOleControl.wCoolFlags*)((byte*)self + 0x608));
        if (*(int*)((byte*)self + 0x6E4) != 0)
            SetSaveFileAs((MyCOleControl.wCoolFlags*)((byte*)self + 0x608), true);
    }

    /// <summary>
    /// Field 0x60C stores a pending message pointer as an int. A message equal to the stored one is
    /// re-checked. A different one first sends 0x413 to the child site and then replaces the stored
    /// pointer. A false result always comes with 0x60C cleared and 0x6B8 set to 1.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool TranslateAccelerator(MyCOleControl* self, MSG* pMsg)
    {
        bool result = true;
        if (*(int*)((byte*)self + 0x60C) != 0)
        {
            // The same message arriving again is only re-run through PreTranslateMessage. It stays
            // stored if that returns nonzero, and is dropped otherwise.
            if (!(*(int*)((byte*)self + 0x60C) != (int)pMsg))
            {
                if (PreTranslateMessage((MSG*)(*(int*)((byte*)self + 0x60C))) == 0)
                {
                    *(int*)((byte*)self + 0x60C) = 0;
                    *(int*)((byte*)self + 0x6B8) = 1;
                    result = false;
                }
                return result;
            }
            SendTranslateAcceleratorToChildSite(self, 0x413U, 0U, *(int*)((byte*)self + 4), null);
        }
        // A null pMsg takes this branch too: it stores 0, invalidates the site, and returns true.
        if (pMsg == null || PreTranslateMessage(pMsg) != 0)
        {
            *(int*)((byte*)self + 0x60C) = (int)pMsg;
            InvalidateSite(self, true);
        }
        else
        {
            *(int*)((byte*)self + 0x60C) = 0;
            *(int*)((byte*)self + 0x6B8) = 1;
            result = false;
        }
        bool finalResult = result;
        return finalResult;
    }

    /// <summary>
    /// After the base handler runs, this keeps the pair at 0x4AC/0x4B0 in step with 0x4A4/0x4A8.
    /// With a child site, one copy is always made and the other raises SetChanged only when its
    /// value differs. Zoomed mode decides which copy raises the change. Without a child site both
    /// are copied silently.
    /// </summary>
    internal static unsafe void CoolInPlaceActiveObject_OnTranslateAccelerator(MyCOleControl* self, int nPass)
    {
        Control_OnTranslateAccelerator((MyControl*)self, nPass);
        if (HasChildSite((MyCOleControl.CoolState*)((byte*)self + 0x604)))
        {
            if (IsZoomedToggle((ControlOptions*)((byte*)self + 0x600)))
            {
                *(int*)((byte*)self + 0x4B0) = *(int*)((byte*)self + 0x4A8);
                if (*(int*)((byte*)self + 0x4A4) != *(int*)((byte*)self + 0x4AC))
                {
                    *(int*)((byte*)self + 0x4AC) = *(int*)((byte*)self + 0x4A4);
                    SetChanged((MyControl*)self, 1U);
                }
            }
            else
            {
                *(int*)((byte*)self + 0x4AC) = *(int*)((byte*)self + 0x4A4);
                if (*(int*)((byte*)self + 0x4A8) != *(int*)((byte*)self + 0x4B0))
                {
                    *(int*)((byte*)self + 0x4B0) = *(int*)((byte*)self + 0x4A8);
                    SetChanged((MyControl*)self, 1U);
                }
            }
        }
        else
        {
            *(int*)((byte*)self + 0x4AC) = *(int*)((byte*)self + 0x4A4);
            *(int*)((byte*)self + 0x4B0) = *(int*)((byte*)self + 0x4A8);
        }
    }

    /// <summary>
    /// pr is treated as a 28-byte block that must not be empty. Bit 256 of the int at +24 is
    /// cleared, and a nonzero value at 0x498 goes to +20 in zoomed mode or to +16 otherwise. A zero
    /// value leaves both fields alone.
    /// </summary>
    internal static unsafe void EnablePrimaryVerb(MyCOleControl* self, RECT* pr)
    {
        if (!RectIsEmpty((void*)pr, 28U))
        {
            *(int*)((byte*)pr + 24) = *(int*)((byte*)pr + 24) & -257;
            if (*(int*)((byte*)self + 0x498) != 0)
            {
                if (IsZoomedToggle((ControlOptions*)((byte*)self + 0x600)))
                {
                    *(int*)((byte*)pr + 20) = *(int*)((byte*)self + 0x498);
                }
                else
                {
                    *(int*)((byte*)pr + 16) = *(int*)((byte*)self + 0x498);
                }
            }
        }
    }

    /// <summary>
    /// Stores the sum of the first int and the int at +8 of the current LineInfo at 0x7FC, then ORs
    /// in 38 (bits 2, 4 and 32).
    /// </summary>
    internal static unsafe void GetControlInfo(MyCOleControl* self)
    {
        *(int*)((byte*)self + 0x7FC) = GetLayoutYAxisAsc(GetLineInfo((ControlOptions*)((byte*)self + 0x600)));
        SetBits((MyCOleControl.wCoolFlags*)((byte*)self + 0x608), 38U);
    }

    /// <summary>
    /// The packed argument holds the multiplier in its high 16 bits and the divisor in its low 16
    /// bits, and each zero part takes a default. For example, 0x00030002 gives mul 3 and div 2,
    /// while 0 gives mul 10 and div 1. A zero denominator becomes 100.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool SetZoomScale(MyCOleControl* self, uint denominator, int scaleDivMultiplied)
    {
        uint d = (denominator != 0U) ? denominator : 100;
        uint mul = (uint)((ushort)(scaleDivMultiplied >> 16 & 0xFFFF));
        if (mul == 0) mul = 10;
        uint div = (uint)((ushort)(scaleDivMultiplied & 0xFFFF));
        if (div == 0) div = 1;
        // Bits 2 and 32 (34) are set only when one of the three stored values changes; the method
        // returns true either way.
        if (*(int*)((byte*)self + 0x7c0) != (int)d || *(int*)((byte*)self + 0x7c4) != (int)mul || *(int*)((byte*)self + 0x7c8) != (int)div)
        {
            *(int*)((byte*)self + 0x7c0) = (int)d;
            *(int*)((byte*)self + 0x7c4) = (int)mul;
            *(int*)((byte*)self + 0x7c8) = (int)div;
            SetBits((MyCOleControl.wCoolFlags*)((byte*)self + 0x608), 34U);
        }
        return true;
    }

    /// <summary>
    /// Rebuilds the placement block at 0x718–0x744 from zero and returns true only if the value at
    /// 0x730 or 0x738 differs from before. Outside zoomed mode all twelve fields stay zero.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool PlaceChanged(MyCOleControl* self)
    {
        bool needsRecalc = false;
        int oldVisLeft = *(int*)((byte*)self + 0x730);
        int oldVisTop = *(int*)((byte*)self + 0x738);
        *(int*)((byte*)self + 0x718) = 0;
        *(int*)((byte*)self + 0x71C) = 0;
        *(int*)((byte*)self + 0x720) = 0;
        *(int*)((byte*)self + 0x724) = 0;
        *(int*)((byte*)self + 0x728) = 0;
        *(int*)((byte*)self + 0x72C) = 0;
        *(int*)((byte*)self + 0x730) = 0;
        *(int*)((byte*)self + 0x734) = 0;
        *(int*)((byte*)self + 0x738) = 0;
        *(int*)((byte*)self + 0x73C) = 0;
        *(int*)((byte*)self + 0x740) = 0;
        *(int*)((byte*)self + 0x744) = 0;
        // The empty branch is the non-zoomed case, which keeps the zeroed block.
        if (!IsZoomedToggle((ControlOptions*)((byte*)self + 0x600)))
        {
        }
        else
        {
            *(int*)((byte*)self + 0x738) = *(int*)((byte*)self + 0x638);
            *(int*)((byte*)self + 0x720) = *(int*)((byte*)self + 0x738);
            // The cached line edges are used only when a line index is selected and both fields at
            // 0x1C and 0x3C are zero, the same condition OnScroll uses.
            if (*(int*)((byte*)self + 0x6CC) != 0 && *(int*)((byte*)self + 0x1c) == 0 && *(int*)((byte*)self + 0x3c) == 0)
            {
                // With storage support both edges are copied. Otherwise only the span is kept:
                // 0x6DC 100 and 0x6D8 40 give 0x738 = 0x720 = 60, and 0x730 stays 0.
                if (CanSaveToIStorage((ServerSite*)((byte*)self + 12)))
                {
                    *(int*)((byte*)self + 0x730) = *(int*)((byte*)self + 0x6D8);
                    *(int*)((byte*)self + 0x718) = *(int*)((byte*)self + 0x730);
                    *(int*)((byte*)self + 0x738) = *(int*)((byte*)self + 0x6DC);
                    *(int*)((byte*)self + 0x720) = *(int*)((byte*)self + 0x738);
                }
                else
                {
                    *(int*)((byte*)self + 0x738) = *(int*)((byte*)self + 0x6DC) - *(int*)((byte*)self + 0x6D8);
                    *(int*)((byte*)self + 0x720) = *(int*)((byte*)self + 0x738);
                }
            }
            // A nonzero value at 0x704 overrides both 0x730 and 0x738 with offsets from
            // 0x710/0x714 shifted by 0x718.
            if (*(int*)((byte*)self + 0x704) != 0)
            {
                *(int*)((byte*)self + 0x730) = *(int*)((byte*)self + 0x710) + *(int*)((byte*)self + 0x718);
                *(int*)((byte*)self + 0x738) = *(int*)((byte*)self + 0x714) + *(int*)((byte*)self + 0x718);
            }
            *(int*)((byte*)self + 0x728) = *(int*)((byte*)self + 0x720) - *(int*)((byte*)self + 0x718);
            *(int*)((byte*)self + 0x740) = *(int*)((byte*)self + 0x738) - *(int*)((byte*)self + 0x730);
        }
        if (*(int*)((byte*)self + 0x730) != oldVisLeft || *(int*)((byte*)self + 0x738) != oldVisTop)
        {
            needsRecalc = true;
        }
        return needsRecalc;
    }

    /// <summary>
    /// Computes a size and offset from the type at 0x1C and stores them as the first ints of the
    /// cached control and placeholder ranges. It returns true only when either of them changes.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool SetObjectRects(MyCOleControl* self)
    {
        int w;
        bool needsUpdate = false;
        int sz = 0;
        w = 0;
        uint type = (uint)(*(int*)((byte*)self + 0x1c));
        // type - 1 on a uint makes type 0 wrap to a large value that matches no case. So types 0,
        // 3, 5, 6 and 7 leave sz and w at 0, which resets both first ints.
        switch (type - 1) {
        case 0:
        case 1: {
            *(int*)((byte*)GetCachedControlSize(self) + 4) = *(int*)((byte*)self + 0x28);
            // sz keeps the raw difference and only w is clamped. For example, 0x28 = 10 and 0x1B8
            // = 20 give sz = -10 and w = 0, while 50 and 20 give 30 for both.
            sz = *(int*)((byte*)self + 0x28) - *(int*)((byte*)self + 0x1b8);
            int t2;
            if (sz > 0) {
                t2 = sz;
            }
            else {
                t2 = 0;
            }
            w = t2;
            *(int*)((byte*)GetCachedPlaceHolderSize(self) + 4) = *(int*)((byte*)self + 0x634) + *(int*)((byte*)self + 0x1c0) - w;
            break;
        }
        case 2:
            break;
        case 3:
        case 7:
            *(int*)((byte*)GetCachedPlaceHolderSize(self) + 4) = *(int*)((byte*)self + 0x28);
            // w is what remains of the span at 0x634 + 0x1C0 after subtracting 0x28, and sz is w
            // capped at the value at 0x634.
            w = *(int*)((byte*)self + 0x634) + *(int*)((byte*)self + 0x1c0) - *(int*)((byte*)self + 0x28);
            int t4;
            if (w < *(int*)((byte*)self + 0x634)) {
                t4 = w;
            }
            else {
                t4 = *(int*)((byte*)self + 0x634);
            }
            sz = t4;
            *(int*)((byte*)GetCachedControlSize(self) + 4) = sz + *(int*)((byte*)self + 0x1b8);
            break;
        case 4:
            break;
        case 5:
            break;
        case 6:
            break;
        }
        if (*(int*)GetCachedControlSize(self) != sz || *(int*)GetCachedPlaceHolderSize(self) != w)
        {
            *(int*)GetCachedControlSize(self) = sz;
            *(int*)GetCachedPlaceHolderSize(self) = w;
            needsUpdate = true;
        }
        bool result = needsUpdate;
        return result;
    }

    /// <summary>
    /// Without a scroll range this returns false and touches nothing. Otherwise the control range
    /// starts at 0x618 and the placeholder range ends one visible span later. For example, pos 10,
    /// 0x58 = 300 and 0x50 = 100 give end 210 in zoomed mode.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool RootPosChanged(MyCOleControl* self)
    {
        int pos, end;
        bool needsPos = false;
        if (!HasScrollRange((ControlOptions*)((byte*)self + 0x600)))
        {
        }
        else
        {
            pos = *(int*)((byte*)self + 0x618);
            if (IsZoomedToggle((ControlOptions*)((byte*)self + 0x600)))
            {
                *(int*)((byte*)GetControlSize(self) + 4) = *(int*)((byte*)self + 0x70);
                *(int*)((byte*)GetPlaceHolderSize(self) + 4) = *(int*)((byte*)self + 0x78);
                end = pos + *(int*)((byte*)self + 0x58) - *(int*)((byte*)self + 0x50);
            }
            else
            {
                *(int*)((byte*)GetControlSize(self) + 4) = *(int*)((byte*)self + 0x74);
                *(int*)((byte*)GetPlaceHolderSize(self) + 4) = *(int*)((byte*)self + 0x7C);
                end = pos + *(int*)((byte*)self + 0x5C) - *(int*)((byte*)self + 0x54);
            }
            if (*(int*)GetControlSize(self) != pos || *(int*)GetPlaceHolderSize(self) != end)
            {
                *(int*)GetControlSize(self) = pos;
                *(int*)GetPlaceHolderSize(self) = end;
                needsPos = true;
            }
            // If either range fails validation both are reset together, and the method reports a
            // change even if the positions matched.
            if (!IsRangeValid(GetControlSize(self)) || !IsRangeValid(GetPlaceHolderSize(self)))
            {
                ResetRange(GetControlSize(self));
                ResetRange(GetPlaceHolderSize(self));
                needsPos = true;
            }
        }
        bool result = needsPos;
        return result;
    }

    /// <summary>
    /// On success the object rects are recomputed from the new scroll location; on failure the
    /// embedded bits (3) are set instead. The server call's result is passed back unchanged.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool SetRootPos(MyCOleControl* self, int setRect)
    {
        bool changed = SetServerScrollLocation((ServerSite*)((byte*)self + 12), setRect);
        if (changed)
        {
            SetObjectRects(self);
        }
        else
        {
            SetEmbedded((MyCOleControl.wCoolFlags*)((byte*)self + 0x608));
        }
        return changed;
    }

    /// <summary>
    /// The position rect is applied only when the clip rect passes the server-site check; otherwise
    /// only the embedded bits are set.
    /// </summary>
    internal static unsafe void OnPosRectChange(MyCOleControl* self, PositionRect* prcPos, ClipRect* prcClip)
    {
        if (IsValidIStream((ServerSite*)((byte*)self + 12), prcClip))
        {
            DoOnPosRectChange(self, prcPos);
        }
        else
        {
            SetEmbedded((MyCOleControl.wCoolFlags*)((byte*)self + 0x608));
        }
    }

    /// <summary>
    /// The clip rect is stored in the server site before the object rects are updated, so the
    /// update sees the new clip.
    /// </summary>
    internal static unsafe void OnClipRectChange(MyCOleControl* self, ClipRect* prcNew)
    {
        SetSiteClipRect((ServerSite*)((byte*)self + 12), prcNew);
        UpdateObjectRects(self, false);
    }

    /// <summary>
    /// COOL_PING_ALL additionally sets the embedded bits; every mode is still returned to the
    /// caller.
    /// </summary>
    internal static unsafe ServerSite.PingMode GetCoolPingMode(MyCOleControl* self)
    {
        ServerSite.PingMode mode = GetPingMode((ServerSite*)((byte*)self + 12));
        if (mode == ServerSite.PingMode.COOL_PING_ALL)
        {
            SetEmbedded((MyCOleControl.wCoolFlags*)((byte*)self + 0x608));
        }
        return mode;
    }

    /// <summary>
    /// Forwards to the overload that takes the stored MSG pointer, but only while that message
    /// still passes PreTranslateMessage. Otherwise the stored pointer is cleared and false is
    /// returned without sending.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool SendTranslateAcceleratorToChildSite(MyCOleControl* self, uint nMessage, uint wParam, int lParam, int* pRes)
    {
        bool result = true;
        if (*(int*)((byte*)self + 0x60C) != 0 && PreTranslateMessage((MSG*)(*(int*)((byte*)self + 0x60C))) != 0)
        {
            result = SendTranslateAcceleratorToChildSite((MSG*)(*(int*)((byte*)self + 0x60C)), nMessage, wParam, lParam, pRes);
        }
        else
        {
            *(int*)((byte*)self + 0x60C) = 0;
            result = false;
        }
        return result;
    }

    /// <summary>
    /// Extra work happens only when the base pre-translation handles the message. The ambient
    /// property is posted only when the site exposes an IOleControl and reports an instance size
    /// below 1400.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HandleTranslateAccelerator(MyCOleControl* self, MSG* pMsg)
    {
        bool result = Control_PreTranslateMessage((MyControl*)self, pMsg);
        if (result)
        {
            if (NeedsRedraw(self))
            {
                SetChanged((MyCOleControl.wCoolFlags*)((byte*)self + 0x608), true);
            }
            if (ToIOleControl((ServerSite*)((byte*)self + 12)) != null && GetInstanceSize((ServerSite*)((byte*)self + 12)) < 1400U)
            {
                PostAmbientProperty((MyCOleControl.CoolState*)((byte*)self + 0x604));
            }
        }
        return result;
    }

    /// <summary>
    /// GetKeyState sets the high bit (0x8000) when the key is down; 17 is the Win32 virtual-key
    /// code for Ctrl.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool IsControlKeyDown()
    {
        int num;
        if ((GetKeyState(17) & 32768) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// 16 is the Win32 virtual-key code for Shift; the high bit again means the key is down.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool IsShiftKeyDown()
    {
        int num;
        if ((GetKeyState(16) & 32768) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Reads the raw value at byte offset 368 of the server site.
    /// </summary>
    internal static unsafe uint Object_GetHeight_PartA(ServerSite* self)
    {
        uint result = (uint)(*(int*)((byte*)self + 368));
        return result;
    }

    /// <summary>
    /// Passes the value at offset 396 to Bitmap_Height and returns its result.
    /// </summary>
    internal static unsafe uint Object_GetHeight_PartB(ServerSite* self)
    {
        uint result = Bitmap_Height(self, (uint)(*(int*)((byte*)self + 396)));
        return result;
    }

    /// <summary>
    /// The sense is inverted: this returns true when bit 256 of the 16-bit word at 290 is clear.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasPaintSurface(ServerSite* self)
    {
        int num;
        if ((*(ushort*)((byte*)self + 290) & 256) == 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Also inverted: true when bit 512 of the same 16-bit word at 290 is clear.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasPalette(ServerSite* self)
    {
        int num;
        if ((*(ushort*)((byte*)self + 290) & 512) == 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Tests bit 16 of the options word.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsRunning(ControlOptions* wFlags)
    {
        int num;
        if ((*(int*)wFlags & 16) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Tests bit 64 of the options word.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsContainer(ControlOptions* wFlags)
    {
        int num;
        if ((*(int*)wFlags & 64) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Tests bit 8192 of the options word.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsActive(ControlOptions* wFlags)
    {
        int num;
        if ((*(int*)wFlags & 8192) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Only the first 32-bit value of RHS is copied; the rest of rc keeps its prior contents.
    /// </summary>
    internal static unsafe tagRECT* InitRect0(tagRECT* rc, tagRECT* RHS)
    {
        *(int*)rc = *(int*)RHS;
        tagRECT* result = rc;
        return result;
    }

    /// <summary>
    /// Sets bit 2 of the layout word. SetYAxisUp clears this same bit, so whichever of the two runs
    /// last decides its state.
    /// </summary>
    internal static unsafe void SetXAxisFoward(AxisRange.Layout* self)
    {
        *(int*)self |= 2;
    }

    internal static unsafe void SetYAxisUp(AxisRange.Layout* self)
    {
        *(int*)self &= -3;
    }

    /// <summary>
    /// The layout word sits at byte offset 8 inside AxisRange.
    /// </summary>
    internal static unsafe void SetLayoutXAxisFoward(AxisRange* self)
    {
        SetXAxisFoward((AxisRange.Layout*)((byte*)self + 8));
    }

    internal static unsafe void SetLayoutYAxisUp(AxisRange* self)
    {
        SetYAxisUp((AxisRange.Layout*)((byte*)self + 8));
    }

    /// <summary>
    /// Returns the sum of the first int and the int at +8; GetControlInfo stores this result at
    /// 0x7FC.
    /// </summary>
    internal static unsafe int GetLayoutYAxisAsc(LineInfo* self)
    {
        int returnValue = *(int*)self + *(int*)((byte*)self + 8);
        return returnValue;
    }

    /// <summary>
    /// Despite the Set name, this clears bit 2 of the action word.
    /// </summary>
    internal static unsafe void SetHPalChange(CacheInfo.Action* self)
    {
        *(int*)self &= -3;
    }

    /// <summary>
    /// Despite the Set name, this clears bit 4 of the action word.
    /// </summary>
    internal static unsafe void SetHasSurfBeenModified(CacheInfo.Action* self)
    {
        *(int*)self &= -5;
    }

    /// <summary>
    /// Bit 8 records whether the surface is reused.
    /// </summary>
    internal static unsafe void SetReuseSurface(CacheInfo.Action* self, [MarshalAs(UnmanagedType.U1)] bool value)
    {
        if (value)
        {
            *(int*)self |= 8;
        }
        else
        {
            *(int*)self &= -9;
        }
    }

    /// <summary>
    /// Clears every bit present in flag and keeps the rest.
    /// </summary>
    internal static unsafe void SetXAxisAdvisability(CacheInfo.Action* self, uint flag)
    {
        *(int*)self &= ~(int)flag;
    }

    /// <summary>
    /// Calls InitRect on the Point with a value of 0 and a size of 32 bytes.
    /// </summary>
    internal static unsafe void SetInvalid(Point* self)
    {
        InitRect((void*)self, 0, 32U);
    }

    internal static unsafe Point* SetInvalidAndReturnThis(Point* self)
    {
        SetInvalid(self);
        return self;
    }

    internal static unsafe void LogRect(Point* self)
    {
    }

    /// <summary>
    /// VerbFlags uses bit 1 for this override, and then 2, 4, 8, 16, 32 and 64 for allowed, full
    /// screen, extent, refresh, design-time and data source row.
    /// </summary>
    internal static unsafe void SetPrimaryVerbOverride(COleControl.VerbFlags* self, [MarshalAs(UnmanagedType.U1)] bool value)
    {
        if (value)
        {
            *(int*)self |= 1;
        }
        else
        {
            *(int*)self &= -2;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsPrimaryVerbOverriden(COleControl.VerbFlags* self)
    {
        int num;
        if ((*(int*)self & 1) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Same effect as SetPrimaryVerbOverride(self, false).
    /// </summary>
    internal static unsafe void UnsetPrimaryVerbOverriden(COleControl.VerbFlags* self)
    {
        *(int*)self &= -2;
    }

    internal static unsafe void SetPrimaryVerbAllowed(COleControl.VerbFlags* self, [MarshalAs(UnmanagedType.U1)] bool value)
    {
        if (value)
        {
            *(int*)self |= 2;
        }
        else
        {
            *(int*)self &= -3;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool GetPrimaryVerbAllowed(COleControl.VerbFlags* self)
    {
        int num;
        if ((*(int*)self & 2) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    internal static unsafe void SetAllowFullScreen(COleControl.VerbFlags* self, [MarshalAs(UnmanagedType.U1)] bool value)
    {
        if (value)
        {
            *(int*)self |= 4;
        }
        else
        {
            *(int*)self &= -5;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool GetAllowFullScreen(COleControl.VerbFlags* self)
    {
        int num;
        if ((*(int*)self & 4) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    internal static unsafe void SetAllowExtent(COleControl.VerbFlags* self, [MarshalAs(UnmanagedType.U1)] bool value)
    {
        if (value)
        {
            *(int*)self |= 8;
        }
        else
        {
            *(int*)self &= -9;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool GetAllowExtent(COleControl.VerbFlags* self)
    {
        int num;
        if ((*(int*)self & 8) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    internal static unsafe void SetAllowRefresh(COleControl.VerbFlags* self, [MarshalAs(UnmanagedType.U1)] bool value)
    {
        if (value)
        {
            *(int*)self |= 16;
        }
        else
        {
            *(int*)self &= -17;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool GetAllowRefresh(COleControl.VerbFlags* self)
    {
        int num;
        if ((*(int*)self & 16) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    internal static unsafe void SetDesignTimeObject(COleControl.VerbFlags* self, [MarshalAs(UnmanagedType.U1)] bool value)
    {
        if (value)
        {
            *(int*)self |= 32;
        }
        else
        {
            *(int*)self &= -33;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool GetDesignTimeObject(COleControl.VerbFlags* self)
    {
        int num;
        if ((*(int*)self & 32) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Same effect as SetDesignTimeObject(self, false).
    /// </summary>
    internal static unsafe void UnsetDesignTimeObject(COleControl.VerbFlags* self)
    {
        *(int*)self &= -33;
    }

    internal static unsafe void SetDataSourceRowNotCurrent(COleControl.VerbFlags* self, [MarshalAs(UnmanagedType.U1)] bool value)
    {
        if (value)
        {
            *(int*)self |= 64;
        }
        else
        {
            *(int*)self &= -65;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsDataSourceRowNotCurrent(COleControl.VerbFlags* self)
    {
        int num;
        if ((*(int*)self & 64) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// ORs any bit combination into VerbFlags without clearing existing bits.
    /// </summary>
    internal static unsafe void SetFlagMode(COleControl.VerbFlags* self, uint flag)
    {
        *(int*)self |= (int)flag;
    }

    internal static unsafe void InitOleControlForMenu(COleControl* self)
    {
        InitCOleControl(self);
    }

    /// <summary>
    /// Zeroes the ints at byte offsets 56 and 60 of the COleControl.
    /// </summary>
    internal static unsafe void ResetOffsets(COleControl* self)
    {
        *(int*)((byte*)self + 60) = 0;
        *(int*)((byte*)self + 56) = 0;
    }

    /// <summary>
    /// ORs bit 16 into the state word.
    /// </summary>
    internal static unsafe void SetCoolTrackFlag(MyCOleControl.CoolState* self)
    {
        *(int*)self |= 16;
    }

    /// <summary>
    /// ORs bit 32 into the state word.
    /// </summary>
    internal static unsafe void SetCoolMouseDownFlag(MyCOleControl.CoolState* self)
    {
        *(int*)self |= 32;
    }

    /// <summary>
    /// Clears bit 32, leaving all other bits set.
    /// </summary>
    internal static unsafe void ClearMouseDownFlag(MyCOleControl.CoolState* self)
    {
        *(int*)self &= -33;
    }

    /// <summary>
    /// Tests bit 128 of the state word.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsCoolTrackFlagSet(MyCOleControl.CoolState* self)
    {
        int num;
        if ((*(int*)self & 128) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Tests bit 256 of the state word.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsCoolHotTrackFlagSet(MyCOleControl.CoolState* self)
    {
        int num;
        if ((*(int*)self & 256) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }

    /// <summary>
    /// Tests bit 2048 of the state word.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool IsCoolMouseDownFlagSet(MyCOleControl.CoolState* self)
    {
        int num;
        if ((*(int*)self & 2048) != 0) {
            num = 1;
        }
        else {
            num = 0;
        }
        bool flag = num != 0;
        return flag;
    }
}
