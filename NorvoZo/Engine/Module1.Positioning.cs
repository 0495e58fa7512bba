/*
 * Recomputes a position from an unmanaged state block by running a small mode machine kept in that
 * block, and provides flag, slot, lookup and field helpers that work on the same raw structures.
 * ResolvePosition reads and writes ints at fixed byte offsets of the state. ApplyPosition runs it
 * and then dispatches on the mode it leaves behind. The 30 slots from offset 2232 each pair a
 * handle with a use count: Acquire fills a slot lazily and Release counts it down. Every write
 * goes straight through the pointer, so all callers share the state rather than a copy.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

internal partial class Module1 {
    /// <summary>
    /// Returns ud applied to the target at 2208 minus the base at 2224, recomputing the bounds only
    /// when needed. If ᜅ on the guard at 2108 reports true, the base is used at once. If ᜆ reports
    /// true, or the target equals the last value at 2228, the stored value comes back unchanged.
    /// Otherwise ᜆ is set before the loop, and ᜅ is set and ux called after it, so those calls must
    /// keep their order around the loop.
    /// </summary>
    internal static unsafe int ResolvePosition(ᝤ* state) {
        ច direction = (ច)0;
        int position, span;
        // Fast path: no mode pass runs and the bounds at 2080 and 2084 are left as they are.
        if (ᜅ((ᝢ.ᜁ*)((nint)state + 2108))) {
            return ud(state, *(int*)((nint)state + 2208) - *(int*)((nint)state + 2224));
        }
        int current = *(int*)((nint)state + 2228);
        int result = current;
        // ᜆ reporting true returns the stored 2228 value without any recomputation.
        if (ᜆ((ᝢ.ᜁ*)((nint)state + 2108))) {
            return result;
        }
        // delta is the target minus the last resolved value. Zero means nothing moved, so the old
        // value stands.
        int delta = *(int*)((nint)state + 2208) - current;
        if (delta == 0) {
            return result;
        }
        ᜆ((ᝢ.ᜁ*)((nint)state + 2108), true);
        // When ᜀ on the structures at 12 and 2068 reports false, um is called and the old value is
        // returned. ᜆ has already been set by then, and ᜅ and ux are not called on this path.
        if (!ᜀ((ᜌ*)((nint)state + 12), (c*)((nint)state + 2068))) {
            um(state);
            return result;
        }
        // The int at 2060 is read as the address of the line record that every mode reads at
        // offsets 0, 8, 12 and 52.
        aj* line = (aj*)*(int*)((nint)state + 2060);
        // The base is captured before the loop so that modes 13 and 16 rebase from the value it
        // had on entry.
        int baseOffset = *(int*)((nint)state + 2224);
        // A single pass ends the loop unless mode 14 or 17 sets a direction. With a positive
        // delta, mode 14 moves to 13 with direction 2; mode 13 then either stops or switches to
        // 12, where direction 2 ends the loop, so at most three passes run. With a negative delta
        // the order is 14, 12, 13. A mode outside 12 to 17 matches no case and leaves direction 0.
        do {
            // Subtracting 12 makes cases 0 to 5 stand for modes 12 to 17. The new mode is written
            // back to 2048, which the next pass and ApplyPosition both read.
            switch (*(int*)((nint)state + 2048) - 12) {
            case 0: {
                *(int*)((nint)state + 2228) = *(int*)line;
                *(int*)((nint)state + 2084) = ᜀ(line);
                // Only a positive overlap (the line field at 12 minus the width at 2068) lowers
                // the start. For example, a line start of 100, a field of 30 and a width of 10
                // give 100 - 20 = 80.
                int overlap = *(int*)((nint)line + 12) - *(int*)((nint)state + 2068);
                *(int*)((nint)state + 2080) = *(int*)line - (overlap > 0 ? overlap : 0);
                // Direction 0 means this is the first pass, and direction 2 means mode 13 sent us
                // here, so both stop. Only direction 1 asks whether mode 13 should be tried.
                if ((int)direction == 0 || direction == (ច)2) {
                    direction = (ច)0;
                }
                else {
                    // The old position is re-resolved against the current base. If it lies beyond
                    // the start at 2080, mode 12 is kept; otherwise the next pass runs mode 13.
                    position = ud(state, current - *(int*)((nint)state + 2224));
                    if (position > *(int*)((nint)state + 2080)) {
                        direction = (ច)0;
                    }
                    else {
                        *(int*)((nint)state + 2048) = 13;
                    }
                }
                break;
            }
            // Mode 13 rebases 2224 from the base captured on entry, minus the line's field at 8.
            case 1: {
                *(int*)((nint)state + 2224) = baseOffset - *(int*)((nint)line + 8);
                *(int*)((nint)state + 2228) = ᜀ(line);
                *(int*)((nint)state + 2080) = *(int*)line;
                // limit is the smaller of the line field at 52 and the total at 2180. The end
                // becomes limit minus the width, but never less than the start: a start of 40, a
                // limit of 100 and a width of 70 give 40, not 30.
                int limit = *(int*)((nint)line + 52) < *(int*)((nint)state + 2180) ? *(int*)((nint)line + 52) : *(int*)((nint)state + 2180);
                int end;
                if (*(int*)((nint)state + 2080) > limit - *(int*)((nint)state + 2068)) {
                    end = *(int*)((nint)state + 2080);
                }
                else {
                    end = limit - *(int*)((nint)state + 2068);
                }
                *(int*)((nint)state + 2084) = end;
                // This mirrors mode 12. Direction 1 means mode 12 sent us here, so only direction
                // 2 checks whether to fall back to mode 12.
                if ((int)direction == 0 || direction == (ច)1) {
                    direction = (ច)0;
                }
                else {
                    position = ud(state, current - *(int*)((nint)state + 2224));
                    if (position < *(int*)((nint)state + 2084)) {
                        direction = (ច)0;
                    }
                    else {
                        *(int*)((nint)state + 2048) = 12;
                    }
                }
                break;
            }
            // Mode 14 only chooses a direction from the sign of delta. Delta cannot be zero here
            // because that case returned earlier.
            case 2:
                if (delta > 0) {
                    *(int*)((nint)state + 2048) = 13;
                    direction = (ច)2;
                }
                else {
                    *(int*)((nint)state + 2048) = 12;
                    direction = (ច)1;
                }
                break;
            case 3: {
                *(int*)((nint)state + 2180) = jq((ᜌ*)((nint)state + 12));
                *(int*)((nint)state + 2184) = *(int*)((nint)state + 1744);
                *(int*)((nint)state + 2188) = (int)((*(int*)((nint)state + 2180) - *(int*)((nint)state + 2068) * *(int*)((nint)state + 1736)) / (*(int*)((nint)state + 1736) - 1));
                *(int*)((nint)state + 2188) = *(int*)((nint)state + 2188) > 0 ? *(int*)((nint)state + 2188) : 0;
                *(int*)((nint)state + 2228) = *(int*)line;
                *(int*)((nint)state + 2084) = (int)((uint)(*(int*)((nint)state + 2052) * *(int*)((nint)state + 2180)) / (uint)(*(int*)((nint)state + 1736)));
                // Index 1 starts one width in. Other indices start after index - 1 gaps plus index
                // widths, so the example gives 960 / 3 + 10 * 2 = 340.
                if (*(int*)((nint)state + 2052) == 1) {
                    *(int*)((nint)state + 2080) = *(int*)((nint)state + 2068);
                }
                else {
                    span = (*(int*)((nint)state + 2052) - 1) * (*(int*)((nint)state + 2180) - *(int*)((nint)state + 2068) * *(int*)((nint)state + 1736));
                    // When the widths cannot fit in the total, or the width is zero, the start
                    // falls back to a plain share: (index - 1) * total / (count - 1).
                    if (span < 0 || *(int*)((nint)state + 2068) == 0) {
                        *(int*)((nint)state + 2080) = (int)((uint)((*(int*)((nint)state + 2052) - 1) * *(int*)((nint)state + 2180)) / (uint)(*(int*)((nint)state + 1736) - 1));
                    }
                    else {
                        int share = (int)((uint)span / (uint)(*(int*)((nint)state + 1736) - 1));
                        *(int*)((nint)state + 2080) = share + *(int*)((nint)state + 2068) * *(int*)((nint)state + 2052);
                    }
                }
                // The start is capped at the end, so the range never inverts here.
                if (*(int*)((nint)state + 2080) >= *(int*)((nint)state + 2084)) {
                    *(int*)((nint)state + 2080) = *(int*)((nint)state + 2084);
                }
                // A start past the line's start is pulled back to the line, and the gap is
                // recomputed from the shortened span. With a line start of 300 in the example, the
                // span is 10 + 300 - 340 = -30 and the gap becomes (1000 + 120) / 3 = 373.
                if (*(int*)((nint)state + 2080) > *(int*)line) {
                    span = *(int*)((nint)state + 2068) + *(int*)line - *(int*)((nint)state + 2080);
                    *(int*)((nint)state + 2188) = (int)((*(int*)((nint)state + 2180) - span * *(int*)((nint)state + 1736)) / (*(int*)((nint)state + 1736) - 1));
                    *(int*)((nint)state + 2188) = *(int*)((nint)state + 2188) > 0 ? *(int*)((nint)state + 2188) : 0;
                    *(int*)((nint)state + 2080) = *(int*)line;
                }
                // This uses the same direction test as mode 12, but the fallback mode is 16.
                if ((int)direction == 0 || direction == (ច)2) {
                    direction = (ច)0;
                }
                else {
                    position = ud(state, current - *(int*)((nint)state + 2224));
                    if (position > *(int*)((nint)state + 2080)) {
                        direction = (ច)0;
                    }
                    else {
                        *(int*)((nint)state + 2048) = 16;
                    }
                }
                break;
            }
            // Mode 16 computes the gap as mode 15 does, then rebases 2224 as mode 13 does.
            case 4: {
                *(int*)((nint)state + 2180) = jq((ᜌ*)((nint)state + 12));
                *(int*)((nint)state + 2184) = *(int*)((nint)state + 1744);
                *(int*)((nint)state + 2188) = (int)((*(int*)((nint)state + 2180) - *(int*)((nint)state + 2068) * *(int*)((nint)state + 1736)) / (*(int*)((nint)state + 1736) - 1));
                *(int*)((nint)state + 2188) = *(int*)((nint)state + 2188) > 0 ? *(int*)((nint)state + 2188) : 0;
                *(int*)((nint)state + 2224) = baseOffset - *(int*)((nint)line + 8);
                *(int*)((nint)state + 2228) = ᜀ(line);
                *(int*)((nint)state + 2080) = (int)((uint)(*(int*)((nint)state + 2052) * *(int*)((nint)state + 2180)) / (uint)(*(int*)((nint)state + 1736)));
                // The last index ends one width short of the total. Other indices end after index
                // gaps and widths: 2 * (320 + 10) = 660 in the example, after a start of 500.
                if (*(int*)((nint)state + 2052) == *(int*)((nint)state + 1736) - 1) {
                    *(int*)((nint)state + 2084) = *(int*)((nint)state + 2180) - *(int*)((nint)state + 2068);
                }
                else {
                    *(int*)((nint)state + 2084) = *(int*)((nint)state + 2052) * (*(int*)((nint)state + 2188) + *(int*)((nint)state + 2068));
                }
                // The end is clamped first to the total and then to at least the start, so a start
                // past the total leaves the start and the end equal.
                if (*(int*)((nint)state + 2084) >= *(int*)((nint)state + 2180)) {
                    *(int*)((nint)state + 2084) = *(int*)((nint)state + 2180);
                }
                if (*(int*)((nint)state + 2084) <= *(int*)((nint)state + 2080)) {
                    *(int*)((nint)state + 2084) = *(int*)((nint)state + 2080);
                }
                // If the end falls short of the value just written to 2228, the end moves out to
                // it and the gap is recomputed from the new span.
                if (*(int*)((nint)state + 2084) < *(int*)((nint)state + 2228)) {
                    span = *(int*)((nint)state + 2068) + *(int*)((nint)state + 2080) - *(int*)line;
                    *(int*)((nint)state + 2188) = (int)((*(int*)((nint)state + 2180) - span * *(int*)((nint)state + 1736)) / (*(int*)((nint)state + 1736) - 1));
                    *(int*)((nint)state + 2188) = *(int*)((nint)state + 2188) > 0 ? *(int*)((nint)state + 2188) : 0;
                    *(int*)((nint)state + 2084) = *(int*)((nint)state + 2228);
                }
                // This mirrors mode 13's test, but the fallback mode is 15.
                if ((int)direction == 0 || direction == (ច)1) {
                    direction = (ច)0;
                }
                else {
                    position = ud(state, current - *(int*)((nint)state + 2224));
                    if (position < *(int*)((nint)state + 2084)) {
                        direction = (ច)0;
                    }
                    else {
                        *(int*)((nint)state + 2048) = 15;
                    }
                }
                break;
            }
            // Mode 17 plays the role of mode 14 for the 15 and 16 pair.
            case 5:
                if (delta > 0) {
                    *(int*)((nint)state + 2048) = 16;
                    direction = (ច)2;
                }
                else {
                    *(int*)((nint)state + 2048) = 15;
                    direction = (ច)1;
                }
                break;
            }
        }
        while ((int)direction != 0);
        // The result uses the base as the loop left it, so a mode 13 or 16 pass changes the value
        // returned.
        result = ud(state, *(int*)((nint)state + 2208) - *(int*)((nint)state + 2224));
        ᜅ((ᝢ.ᜁ*)((nint)state + 2108), true);
        ux((ᝢ.ᜁ*)((nint)state + 2108));
        return result;
    }

    /// <summary>
    /// Runs ResolvePosition only for its side effects and ignores its result. It then reads the
    /// mode left at 2048: 15 goes to ᜈ, 16 goes to ᜉ, and any other mode does nothing more.
    /// </summary>
    internal static unsafe void ApplyPosition(ᝤ* state, ᝩ* target) {
        ResolvePosition(state);
        int mode = *(int*)((nint)state + 2048);
        switch (mode) {
        case 15:
            ᜈ(state, target);
            break;
        case 16:
            ᜉ(state, target);
            break;
        }
    }

    /// <summary>
    /// ᜀ runs on every call. When full is set, three further calls on source follow in a fixed
    /// order; otherwise the parts at 1978 and 1544 receive ᜀ with 7 and ᜁ with true instead.
    /// </summary>
    internal static unsafe void Prepare(ᝤ* state, ᜃ* source, [MarshalAs(UnmanagedType.U1)] bool full) {
        ᜀ(state, source);
        if (full) {
            ᜄ(state, source);
            ᜃ(state, source);
            ᜅ(state, source);
        }
        else {
            ᜀ((an.ᜀ*)((nint)state + 1978), 7u);
            ᜁ((ᝤ.ᜁ*)((nint)state + 1544), true);
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag1(af* flags) {
        return (*(int*)flags & 1) != 0;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag2(af* flags) {
        return (*(int*)flags & 2) != 0;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag4(af* flags) {
        return (*(int*)flags & 4) != 0;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag8(af* flags) {
        return (*(int*)flags & 8) != 0;
    }

    /// <summary>
    /// Returns only the bits set in both words, without changing either.
    /// </summary>
    internal static unsafe uint MaskFlags(af* flags, uint* mask) {
        return (uint)(*(int*)flags & *(int*)mask);
    }

    /// <summary>
    /// ORs the other word's bits into flags and leaves the other word unchanged.
    /// </summary>
    internal static unsafe void MergeFlags(af* flags, af* other) {
        *(int*)flags = *(int*)flags | *(int*)other;
    }

    /// <summary>
    /// A slot is 8 bytes, with the handle at 0 and the use count at 4. ᜁ runs only when the count
    /// is zero, so slots still in use are skipped.
    /// </summary>
    internal static unsafe void ReleaseIfUnused(ao* slot) {
        if (*(int*)((nint)slot + 4) == 0) {
            ᜁ(slot);
        }
    }

    /// <summary>
    /// The count is decremented but stops at zero, so an extra Release cannot make it negative. ᜁ
    /// is not called here.
    /// </summary>
    internal static unsafe void Release(ao* slot) {
        if (*(int*)((nint)slot + 4) != 0) {
            *(int*)((nint)slot + 4) = *(int*)((nint)slot + 4) - 1;
        }
    }

    /// <summary>
    /// index picks one of the 30 slots at 2232 and its size from the parallel int array at 2476.
    /// Callers must pass 0 to 29.
    /// </summary>
    internal static unsafe o* AcquireSlot(ᝤ* state, int index) {
        return Acquire((ao*)((nint)state + 2232 + index * 8), (uint)(*(int*)((nint)state + 2476 + index * 4)));
    }

    internal static unsafe void ReleaseSlot(ᝤ* state, int index) {
        Release((ao*)((nint)state + 2232 + index * 8));
    }

    /// <summary>
    /// Only slots whose count is zero receive ᜁ.
    /// </summary>
    internal static unsafe void ReleaseUnusedSlots(ᝤ* state) {
        for (uint index = 0u; index < 30u; index++) {
            ReleaseIfUnused((ao*)((nint)state + 2232 + (int)(index * 8u)));
        }
    }

    /// <summary>
    /// Every slot receives ᜁ, whatever its count.
    /// </summary>
    internal static unsafe void FreeSlots(ᝤ* state) {
        for (uint index = 0u; index < 30u; index++) {
            ᜁ((ao*)((nint)state + 2232 + (int)(index * 8u)));
        }
    }

    /// <summary>
    /// Allocates through ᜀ(0, 0, size) only while the handle is zero, so later calls reuse the
    /// handle and ignore size. A failed allocation returns null without touching the count.
    /// Otherwise the count rises by one, so each non-null Acquire needs a matching Release.
    /// </summary>
    internal static unsafe o* Acquire(ao* slot, uint size) {
        if (*(int*)slot == 0) {
            *(int*)slot = ᜀ(0, 0, size);
            if (*(int*)slot == 0) {
                return null;
            }
        }
        *(int*)((nint)slot + 4) = *(int*)((nint)slot + 4) + 1;
        return (o*)*(int*)slot;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag32(ᝤ.ᜀ* flags) {
        return (*(int*)flags & 32) != 0;
    }

    internal static unsafe void SetFlag1024(ᝤ.ᜀ* flags) {
        *(int*)flags = *(int*)flags | 1024;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag1024(ᝤ.ᜀ* flags) {
        return (*(int*)flags & 1024) != 0;
    }

    internal static unsafe void SetFlag2048(ᝤ.ᜀ* flags) {
        *(int*)flags = *(int*)flags | 2048;
    }

    /// <summary>
    /// -2049 is the complement of 2048, so only that bit is cleared.
    /// </summary>
    internal static unsafe void ClearFlag2048(ᝤ.ᜀ* flags) {
        *(int*)flags = *(int*)flags & -2049;
    }

    /// <summary>
    /// -7169 is the complement of 1024 + 2048 + 4096, so all three bits are cleared together.
    /// </summary>
    internal static unsafe void ClearFlags1024To4096(ᝤ.ᜀ* flags) {
        *(int*)flags = *(int*)flags & -7169;
    }

    /// <summary>
    /// ᜃ runs only when the requested state differs from the byte at 340. It runs before that byte
    /// is written, so ᜃ still sees the old state. Passing the same value does nothing.
    /// </summary>
    internal static unsafe void SetEnabled(ᝥ* target, [MarshalAs(UnmanagedType.U1)] bool enabled) {
        if ((enabled ? 1 : 0) != *(byte*)((nint)target + 340)) {
            ᜃ(target);
            *(bool*)((nint)target + 340) = enabled;
        }
    }

    /// <summary>
    /// Returns true when something changed. When ᜋ is true and ji is at least 1500 (compared
    /// unsigned), flag 1024 is set and counts as a change only if it was newly set, and ᜀ(state,
    /// true, false) may report a change too. Otherwise a previously set 1024 counts as a change,
    /// bits 1024 to 4096 are cleared and ᜁ runs on 1728. rp runs on both paths.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool RefreshLargeMode(ᝤ* state) {
        bool changed = false;
        if (ᜋ((ae*)((nint)state + 1536)) && ji((ᜌ*)((nint)state + 12)) >= 1500u) {
            if (!HasFlag1024((ᝤ.ᜀ*)((nint)state + 1540))) {
                SetFlag1024((ᝤ.ᜀ*)((nint)state + 1540));
                changed = true;
            }
            if (ᜀ(state, true, false)) {
                changed = true;
            }
        }
        else {
            if (HasFlag1024((ᝤ.ᜀ*)((nint)state + 1540))) {
                changed = true;
            }
            ClearFlags1024To4096((ᝤ.ᜀ*)((nint)state + 1540));
            ᜁ((am*)((nint)state + 1728));
        }
        rp(state);
        return changed;
    }

    /// <summary>
    /// -2 is the complement of 1, so clearing leaves every other bit as it was.
    /// </summary>
    internal static unsafe void SetFlag1(an.ᜀ* flags, [MarshalAs(UnmanagedType.U1)] bool value) {
        if (value) {
            *(int*)flags = *(int*)flags | 1;
        }
        else {
            *(int*)flags = *(int*)flags & -2;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag1(an.ᜀ* flags) {
        return (*(int*)flags & 1) != 0;
    }

    /// <summary>
    /// The mode at 1720 is written only when the owner at 1548 is nonzero and equals owner, the new
    /// mode differs from the current one, and the current mode lies in 1 to 5. The new mode itself
    /// is not range-checked. If td reports true for the flags at 1540, ᜁ(state, 0, false) follows.
    /// Returns whether the mode was written.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool TrySetMode(ᝤ* state, uint mode, ᜂ* owner) {
        bool changed = false;
        if (*(int*)((nint)state + 1548) != 0 && (nint)(nuint)(uint)(*(int*)((nint)state + 1548)) == (nint)owner && *(int*)((nint)state + 1720) != (int)mode && (uint)(*(int*)((nint)state + 1720)) >= 1u && (uint)(*(int*)((nint)state + 1720)) <= 5u) {
            *(int*)((nint)state + 1720) = (int)mode;
            if (td((ᝤ.ᜀ*)((nint)state + 1540))) {
                ᜁ(state, 0, false);
            }
            changed = true;
        }
        return changed;
    }

    /// <summary>
    /// Scans 14 three-byte entries at 1932, each a kind byte followed by a signed 16-bit value.
    /// Returns the index of the positive value nearest to value minus the int at 1840 within
    /// maxDistance, or 14 when none qualifies.
    /// </summary>
    internal static unsafe uint FindNearestEntry(ᝤ* state, int value, int maxDistance, [MarshalAs(UnmanagedType.U1)] bool includeAll) {
        uint best = 14u;
        // Adding one lets a distance equal to maxDistance qualify, because the test below is
        // strict.
        maxDistance = maxDistance + 1;
        value = value - *(int*)((nint)state + 1840);
        for (uint index = 0u; index < 14u; index++) {
            int entry = (short)(*(ushort*)((nint)state + 1932 + (int)(index * 3u) + 1));
            // Entries with a zero or negative value are skipped entirely.
            if (entry > 0) {
                // Unless includeAll is set, a kind 5 entry ends the scan before it is compared.
                if (*(byte*)((nint)state + 1932 + (int)(index * 3u)) == 5 && !includeAll) {
                    break;
                }
                int distance = entry - value < 0 ? -(entry - value) : entry - value;
                if (distance < maxDistance) {
                    best = index;
                    if (distance == 0) {
                        break;
                    }
                    maxDistance = distance;
                }
                else if (best != 14u && !includeAll) {
                    break;
                }
            }
        }
        return best;
    }

    internal static unsafe void SetFlag4(an.ᜀ* flags, [MarshalAs(UnmanagedType.U1)] bool value) {
        if (value) {
            *(int*)flags = *(int*)flags | 4;
        }
        else {
            *(int*)flags = *(int*)flags & -5;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag4(an.ᜀ* flags) {
        return (*(int*)flags & 4) != 0;
    }

    internal static unsafe an.ᜀ* Assign(an.ᜀ* flags, uint value) {
        *(int*)flags = (int)value;
        return flags;
    }

    /// <summary>
    /// Searches only when the count at 32 is nonzero, passing ᜀ the pointer at 28 and the count
    /// plus one. On a hit with a match record, its first int becomes 7; its other fields are left
    /// to ᜀ.
    /// </summary>
    internal static unsafe uint FindInLines(ᝤ* state, al* entries, int target, int tolerance, aj* line, ᝠ* match) {
        uint found = 0u;
        if (*(int*)((nint)entries + 32) != 0) {
            found = ᜀ(state, *(int*)((nint)entries + 28), (uint)(*(int*)((nint)entries + 32) + 1), target, tolerance, line, match);
            if (found != 0u && match != null) {
                *(int*)match = 7;
            }
        }
        return found;
    }

    /// <summary>
    /// Scans table entries 1 to count, each adjusted by the base at 20, for the offset nearest
    /// target. It returns the entry index plus one, or 0 when nothing qualifies. A match record
    /// supplies the tolerance from its offset 8, which overrides the parameter.
    /// </summary>
    internal static unsafe uint FindNearestOffset(ᝤ* state, al* entries, int target, int tolerance, ᝠ* match) {
        ឆ* table = null;
        int baseOffset = 0;
        uint found = 0u;
        uint count = (uint)(*(int*)((nint)entries + 4));
        if (count != 0u) {
            table = (ឆ*)*(int*)entries;
            baseOffset = *(int*)((nint)entries + 20);
            if (match != null) {
                tolerance = *(int*)((nint)match + 8);
            }
            // After the increment, a distance equal to the tolerance still wins. A tolerance of -1
            // becomes 0 and selects the exact-match scan below.
            tolerance = tolerance + 1;
            if (tolerance != 0) {
                for (uint index = 1u; index <= count; index++) {
                    int offset = *(int*)((nint)table + (int)(index * 4u)) - baseOffset;
                    // The first offset above target ends the scan, because the table is read as
                    // ascending. With offsets 10, 20, 30, target 23 and tolerance 5: 10 is 13
                    // away, 20 is 3 away and wins, and 30 is 7 away and stops the scan, returning
                    // 3.
                    if (target < offset) {
                        int distance = offset - target;
                        if (distance < tolerance) {
                            tolerance = distance;
                            found = index + 1u;
                        }
                        break;
                    }
                    if (target > offset) {
                        int distance = target - offset;
                        if (distance < tolerance) {
                            tolerance = distance;
                            found = index + 1u;
                            if (tolerance == 0) {
                                break;
                            }
                        }
                    }
                    else {
                        // An exact hit makes the stored distance 0 and stops the scan at once.
                        tolerance = 0;
                        found = index + 1u;
                        break;
                    }
                }
            }
            else {
                for (uint index = 1u; index <= count; index++) {
                    int offset = *(int*)((nint)table + (int)(index * 4u)) - baseOffset;
                    if (offset == target) {
                        found = index + 1u;
                        break;
                    }
                }
            }
        }
        // On a hit the match record gets kind 8, the winning distance at 8, the result at 4, and
        // at 12 the signed target minus the chosen offset. That offset is read back at found minus
        // 1, giving 23 - 20 = 3 in the example.
        if (found != 0u && match != null) {
            *(int*)match = 8;
            *(int*)((nint)match + 8) = tolerance;
            *(int*)((nint)match + 4) = (int)found;
            *(int*)((nint)match + 12) = target - (*(int*)((nint)table + (int)(found * 4u) - 4) - baseOffset);
        }
        return found;
    }

    [SpecialName]
    internal static unsafe ល* Assign(ល* target, ល* source) {
        *(int*)target = *(int*)source;
        return target;
    }

    [SpecialName]
    internal static unsafe វ.ᜁ* Assign(វ.ᜁ* target, វ.ᜁ* source) {
        *(int*)target = *(int*)source;
        return target;
    }

    [SpecialName]
    internal static unsafe ឝ.ᜁ* Assign(ឝ.ᜁ* target, ឝ.ᜁ* source) {
        *(int*)target = *(int*)source;
        return target;
    }

    /// <summary>
    /// Writes the value to 1528, and copies it to 1532 only while 1532 is zero, so the first value
    /// since the last flush is kept. Zero means nothing is saved, so a saved zero cannot be told
    /// apart from no saved value.
    /// </summary>
    internal static unsafe void SetValueKeepingOriginal(ᜐ* holder, uint value) {
        *(int*)((nint)holder + 1528) = (int)value;
        if (*(int*)((nint)holder + 1532) == 0) {
            *(int*)((nint)holder + 1532) = (int)value;
        }
    }

    internal static unsafe ល* Reset(ល* target) {
        *(int*)target = 0;
        return target;
    }

    internal static unsafe ល* Assign(ល* target, uint value) {
        *(int*)target = (int)value;
        return target;
    }

    /// <summary>
    /// -17 is the complement of 16, so only bit 16 is cleared.
    /// </summary>
    internal static unsafe void SetFlag16(វ.ᜁ* flags, [MarshalAs(UnmanagedType.U1)] bool value) {
        if (value) {
            *(int*)flags = *(int*)flags | 16;
        }
        else {
            *(int*)flags = *(int*)flags & -17;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag16(វ.ᜁ* flags) {
        return (*(int*)flags & 16) != 0;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag32(វ.ᜁ* flags) {
        return (*(int*)flags & 32) != 0;
    }

    internal static unsafe void SetFlag64(វ.ᜁ* flags, [MarshalAs(UnmanagedType.U1)] bool value) {
        if (value) {
            *(int*)flags = *(int*)flags | 64;
        }
        else {
            *(int*)flags = *(int*)flags & -65;
        }
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag64(វ.ᜁ* flags) {
        return (*(int*)flags & 64) != 0;
    }

    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool HasFlag128(វ.ᜁ* flags) {
        return (*(int*)flags & 128) != 0;
    }

    /// <summary>
    /// 48 is 16 + 32, so both bits are set at once; the clear below uses its complement -49.
    /// </summary>
    internal static unsafe void SetFlags16And32(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags | 48;
    }

    internal static unsafe void ClearFlags16And32(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags & -49;
    }

    /// <summary>
    /// 192 is 64 + 128; the clear below uses its complement -193.
    /// </summary>
    internal static unsafe void SetFlags64And128(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags | 192;
    }

    internal static unsafe void ClearFlags64And128(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags & -193;
    }

    internal static unsafe វ.ᜁ* Reset(វ.ᜁ* flags) {
        *(int*)flags = 0;
        return flags;
    }

    internal static unsafe វ.ᜁ* Assign(វ.ᜁ* flags, uint value) {
        *(int*)flags = (int)value;
        return flags;
    }

    internal static unsafe វ.ᜁ* Assign(វ.ᜁ* flags, uint* value) {
        *(int*)flags = *(int*)value;
        return flags;
    }

    internal static unsafe uint MaskFlags(វ.ᜁ* flags, uint* mask) {
        return (uint)(*(int*)flags & *(int*)mask);
    }

    internal static unsafe void AddFlags(វ.ᜁ* flags, uint value) {
        *(int*)flags = *(int*)flags | (int)value;
    }

    /// <summary>
    /// For this type the reset value is 4, not 0.
    /// </summary>
    internal static unsafe ឝ.ᜀ* Reset(ឝ.ᜀ* target) {
        *(int*)target = 4;
        return target;
    }

    internal static unsafe ឝ.ᜀ* Assign(ឝ.ᜀ* target, uint* value) {
        *(int*)target = *(int*)value;
        return target;
    }

    internal static unsafe ឝ.ᜁ* Reset(ឝ.ᜁ* target) {
        *(int*)target = 0;
        return target;
    }

    internal static unsafe ឝ.ᜁ* Assign(ឝ.ᜁ* target, uint* value) {
        *(int*)target = *(int*)value;
        return target;
    }

    internal static unsafe void Increment(ឝ.ᜂ* counter) {
        *(int*)counter = *(int*)counter + 1;
    }

    /// <summary>
    /// ᜁ always runs. ᜀ runs on target only when bit 1 of flags is set. The same pointer is
    /// returned in both cases.
    /// </summary>
    internal static unsafe void* Destroy(ឝ* target, uint flags) {
        ᜁ(target);
        if ((flags & 1u) != 0u) {
            ᜀ((void*)target);
        }
        return (void*)target;
    }

    /// <summary>
    /// Requests two bytes per char plus 4 from ᜀ(size, 8) and copies length chars into them,
    /// returning null when ᜀ returns null. The final 4 bytes are not written here.
    /// </summary>
    internal static unsafe char* DuplicateChars(char* source, uint length) {
        uint byteCount = length * 2u;
        uint size = byteCount + 4u;
        char* copy = (char*)ᜀ(size, 8u);
        if (copy != null) {
            ᜀ((void*)copy, (void*)source, byteCount);
        }
        return copy;
    }

    /// <summary>
    /// Only the flag word at 4 is cleared; the other fields are left as they were.
    /// </summary>
    internal static unsafe វ* Initialize(វ* limits) {
        Reset((វ.ᜁ*)((nint)limits + 4));
        return limits;
    }

    /// <summary>
    /// For each of two pairs enabled by flag 16 or 64, the limit (76 or 96) grows while the value
    /// (72 or 92) exceeds it unsigned. Each step appends one all-nines digit, or an all-F digit
    /// when flag 32 or 128 is set: a value of 250 takes a decimal limit from 9 to 99 to 999, and a
    /// hex limit from 15 to 255. A limit of 0 becomes 9 or 15. Returns true if either limit grew.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ExpandLimits(វ* limits) {
        bool changed = false;
        if (HasFlag16((វ.ᜁ*)((nint)limits + 4))) {
            while ((uint)(*(int*)((nint)limits + 72)) > (uint)(*(int*)((nint)limits + 76))) {
                uint next;
                if (HasFlag32((វ.ᜁ*)((nint)limits + 4))) {
                    next = (uint)(*(int*)((nint)limits + 76) * 16 + 15);
                }
                else {
                    next = (uint)(*(int*)((nint)limits + 76) * 10 + 9);
                }
                *(int*)((nint)limits + 76) = (int)next;
                changed = true;
            }
        }
        if (HasFlag64((វ.ᜁ*)((nint)limits + 4))) {
            while ((uint)(*(int*)((nint)limits + 92)) > (uint)(*(int*)((nint)limits + 96))) {
                uint next;
                if (HasFlag128((វ.ᜁ*)((nint)limits + 4))) {
                    next = (uint)(*(int*)((nint)limits + 96) * 16 + 15);
                }
                else {
                    next = (uint)(*(int*)((nint)limits + 96) * 10 + 9);
                }
                *(int*)((nint)limits + 96) = (int)next;
                changed = true;
            }
        }
        return changed;
    }

    internal static unsafe ᜉ* Assign(ᜉ* target, uint* value) {
        *(int*)target = *(int*)value;
        return target;
    }

    internal static unsafe uint GetValue(ᜌ* source) {
        return (uint)(*(int*)((nint)source + 384));
    }

    internal static unsafe uint GetValue(ᜐ* holder) {
        return (uint)(*(int*)((nint)holder + 1528));
    }

    /// <summary>
    /// Writes 1528 without touching the saved value at 1532, unlike SetValueKeepingOriginal.
    /// </summary>
    internal static unsafe void SetValue(ᜐ* holder, uint value) {
        *(int*)((nint)holder + 1528) = (int)value;
    }

    /// <summary>
    /// Passes the saved value at 1532 and the int at 4 to ᜀ, then clears the saved value so the
    /// next SetValueKeepingOriginal records a fresh one. Nothing happens while the saved value is
    /// zero.
    /// </summary>
    internal static unsafe void FlushOriginalValue(ᜐ* holder) {
        if (*(int*)((nint)holder + 1532) != 0) {
            ᜀ((uint)(*(int*)((nint)holder + 1532)), *(int*)((nint)holder + 4));
            *(int*)((nint)holder + 1532) = 0;
        }
    }

}
