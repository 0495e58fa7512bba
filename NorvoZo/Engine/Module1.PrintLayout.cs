/*
 * Paint, print and page-layout helpers that reach into a TextLayout block by raw byte offsets
 * instead of typed fields. Several offsets are shared state: the ints at 2080 and 2084 are the
 * lower and upper bounds that _tl_clip_vx clamps to, and the page-length methods write them. The
 * int at 2228 holds the working page length. The pair at 2036 and 2040 is a scale ratio set by
 * _tl_get_job_info and read by _tl_pos_to_grid_loc, so job info must be computed first. A 14-entry
 * table at offset 1932, three bytes per entry, is kept ordered by _tl_pf_levels and _tl_pf_line.
 */
using System;
using System.Runtime.InteropServices;

internal unsafe partial class Module1
{
    /// <summary>
    /// Overwrites the first 32 bits of the flags with v and returns the same pointer so calls can
    /// be chained.
    /// </summary>
    internal static TextLayout.Flags* _tl_pli_set(TextLayout.Flags* pli, uint v)
    {
        *(int*)pli = (int)v;
        return pli;
    }

    /// <summary>
    /// Result is non-zero only when a bit set in *pf is also set in the flags; for example, flags
    /// 0x30 and mask 0x10 give 0x10.
    /// </summary>
    internal static uint _tl_pli_and(TextLayout.Flags* pli, uint* pf)
    {
        uint result = (uint)(*(int*)pli & *(int*)pf);
        return result;
    }

    /// <summary>
    /// Adds the bits of pli2 to pli; bits already set in pli are kept.
    /// </summary>
    internal static void _tl_pli_orset(TextLayout.Flags* pli, TextLayout.Flags* pli2)
    {
        *(int*)pli = *(int*)pli | *(int*)pli2;
    }

    internal static void tl_paint_one(TextLayout* dw, PrintDC* dcPrint)
    {
        // The limit state must be set before painting, because tl_paint_do reads it from the same
        // layout block.
        limits_one((Limits.State*)((byte*)dw + 1978));
        tl_paint_do(dw, dcPrint, 0);
    }

    internal static void tl_paint(TextLayout* dw, PaintContext* context)
    {
        // Goes through the tl_paint_do overload that takes a PaintContext rather than a PrintDC.
        tl_paint_do(dw, context, 0, false);
    }

    /// <summary>
    /// Clamps x to the bounds stored at 2080 (low) and 2084 (high), testing the low bound first.
    /// With low 10 and high 50, x=5 gives 10, x=30 gives 30 and x=70 gives 50. If low exceeds high,
    /// every x above low returns high.
    /// </summary>
    internal static int _tl_clip_vx(TextLayout* dw, int x)
    {
        byte* d = (byte*)dw;
        int result;
        if (x <= *(int*)(d + 2080))
        {
            result = *(int*)(d + 2080);
        }
        else
        {
            int clipped;
            if (x >= *(int*)(d + 2084))
            {
                clipped = *(int*)(d + 2084);
            }
            else
            {
                clipped = x;
            }
            result = clipped;
        }
        return result;
    }

    internal static void _tl_elts_limit(TextLayout* dw, PrintDC* dcPrint)
    {
        // As in tl_paint_one, the limit state is changed before the element pass that reads it.
        limits_all((Limits.State*)((byte*)dw + 1978));
        tl_paint_elts(dw, dcPrint, 0);
    }

    internal static void elts_limit_internal(TextLayout* dw, PrintDC* dcPrint)
    {
        // Toggles the limit state, then runs the internal element pass, which depends on that new
        // state.
        limits_toggle_internal((Limits.State*)((byte*)dw + 1978));
        tl_paint_elts_internal(dw, dcPrint, 0);
    }

    internal static AL* LeftMargin(TextLayout* dw)
    {
        // Returns a pointer into the layout itself, so writes through it change the layout; the
        // three margins sit 8 bytes apart at 2124, 2132 and 2140.
        AL* result = (AL*)((byte*)dw + 2124);
        return result;
    }

    internal static AL* RightMargin(TextLayout* dw)
    {
        AL* result = (AL*)((byte*)dw + 2132);
        return result;
    }

    internal static AL* TopMargin(TextLayout* dw)
    {
        AL* result = (AL*)((byte*)dw + 2140);
        return result;
    }

    internal static void print_handler_clear(PrintHandler* handler)
    {
        // Clears bytes 0 through 327. The int at offset 328, which print_handler_end_page passes
        // to the flush, lies outside that range and so survives a reset.
        memset_nochk(handler, 0, 328U);
    }

    internal static void print_handler_reset(PrintHandler* handler)
    {
        // Reset is only a clear. Any state a handler needs after a reset must be set again by its
        // caller.
        print_handler_clear(handler);
    }

    /// <summary>
    /// Has no body, so the print and assess destructors that forward here release nothing.
    /// </summary>
    internal static void print_handler_destruct(PrintHandler* handler)
    {
    }

    internal static void print_handler_end_page(PrintHandler* handler)
    {
        // The flag at 320 is cleared by the reset, so a second call with nothing new added does
        // nothing.
        if (*(int*)((byte*)handler + 320) != 0)
        {
            print_handler_flush(*(int*)((byte*)handler + 328), handler);
            print_handler_reset(handler);
        }
    }

    internal static PageOp* page_op_construct(PageOp* op)
    {
        // Only the line list at offset 16 is initialised; the other bytes of the op keep whatever
        // they held.
        line_list_init((LineList*)((byte*)op + 16));
        return op;
    }

    internal static PrintJob* print_job_construct(PrintJob* job, TextLayout* dw, PrintDC* dc)
    {
        // A PrintJob is used as a PrintHandler from its first byte; print mode always passes false
        // for the assess flag.
        print_handler_construct((PrintHandler*)job, dw, dc, PrintHandler.Mode.Print, false);
        return job;
    }

    internal static void print_job_destruct(PrintJob* job)
    {
        print_handler_destruct((PrintHandler*)job);
    }

    internal static AssessJob* assess_job_construct(AssessJob* job, TextLayout* dw, PrintDC* dc,
        [MarshalAs(UnmanagedType.U1)] bool fAssessMode)
    {
        // Same layout as print_job_construct, but in assess mode, with the caller's flag passed
        // through as a one-byte bool.
        print_handler_construct((PrintHandler*)job, dw, dc, PrintHandler.Mode.Assess, fAssessMode);
        return job;
    }

    internal static void assess_job_destruct(AssessJob* job)
    {
        print_handler_destruct((PrintHandler*)job);
    }

    internal static void tl_end_job(TextLayout* dw)
    {
        byte* d = (byte*)dw;
        // The int at 2048 holds the kind of the active element job; zero means no job, and the
        // method then does nothing.
        if (*(int*)(d + 2048) != 0)
        {
            ElementKind kind = (ElementKind)(*(int*)(d + 2048));
            *(int*)(d + 2048) = 0;
            // The kind is already zeroed before these calls, so any nested call to tl_end_job
            // finds no job.
            _tl_paint_page_data(dw);
            _tl_paint_merge_ruler_defaults((TextView*)dw);
            _tl_pli_clear((TextLayout.Flags*)(d + 1540), 48U);
            // After the page is painted, flag mask 48 is cleared and the limit state is set to 15,
            // before the job is completed or aborted.
            limits_set((Limits.State*)(d + 1978), 15U);
            // Document, Footer and Watermark jobs are completed. Header jobs are left open. Any
            // other kind is aborted.
            switch (kind)
            {
            case ElementKind.Document:
            case ElementKind.Footer:
            case ElementKind.Watermark:
                complete_job((TextLayout.Job*)(d + 1544), true);
                break;
            case ElementKind.Header:
                break;
            default:
                abort_job((TextLayout.Job*)(d + 1544));
                break;
            }
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static bool _tl_mark_current_line(TextLayout* dw, PrintDC* pliDetail)
    {
        byte* d = (byte*)dw;
        bool result = false;
        // Marks only while printing and only when the point (2192, 2196) lies in the inclusive x
        // range 1656..1664 and the inclusive y range 1660..1668.
        if (job_is_printing((TextLayout.Flags*)(d + 1540))
            && *(int*)(d + 2192) <= *(int*)(d + 1664)
            && *(int*)(d + 2192) >= *(int*)(d + 1656)
            && *(int*)(d + 2196) >= *(int*)(d + 1660)
            && *(int*)(d + 2196) <= *(int*)(d + 1668))
        {
            *(int*)(d + 1720) = *(int*)(d + 1720) + 1;
            // The counter at 1720 cycles through 1 to 5: 5 becomes 6 and is reset to 1. The
            // unsigned comparison also resets any negative value to 1.
            if ((uint)(*(int*)(d + 1720)) > 5U)
            {
                *(int*)(d + 1720) = 1;
            }
            _tl_paint_draw_TF_line(dw, pliDetail, false);
            // Code 1041 is sent with the current counter value and the int at offset 4 of the
            // layout.
            _tl_pf_mark(dw, 1041U, (uint)(*(int*)(d + 1720)), *(int*)(d + 4), 0);
            result = true;
        }

        return result;
    }

    internal static void _tl_pf_levels(TextLayout* dw, int v, uint group)
    {
        byte* d = (byte*)dw;
        // Levels are stored relative to the int at 1840. Each table entry is a one-byte group
        // followed by a two-byte level, and the int at 1974 is an entry count.
        v = v - *(int*)(d + 1840);
        uint i;
        byte* dir_entries = d + 1932;
        // Group 5 is a marker. It goes in the first slot that is empty (level 0) or already holds
        // a marker, and the count becomes that index plus one. If no slot qualifies, the count
        // stays zeroed.
        if (group == 5U)
        {
            *(int*)(d + 1974) = 0;
            for (i = 0U; i < 14U; i++)
            {
                if (*(ushort*)(dir_entries + i * 3U + 1U) == 0 || dir_entries[i * 3U] == 5)
                {
                    *(sbyte*)(dir_entries + i * 3U) = 5;
                    *(short*)(dir_entries + i * 3U + 1U) = (short)v;
                    *(int*)(d + 1974) = (int)i + 1;
                    return;
                }
            }
            return;
        }
        // Non-positive relative levels are ignored for ordinary groups.
        if (v <= 0)
        {
            return;
        }
        for (i = 0U; i < 14U; i++)
        {
            // When the scan reaches the marker, the marker moves down one slot with its level, and
            // the new entry takes its place. A marker in the last slot leaves no room, so nothing
            // is inserted.
            if (dir_entries[i * 3U] == 5)
            {
                if (i >= 13U)
                {
                    break;
                }
                *(int*)(d + 1974) = (int)i + 2;
                *(sbyte*)(dir_entries + i * 3U + 3U) = 5;
                *(ushort*)(dir_entries + i * 3U + 4U) = *(ushort*)(dir_entries + i * 3U + 1U);
                *(sbyte*)(dir_entries + i * 3U) = (sbyte)group;
                *(short*)(dir_entries + i * 3U + 1U) = (short)v;
                return;
            }
            uint level = *(ushort*)(dir_entries + i * 3U + 1U);
            // An empty slot or an entry at the same level is overwritten in place, so each level
            // appears only once.
            if (level == 0U || (int)level == v)
            {
                *(sbyte*)(dir_entries + i * 3U) = (sbyte)group;
                *(short*)(dir_entries + i * 3U + 1U) = (short)v;
                return;
            }
            // Entries are kept in ascending level order. Smaller levels are skipped until a larger
            // one gives the insertion point.
            if (level < (uint)v)
            {
                continue;
            }
            if (*(int*)(d + 1974) != 0)
            {
                // A non-zero count of 14 means the table is full, so the insert is refused;
                // otherwise the count grows by one.
                if (*(int*)(d + 1974) == 14)
                {
                    return;
                }
                *(int*)(d + 1974) = *(int*)(d + 1974) + 1;
            }
            if (i != 13U)
            {
                // Shifts entries i..12 down one slot, so slot 13 drops off. For levels [3,7] and
                // v=5, the 7 moves to slot 2 and 5 is written at slot 1, giving [3,5,7].
                memmove_nochk(dir_entries + i * 3U + 3U, dir_entries + i * 3U, (14U - i - 1U) * 3U);
            }
            *(sbyte*)(dir_entries + i * 3U) = (sbyte)group;
            *(short*)(dir_entries + i * 3U + 1U) = (short)v;
            return;
        }
    }

    internal static void _tl_pf_line(TextLayout* dw, PAGE_DIR_ENTRY* dir_entries, uint i)
    {
        byte* entries = (byte*)dir_entries;
        if (i < 13U)
        {
            // Removes entry i by moving later entries up one slot. The freed last slot, at byte
            // 39, is then reset to group 1 with level 0. For i of 13, only that reset happens.
            memmove_nochk(entries + i * 3U, entries + i * 3U + 3U, (14U - i - 1U) * 3U);
        }
        *(sbyte*)(entries + 39) = 1;
        *(short*)(entries + 40) = 0;
    }

    internal static MapTable* map_table_construct(MapTable* table)
    {
        // Only the line list at offset 12 is initialised.
        line_list_init((LineList*)((byte*)table + 12));
        return table;
    }

    internal static void _tl_get_job_info(TextLayout* dw, PrintDC* dcPrint)
    {
        byte* d = (byte*)dw;
        *(int*)(d + 2028) = 1;
        *(int*)(d + 2032) = 1;
        // Both factors start at 1. A width at 2004 below 10 sets the factor at 2028 to 100; a
        // width below 100 sets it to 10.
        uint innerPixWidth = (uint)(*(int*)(d + 2004));
        if (innerPixWidth < 10U)
        {
            *(int*)(d + 2028) = 100;
        }
        else if (innerPixWidth < 100U)
        {
            *(int*)(d + 2028) = 10;
        }
        // Leaves 2032 equal to 10 raised to the width's digit count minus 3, for widths of 1000 or
        // more. For example, 25000 becomes 250, then 25 and 2 each multiply by 10, giving 100.
        // Widths under 1000 keep 1.
        innerPixWidth /= 100U;
        while (true)
        {
            innerPixWidth /= 10U;
            if (innerPixWidth < 1U)
            {
                break;
            }
            *(int*)(d + 2032) = *(int*)(d + 2032) * 10;
        }

        // A value at 1996 below 100 moves one factor of ten from 2028 over to 2032.
        if ((uint)(*(int*)(d + 1996)) < 100U)
        {
            *(int*)(d + 2032) = *(int*)(d + 2032) * 10;
            if ((uint)(*(int*)(d + 2028)) > 1U)
            {
                *(int*)(d + 2028) = (int)((uint)(*(int*)(d + 2028)) / 10U);
            }
        }

        // Mode 2 at 2020 computes nothing here; _tl_pos_to_grid_loc then returns positions
        // unchanged.
        if (*(int*)(d + 2020) != 2)
        {
            *(int*)(d + 2036) = *(int*)(d + 1996) * 720;
            if (*(int*)(d + 2020) == 0)
            {
                int capIndex;
                // Device capability 88 is queried when the job is rotated, and 90 otherwise.
                if (job_is_rotated((JobInfo*)(d + 1536)))
                {
                    capIndex = 88;
                }
                else
                {
                    capIndex = 90;
                }
                uint divisor = (uint)(dc_get_caps(dcPrint, capIndex) * *(int*)(d + 376) * *(int*)(d + 2032) * *(int*)(d + 1996));
                uint ratio = (uint)(*(int*)(d + 2028) * 25400 * *(int*)(d + 2004)) / divisor * (uint)(*(int*)(d + 2032));
                uint step = 1U;
                // Reduces ratio to its leading digit, with step holding the matching power of ten.
                while (ratio >= 10U)
                {
                    ratio /= 10U;
                    step *= 10U;
                }

                // Picks a 1-2-5 step above the leading digit: 37 becomes 3 with step 10, then 50;
                // 120 becomes 1 with step 100, then 200; 7 becomes 10. A ratio of 0 keeps step 1.
                if (ratio >= 5U)
                    step *= 10U;
                else if (ratio >= 2U)
                    step *= 5U;
                else if (ratio >= 1U)
                    step *= 2U;
                // Moves common factors of ten out of both step and 2028. For example, 2028=10 with
                // step 50 becomes 1 with step 5.
                while ((uint)(*(int*)(d + 2028)) > 1U && step % 10U == 0U)
                {
                    *(int*)(d + 2028) = (int)((uint)(*(int*)(d + 2028)) / 10U);
                    step /= 10U;
                }

                *(int*)(d + 2024) = (int)step;
                *(int*)(d + 2036) = *(int*)(d + 2036) * (*(int*)(d + 2024) * *(int*)(d + 2032));
                *(int*)(d + 2040) = *(int*)(d + 2004) * 127 * *(int*)(d + 2028);
            }
            else
            {
                *(int*)(d + 2040) = *(int*)(d + 2000) * 127;
            }

            // Divides 2036 and 2040 by ten while both are multiples of ten. Their ratio, which is
            // all the grid conversion uses, keeps its value.
            while ((uint)(*(int*)(d + 2040)) % 10U == 0U && (uint)(*(int*)(d + 2036)) % 10U == 0U)
            {
                *(int*)(d + 2036) = (int)((uint)(*(int*)(d + 2036)) / 10U);
                *(int*)(d + 2040) = (int)((uint)(*(int*)(d + 2040)) / 10U);
            }
        }
    }

    internal static int _tl_pos_to_grid_loc(TextLayout* dw, int pos, ElementKind coltype)
    {
        byte* d = (byte*)dw;
        bool beyondLimit = false;
        bool negative = false;
        int limit;
        // Positions are limited by the int at 1592 when the job is rotated, and by 1596 otherwise.
        if (job_is_rotated((JobInfo*)(d + 1536)))
        {
            limit = *(int*)(d + 1592);
        }
        else
        {
            limit = *(int*)(d + 1596);
        }

        int result;
        if (*(int*)(d + 2020) == 2)
        {
            result = pos;
        }
        else
        {
            uint loc;
            if (pos == 0)
            {
                loc = 0U;
            }
            else
            {
                // The sign is removed here and restored at the end, so rounding treats negative
                // positions the same as positive ones.
                if (pos < 0)
                {
                    pos = -pos;
                    negative = true;
                }

                // Kinds other than Frame, and outside the Header..Watermark value range, are
                // clamped to the limit once they reach it. The excepted kinds are converted even
                // past the limit.
                if (pos >= limit && coltype != ElementKind.Frame
                    && (coltype < ElementKind.Header || coltype > ElementKind.Watermark))
                {
                    loc = (uint)limit;
                }
                else
                {
                    if (pos >= limit)
                    {
                        beyondLimit = true;
                    }
                    // Rounds pos*2040/2036 to the nearest whole cell, then scales back by 2036.
                    // Only mode 1 rounds the final division by 2040; mode 0 truncates. With
                    // 2036=10 and 2040=3, pos 7 gives 2 cells and 20, then 6 in mode 0 or 7 in
                    // mode 1.
                    uint cells = (uint)(pos * *(int*)(d + 2040) + (int)((uint)(*(int*)(d + 2036)) / 2U)) / (uint)(*(int*)(d + 2036));
                    loc = cells * (uint)(*(int*)(d + 2036));
                    if (*(int*)(d + 2020) != 0)
                    {
                        loc += (uint)(*(int*)(d + 2040)) / 2U;
                    }

                    loc /= (uint)(*(int*)(d + 2040));
                    // A zero result becomes one rounded unit for rulers and stays 0 otherwise. A
                    // result past the limit, from a position under the limit, loses one unit for
                    // rulers and is clamped to the limit for other kinds.
                    if (loc == 0U || loc > (uint)limit && !beyondLimit)
                    {
                        uint unit = (uint)(*(int*)(d + 2036) + (int)((uint)(*(int*)(d + 2040)) / 2U)) / (uint)(*(int*)(d + 2040));
                        if (loc == 0U)
                        {
                            if (coltype == ElementKind.Ruler)
                            {
                                loc = unit;
                            }
                        }
                        else if (coltype == ElementKind.Ruler)
                        {
                            loc -= unit;
                        }
                        else
                        {
                            loc = (uint)limit;
                        }
                    }
                }
            }

            if (negative)
                result = -(int)loc;
            else
                result = (int)loc;
        }

        return result;
    }

    internal static int _tl_get_working_page_len(TextLayout* dw, PrintDC* dcPrint)
    {
        byte* d = (byte*)dw;
        int result;

        // The int at 1760 is used as the address of an int array indexed from 1 by the page number
        // at 2052; the selected element is this page's bottom.
        int* pagebottom = (int*)(*(int*)(d + 1760) + *(int*)(d + 2052) * 4 - 4);
        *(int*)(d + 2228) = *pagebottom - *(int*)(d + 1780);
        // On page 1 only the page length at 2228 is set; the clamp bounds at 2080 and 2084 are
        // left as they were.
        if (*(int*)(d + 2052) == 1)
        {
            result = *(int*)(d + 2228);
        }
        else
        {
            *(int*)(d + 2080) = pagebottom[-1] - *(int*)(d + 1780);
            // For later pages, the low bound is the previous page's bottom, the result is this
            // page's own length, and the high bound starts as the larger of 2228 and 1596.
            result = *(int*)(d + 2228) - *(int*)(d + 2080);
            int _pagelen;
            if (*(int*)(d + 2228) > *(int*)(d + 1596))
                _pagelen = *(int*)(d + 2228);
            else
                _pagelen = *(int*)(d + 1596);

            *(int*)(d + 2084) = _pagelen;

            Document* doc = (Document*)(d + 12);
            // The mode at offset 28 adjusts the high bound; values not listed keep the maximum set
            // above.
            switch (*(int*)(d + 28))
            {
                case 0:
                    // Lifts a negative low bound to 0 only when the int at 60 is zero, page
                    // handling exceeds 1 and the document is free form.
                    if (*(int*)(d + 2080) < 0
                    && *(int*)(d + 60) == 0
                    && doc_page_handling(doc) > 1U
                    && doc_is_free_form(doc))
                    {
                        *(int*)(d + 2080) = 0;
                    }
                    break;
                case 1:
                case 2:
                    if (!doc_is_form(doc, true))
                    {
                        *(int*)(d + 2084) = *(int*)(d + 2228);
                    }
                    else
                    {
                        // Forms can extend the high bound by half of 1596 less the gap 56-1568.
                        // With 1596=1000, 56=700 and 1568=400, extra is 200.
                        int extra = *(int*)(d + 1596) / 2 - (*(int*)(d + 56) - *(int*)(d + 1568));
                        int _add;
                        if (extra > 0)
                        {
                            _add = *(int*)(d + 2228) + extra;
                        }
                        else
                        {
                            _add = *(int*)(d + 2228);
                        }
                        *(int*)(d + 2084) = _add;
                    }
                    break;
                case 4:
                case 8:
                    if (!doc_is_form(doc, true))
                    {
                        *(int*)(d + 2084) = *(int*)(d + 2228);
                    }
                    else
                    {
                        int extra = *(int*)(d + 48) - *(int*)(d + 1568) - *(int*)(d + 1596) / 2;
                        int _dis;
                        if (extra > 0)
                        {
                            // A positive extra is capped at 1596+1576-40, so the high bound is the
                            // smaller of 2228+extra and that cap.
                            int cap = *(int*)(d + 1596) + *(int*)(d + 1576) - *(int*)(d + 40);
                            if (*(int*)(d + 2228) + extra < cap)
                            {
                                _dis = *(int*)(d + 2228) + extra;
                            }
                            else
                            {
                                _dis = cap;
                            }
                        }
                        else
                        {
                            _dis = *(int*)(d + 2228);
                        }
                        *(int*)(d + 2084) = _dis;
                    }
                    break;
            }
        }

        return result;
    }

    internal static void _tl_setpagelimit(TextLayout* dw, PrintDC* dcPrint)
    {
        byte* d = (byte*)dw;
        // Does nothing unless flow is active. The start line at 1768, the zero-based page index
        // and the span from 2080 to 2228 are those left by _tl_get_working_page_len.
        if (flow_is_active((Flow.Cache*)(d + 2108)))
        {
            *(int*)(d + 2120) = 0;
            if (doc_lines_changed((Document*)(d + 12),
                    (uint)(*(int*)(d + 1768)),
                    (uint)(*(int*)(d + 2052) - 1),
                    *(int*)(d + 2228) - *(int*)(d + 2080)))
            {
                job_send_work((TextLayout.Job*)(d + 1544), true);
            }
            else
            {
                job_clear_work((TextLayout.Job*)(d + 1544), true);
            }
        }
    }

    internal static int _tl_paint_get_mad_from_line(TextLayout* dw)
    {
        byte* d = (byte*)dw;
        int pagelen = *(int*)(d + 2228);
        int result = pagelen;
        Flow.Cache* cache = (Flow.Cache*)(d + 2108);
        // Works only when the flow cache is invalid and the target at 2208 differs from the page
        // length; otherwise it returns 2228 unchanged. The cache is marked valid before the origin
        // is read.
        if (!flow_is_valid(cache) && *(int*)(d + 2208) - pagelen != 0)
        {
            flow_set_valid(cache, true);
            if (!doc_get_origin((Document*)(d + 12), (LayoutOrigin*)(d + 2068)))
            {
                // When the origin cannot be read, the lines are reset and the old page length is
                // returned without marking the flow done.
                _tl_reset_lines(dw);
            }
            else
            {
                // Detail lines are 52-byte records read through 32-bit addresses held at 2060 and
                // 2064. A record's first int is its position, and the ints at +8 and +12 are used
                // as offsets and heights.
                DetailLine* detlin = (DetailLine*)(*(int*)(d + 2060));
                DetailLine* lastdetlin = (DetailLine*)(*(int*)(d + 2064));
                Flow.Direction action;
                if (page_is_vertical())
                {
                    action = Flow.Direction.Vertical;
                }
                else if (page_is_horizontal())
                {
                    action = Flow.Direction.Horizontal;
                }
                else
                {
                    action = Flow.Direction.None;
                }

                *(int*)(d + 2076) = (int)action;
                int mstop;
                if (*(int*)(d + 2052) == 1)
                {
                    mstop = *(int*)(d + 2068);
                }
                else
                {
                    // On later pages, the low bound starts at the previous record's text position
                    // plus the origin.
                    mstop = get_text_ypos((DetailLine*)((byte*)detlin - 52)) + *(int*)(d + 2068);
                }
                *(int*)(d + 2080) = mstop;

                // Keeps the low bound no greater than the first record's position.
                if (*(int*)(d + 2080) < *(int*)detlin)
                {
                    mstop = *(int*)(d + 2080);
                }
                else
                {
                    mstop = *(int*)detlin;
                }
                *(int*)(d + 2080) = mstop;

                int surface;
                // The surface is the larger of 1580 and 1748; the bound at 2084 uses it, while
                // 2088 uses 1748 alone.
                if (*(int*)(d + 1580) > *(int*)(d + 1748))
                {
                    surface = *(int*)(d + 1580);
                }
                else
                {
                    surface = *(int*)(d + 1748);
                }

                // With a single record, both high bounds are floored at that record's position,
                // and the direction is reset to None.
                if (detlin == lastdetlin)
                {
                    *(int*)(d + 2084) = surface - *(int*)((byte*)detlin + 8) - *(int*)(d + 2068);
                    if (*(int*)(d + 2084) > *(int*)detlin)
                    {
                        mstop = *(int*)(d + 2084);
                    }
                    else
                    {
                        mstop = *(int*)detlin;
                    }
                    *(int*)(d + 2084) = mstop;

                    *(int*)(d + 2088) = *(int*)(d + 1748) - *(int*)((byte*)detlin + 8) - *(int*)(d + 2068);
                    if (*(int*)(d + 2088) > *(int*)detlin)
                    {
                        mstop = *(int*)(d + 2088);
                    }
                    else
                    {
                        mstop = *(int*)detlin;
                    }
                    *(int*)(d + 2088) = mstop;
                    *(int*)(d + 2076) = 0;
                }
                else
                {
                    switch ((Flow.Direction)(*(int*)(d + 2076)))
                    {
                        case Flow.Direction.None:
                            {
                                *(int*)(d + 2084) = *(int*)((byte*)detlin + 52) - *(int*)((byte*)detlin + 8) - *(int*)(d + 2068);
                                if (*(int*)(d + 2084) > *(int*)detlin)
                                {
                                    mstop = *(int*)(d + 2084);
                                }
                                else
                                {
                                    mstop = *(int*)detlin;
                                }
                                *(int*)(d + 2084) = mstop;
                                break;
                            }
                        case Flow.Direction.Vertical:
                            {
                                *(int*)(d + 2096) = 0;
                                int total = 0;
                                // The last record is reached by stepping 52 bytes at a time, so
                                // lastdetlin must lie after detlin in the same array.
                                DetailLine* line = (DetailLine*)((byte*)detlin + 52);
                                // Walks from the record after detlin through lastdetlin, inclusive.
                                // d+2096 sums the raw heights; total sums each height less the
                                // origin offset, floored at 0.
                                while (true)
                                {
                                    *(int*)(d + 2096) = *(int*)(d + 2096) + *(int*)((byte*)line + 12);
                                    if (*(int*)((byte*)line + 12) - *(int*)(d + 2068) > 0)
                                    {
                                        mstop = *(int*)((byte*)line + 12) - *(int*)(d + 2068);
                                    }
                                    else
                                    {
                                        mstop = 0;
                                    }
                                    total = total + mstop;
                                    if (line == lastdetlin)
                                    {
                                        break;
                                    }
                                    line = (DetailLine*)((byte*)line + 52);
                                }
                                *(int*)(d + 2084) = *(int*)detlin + total;
                                *(int*)(d + 2088) = *(int*)(d + 2084);
                                break;
                            }
                        case Flow.Direction.Horizontal:
                            {
                                // Room left below the last record's text on the surface, and on
                                // 1748 alone, extends each high bound; negative room counts as 0.
                                int offset = get_text_ypos(lastdetlin) + *(int*)(d + 2068);
                                if (surface - offset > 0)
                                {
                                    mstop = surface - offset;
                                }
                                else
                                {
                                    mstop = 0;
                                }
                                *(int*)(d + 2096) = mstop;
                                *(int*)(d + 2084) = *(int*)detlin + *(int*)(d + 2096);
                                if (*(int*)(d + 1748) - offset > 0)
                                {
                                    mstop = *(int*)(d + 1748) - offset;
                                }
                                else
                                {
                                    mstop = 0;
                                }
                                *(int*)(d + 2088) = *(int*)detlin + mstop;
                                break;
                            }
                    }
                }

                *(int*)(d + 2228) = *(int*)detlin;
                // The new page length is the first record's position. The result is 2208-2224
                // clamped to the bounds just computed: with bounds 100..400 and 2208-2224 = 450,
                // the result is 400.
                result = _tl_clip_vx(dw, *(int*)(d + 2208) - *(int*)(d + 2224));
                // The cache is marked done and committed only on this path, after every bound has
                // been written.
                flow_set_done(cache, true);
                flow_commit(cache);
            }
        }

        return result;
    }
}
