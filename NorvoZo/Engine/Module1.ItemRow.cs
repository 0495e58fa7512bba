/*
 * Supplies small pointer-based helpers that read, set, clear and compare bits in the first 32-bit
 * word of the flag types ល, វ.ᜁ, ឝ.ᜀ and ឝ.ᜁ, and a counter bump for វ.ᜀ. These helpers back the
 * methods on ឝ further down, which work on the ឝ object through fixed byte offsets. Those methods
 * share one fixed block of eight 112-byte item records at offsets 2128 up to 3024. ᜉ sets the
 * outer bounds, and ᜆ then packs the visible items inside them and leaves the leftover region at
 * 2104..2120. The context pass ᜀ(ឝ*, ᜃ*) then hands each visible item's rectangle, and any
 * non-empty leftover region, to the context.
 */
using System;
using System.Runtime.InteropServices;

internal unsafe partial class Module1 {
    /// <summary>
    /// Writes bit 0 alone: -2 is ~1, so only bit 0 is cleared before it is ORed back from value,
    /// and every other bit is kept. All ល helpers go through an int pointer, so a ល must begin with
    /// a 32-bit word.
    /// </summary>
    internal static unsafe void ᜀ(ល* flags, [MarshalAs(UnmanagedType.U1)] bool value) => *(int*)flags = (*(int*)flags & -2) | (value ? 1 : 0);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool vk(ល* flags) => (*(int*)flags & 1) != 0;
    /// <summary>
    /// -3 is ~2, so only bit 1 is cleared.
    /// </summary>
    internal static unsafe void vl(ល* flags) {
        *(int*)flags = *(int*)flags & -3;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜁ(ល* flags) => (*(int*)flags & 2) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜂ(ល* flags) => (*(int*)flags & 4) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜃ(ល* flags) => (*(int*)flags & 8) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜄ(ល* flags) => (*(int*)flags & 16) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜅ(ល* flags) => (*(int*)flags & 32) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜆ(ល* flags) => (*(int*)flags & 64) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜇ(ល* flags) => (*(int*)flags & 128) != 0;
    /// <summary>
    /// -257 is ~256, so only bit 8 is cleared.
    /// </summary>
    internal static unsafe void wt(ល* flags) {
        *(int*)flags = *(int*)flags & -257;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜈ(ល* flags) => (*(int*)flags & 256) != 0;
    /// <summary>
    /// Clears bit 9 (512). ᜉ and ᜊ below test bits 10 and 11, and ᜋ tests bits 9 and 10 together.
    /// </summary>
    internal static unsafe void wu(ល* flags) {
        *(int*)flags = *(int*)flags & -513;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜉ(ល* flags) => (*(int*)flags & 1024) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜊ(ល* flags) => (*(int*)flags & 2048) != 0;
    /// <summary>
    /// True if bit 9 or bit 10 is set, because 1536 is 512 + 1024. The layout in ᜆ uses this test
    /// to decide whether item edges are pulled in by one.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜋ(ល* flags) => vn(flags, 1536u);
    /// <summary>
    /// Copies the whole word from other and returns the destination pointer so calls can be
    /// chained. The uint* overload below does the same.
    /// </summary>
    internal static unsafe ល* vf(ល* flags, ល* other) {
        *(int*)flags = *(int*)other;
        return flags;
    }
    internal static unsafe ល* ᜀ(ល* flags, uint* other) {
        *(int*)flags = *(int*)other;
        return flags;
    }
    /// <summary>
    /// wv and vg return the AND and the XOR of the two words without storing anything.
    /// </summary>
    internal static unsafe uint wv(ល* flags, uint* other) => (uint)(*(int*)flags & *(int*)other);
    internal static unsafe uint vg(ល* flags, ល* other) => (uint)(*(int*)flags ^ *(int*)other);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ww(ល* flags, uint* other) => *(int*)flags == *(int*)other;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜁ(ល* flags, uint* other) => *(int*)flags != *(int*)other;
    internal static unsafe uint vm(ល* flags) => (uint)(*(int*)flags);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool vn(ល* flags, uint mask) => (*(int*)flags & (int)mask) != 0;
    internal static unsafe void vo(ល* flags, uint mask) {
        *(int*)flags = *(int*)flags & ~(int)mask;
    }
    internal static unsafe void vh(ល* flags, ល* other) {
        *(int*)flags = *(int*)flags | *(int*)other;
    }
    /// <summary>
    /// Keeps only the bits in mask, where vo above clears them. For example, a word of 0b1110 with
    /// mask 0b0110 becomes 0b0110 here but 0b1000 in vo.
    /// </summary>
    internal static unsafe void ᜁ(ល* flags, uint mask) {
        *(int*)flags = *(int*)flags & (int)mask;
    }
    /// <summary>
    /// វ.ᜁ helpers: bit 0 marks an item as visible for the ᜆ layout, the ᜇ… wait, for the ᜆ layout
    /// and the context pass, and bit 1 picks which side its marker goes in ᜆ.
    /// </summary>
    internal static unsafe void ᜄ(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags | 1;
    }
    internal static unsafe void ᜅ(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags & -2;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool wx(វ.ᜁ* flags) => (*(int*)flags & 1) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool wy(វ.ᜁ* flags) => (*(int*)flags & 2) != 0;
    internal static unsafe void ᜆ(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags | 4;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool wz(វ.ᜁ* flags) => (*(int*)flags & 4) != 0;
    internal static unsafe void ᜇ(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags | 8;
    }
    internal static unsafe void ᜈ(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags & -9;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool xa(វ.ᜁ* flags) => (*(int*)flags & 8) != 0;
    internal static unsafe void ᜉ(វ.ᜁ* flags) {
        *(int*)flags = *(int*)flags | 16;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool xb(វ.ᜁ* flags) => (*(int*)flags & 256) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool xc(វ.ᜁ* flags) => (*(int*)flags & 512) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜊ(វ.ᜁ* flags) => vv(flags, 1536u);
    internal static unsafe វ.ᜁ* vi(វ.ᜁ* flags, វ.ᜁ* other) {
        *(int*)flags = *(int*)other;
        return flags;
    }
    /// <summary>
    /// Returns the OR of the two words without writing it back.
    /// </summary>
    internal static unsafe uint ᜁ(វ.ᜁ* flags, uint* other) => (uint)(*(int*)flags | *(int*)other);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool vj(វ.ᜁ* flags, វ.ᜁ* other) => *(int*)flags != *(int*)other;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool vx(វ.ᜁ* flags, uint* other) => *(int*)flags != *(int*)other;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool vv(វ.ᜁ* flags, uint mask) => (*(int*)flags & (int)mask) != 0;
    /// <summary>
    /// Adds one to the first int of the counter.
    /// </summary>
    internal static unsafe void ᜀ(វ.ᜀ* counter) {
        *(int*)counter = *(int*)counter + 1;
    }
    /// <summary>
    /// ឝ.ᜀ helpers. Bit 2 (4) is the state that wo reads at offset 1540 and that the enable method
    /// sets, and bit 6 (64) switches the context pass to mode 4.
    /// </summary>
    internal static unsafe void vy(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags & -2;
    }
    internal static unsafe void ᜁ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags | 2;
    }
    internal static unsafe void ᜂ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags & -3;
    }
    internal static unsafe void ᜃ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags | 4;
    }
    internal static unsafe void ᜄ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags & -5;
    }
    /// <summary>
    /// -5 is ~4, so only bit 2 is replaced by value.
    /// </summary>
    internal static unsafe void ᜀ(ឝ.ᜀ* flags, [MarshalAs(UnmanagedType.U1)] bool value) => *(int*)flags = (*(int*)flags & -5) | (value ? 4 : 0);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool vz(ឝ.ᜀ* flags) => (*(int*)flags & 4) != 0;
    internal static unsafe void ᜅ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags | 8;
    }
    internal static unsafe void ᜆ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags & -9;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool xd(ឝ.ᜀ* flags) => (*(int*)flags & 8) != 0;
    internal static unsafe void ᜇ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags | 16;
    }
    internal static unsafe void ᜈ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags & -17;
    }
    /// <summary>
    /// -17 is ~16, so only bit 4 is replaced.
    /// </summary>
    internal static unsafe void ᜁ(ឝ.ᜀ* flags, [MarshalAs(UnmanagedType.U1)] bool value) => *(int*)flags = (*(int*)flags & -17) | (value ? 16 : 0);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool xe(ឝ.ᜀ* flags) => (*(int*)flags & 16) != 0;
    /// <summary>
    /// -33 is ~32, so only bit 5 is replaced.
    /// </summary>
    internal static unsafe void ᜂ(ឝ.ᜀ* flags, [MarshalAs(UnmanagedType.U1)] bool value) => *(int*)flags = (*(int*)flags & -33) | (value ? 32 : 0);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool xf(ឝ.ᜀ* flags) => (*(int*)flags & 32) != 0;
    internal static unsafe void ᜉ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags | 64;
    }
    internal static unsafe void ᜊ(ឝ.ᜀ* flags) {
        *(int*)flags = *(int*)flags & -65;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool xg(ឝ.ᜀ* flags) => (*(int*)flags & 64) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool xh(ឝ.ᜀ* flags) => xi(flags, 2u);
    /// <summary>
    /// Overwrites the whole word with value, dropping every earlier bit.
    /// </summary>
    internal static unsafe ឝ.ᜀ* ᜀ(ឝ.ᜀ* flags, uint value) {
        *(int*)flags = (int)value;
        return flags;
    }
    internal static unsafe uint wa(ឝ.ᜀ* flags, uint* other) => (uint)(*(int*)flags & *(int*)other);
    internal static unsafe uint ᜀ(ឝ.ᜀ* flags, ឝ.ᜀ* other) => (uint)(*(int*)flags ^ *(int*)other);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool wb(ឝ.ᜀ* flags, uint* other) => *(int*)flags != *(int*)other;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool xi(ឝ.ᜀ* flags, uint mask) => (*(int*)flags & (int)mask) != 0;
    internal static unsafe void xj(ឝ.ᜀ* flags, uint mask) {
        *(int*)flags = *(int*)flags & ~(int)mask;
    }
    /// <summary>
    /// ORs mask into the word, unlike the ល overload of ᜁ with a uint mask, which ANDs.
    /// </summary>
    internal static unsafe void ᜁ(ឝ.ᜀ* flags, uint mask) {
        *(int*)flags = *(int*)flags | (int)mask;
    }
    internal static unsafe void ᜀ(ឝ.ᜁ* flags, [MarshalAs(UnmanagedType.U1)] bool value) => *(int*)flags = (*(int*)flags & -2) | (value ? 1 : 0);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool wc(ឝ.ᜁ* flags) => (*(int*)flags & 1) != 0;
    internal static unsafe void ᜁ(ឝ.ᜁ* flags, [MarshalAs(UnmanagedType.U1)] bool value) => *(int*)flags = (*(int*)flags & -5) | (value ? 4 : 0);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜁ(ឝ.ᜁ* flags) => (*(int*)flags & 4) != 0;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜂ(ឝ.ᜁ* flags) => ᜀ(flags, 3u);
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool wd(ឝ.ᜁ* flags, uint* other) => *(int*)flags == *(int*)other;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜁ(ឝ.ᜁ* flags, uint* other) => *(int*)flags != *(int*)other;
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜀ(ឝ.ᜁ* flags, uint mask) => (*(int*)flags & (int)mask) != 0;
    /// <summary>
    /// Runs ᜅ on the object first and then the item layout ᜆ, so ᜆ sees whatever ᜅ has updated.
    /// </summary>
    internal static unsafe void ᜂ(ឝ* self) {
        ᜅ(self);
        ᜆ(self);
    }
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool wo(ឝ* self) => vz((ឝ.ᜀ*)((nint)self + 1540));
    /// <summary>
    /// Hands every visible item to the context and then the leftover region. Any state it changes
    /// on the context is put back before it returns.
    /// </summary>
    internal static unsafe void ᜀ(ឝ* self, ᜃ* context) {
        វ* item;
        t* previous;
        var mode = 6u;
        previous = null;
        int savedState;
        bool restore;
        savedState = 0;
        restore = false;
        // With bit 6 set, mode drops from 6 to 4, and the value returned by ᜃ(context, 1) is kept
        // so it can be handed back to ᜃ at the end.
        if (xg((ឝ.ᜀ*)((nint)self + 1540))) {
            restore = true;
            mode = 4u;
            savedState = ᜃ(context, 1);
        }
        // A non-zero int at 1324 is passed to the context, and the pointer that comes back is
        // stored so it can be passed back to the context at the end.
        if (*(int*)((nint)self + 1324) != 0) {
            previous = (t*)ᜀ(context, *(int*)((nint)self + 1324));
        }
        ᜁ(context, (uint)(*(int*)((nint)self + 3056)));
        ᜀ(context, (uint)(*(int*)((nint)self + 3060)));
        // 2128 + 8 × 112 = 3024, so the loop always visits exactly eight item slots, in order.
        for (item = (វ*)((nint)self + 2128);
            item != (វ*)((nint)self + 3024);
            item = (វ*)((nint)item + 112)) {
            // Only items with bit 0 set take part: first their rectangle at item+12 is passed,
            // then the item itself together with mode.
            if (wx((វ.ᜁ*)((nint)item + 4))) {
                ᜀ(self, context, (ᜄ*)((nint)item + 12));
                ᜀ(self, item, context, mode);
            }
        }
        // ᜆ makes left (2104) equal right (2112) when too little room is left, so an empty
        // leftover region is skipped here.
        if (*(int*)((nint)self + 2104) != *(int*)((nint)self + 2112)) {
            ᜀ(self, context, (ᜄ*)((nint)self + 2104));
        }
        // The saved state is handed back before the earlier object is put back, the reverse of the
        // order in which they were changed.
        if (restore) {
            ᜃ(context, savedState);
        }
        if (previous != null) {
            ᜀ(context, (void*)previous);
        }
    }
    /// <summary>
    /// Lays out visible items in one row between the bounds at 2072 (left) and 2080 (right) set by
    /// ᜉ. Every item spans the full height from 2076 to 2084, and items are separated by a 10-unit
    /// gap.
    /// </summary>
    internal static unsafe void ᜆ(ឝ* self) {
        វ* item;
        var nextLeft = *(int*)((nint)self + 2072);
        var nextRight = *(int*)((nint)self + 2080);
        for (item = (វ*)((nint)self + 2128);
            item != (វ*)((nint)self + 3024);
            item = (វ*)((nint)item + 112)) {
            // Hidden items keep whatever rectangle they had and do not use up any space.
            if (!wx((វ.ᜁ*)((nint)item + 4))) {
                continue;
            }
            *(int*)((nint)item + 16) = *(int*)((nint)self + 2076);
            *(int*)((nint)item + 32) = *(int*)((nint)item + 16) + 1;
            *(int*)((nint)item + 24) = *(int*)((nint)self + 2084);
            *(int*)((nint)item + 40) = *(int*)((nint)item + 24);
            // With bit 0 of the ល at 1536 set, items are packed from the left edge rightward. For
            // example, nextLeft 10 and width (item+48) 50 give left 10 and right 60, and the next
            // item starts at 70.
            if (vk((ល*)((nint)self + 1536))) {
                *(int*)((nint)item + 12) = nextLeft;
                *(int*)((nint)item + 20) = nextLeft + *(int*)((nint)item + 48);
                nextLeft = *(int*)((nint)item + 20) + 10;
            } else {
                *(int*)((nint)item + 20) = nextRight;
                *(int*)((nint)item + 12) = nextRight - *(int*)((nint)item + 48);
                // Otherwise items are packed from the right edge leftward. For example, nextRight
                // 290 and width 50 give left 240 and right 290, and the next item ends at 230.
                nextRight = *(int*)((nint)item + 12) - 10;
            }
            *(int*)((nint)item + 28) = *(int*)((nint)item + 12) + 1;
            *(int*)((nint)item + 36) = *(int*)((nint)item + 20);
            // When neither bit 9 nor bit 10 is set, the inner bottom (item+40) and inner right
            // (item+36) each move in by one.
            if (!ᜋ((ល*)((nint)self + 1536))) {
                --*(int*)((nint)item + 40);
                --*(int*)((nint)item + 36);
            }
            // The marker at item+44 sits 3 inside the inner right edge when bit 1 of the item
            // flags is set, and 3 inside the inner left edge otherwise. With inner left 11 and
            // inner right 60, that gives 57 or 14.
            var markerPosition = wy((វ.ᜁ*)((nint)item + 4)) ? *(int*)((nint)item + 36) - 3 : *(int*)((nint)item + 28) + 3;
            *(int*)((nint)item + 44) = markerPosition;
        }
        *(int*)((nint)self + 2108) = *(int*)((nint)self + 2076);
        *(int*)((nint)self + 2116) = *(int*)((nint)self + 2084);
        // The leftover region spans from the packing edge to the opposite bound. If 2 or fewer
        // units remain, it collapses to zero width. For example, with right 200 and nextLeft 199,
        // 199 + 2 ≥ 200, so left and right both become 200. 2120 keeps the raw packing edge.
        if (vk((ល*)((nint)self + 1536))) {
            *(int*)((nint)self + 2112) = *(int*)((nint)self + 2080);
            *(int*)((nint)self + 2104) = (nextLeft + 2 >= *(int*)((nint)self + 2112))
                ? *(int*)((nint)self + 2112)
                : nextLeft;
            *(int*)((nint)self + 2120) = nextLeft;
        } else {
            *(int*)((nint)self + 2104) = *(int*)((nint)self + 2072);
            *(int*)((nint)self + 2112) = (nextRight - 2 <= *(int*)((nint)self + 2104))
                ? *(int*)((nint)self + 2104)
                : nextRight;
            *(int*)((nint)self + 2120) = nextRight;
        }
    }
    /// <summary>
    /// Recomputes two limits per item from the int at item+0, for all eight slots whether visible
    /// or not. Returns true only if some item's value at +76 or +96 actually changed.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool wp(ឝ* self) {
        var changed = false;
        វ* item;
        for (item = (វ*)((nint)self + 2128);
            item != (វ*)((nint)self + 3024);
            item = (វ*)((nint)item + 112)) {
            var oldFirst = (uint)(*(int*)((nint)item + 76));
            var oldSecond = (uint)(*(int*)((nint)item + 96));
            uint first, second;
            // Kinds 0 and 1 set both limits (99, or 4095 when the respective flag test is true).
            // Kinds 2, 3 and 4 set only the first limit (999 or 4095). Any other kind keeps both
            // limits.
            switch (*(int*)item) {
                case 0:
                case 1:
                    *(int*)((nint)item + 72) = 1;
                    *(int*)((nint)item + 92) = 1;
                    // The writes to +72 and +92 above happen even when nothing changes later, and
                    // they do not count toward the return value.
                    first = ᜁ((វ.ᜁ*)((nint)item + 4)) ? 4095u : 99u;
                    second = ᜃ((វ.ᜁ*)((nint)item + 4)) ? 4095u : 99u;
                    break;
                case 2:
                case 3:
                    *(int*)((nint)item + 72) = 1;
                    first = ᜁ((វ.ᜁ*)((nint)item + 4)) ? 4095u : 999u;
                    second = oldSecond;
                    break;
                case 4:
                    *(int*)((nint)item + 72) = 100;
                    first = ᜁ((វ.ᜁ*)((nint)item + 4)) ? 4095u : 999u;
                    second = oldSecond;
                    break;
                default:
                    first = oldFirst;
                    second = oldSecond;
                    break;
            }
            // Both values are written together only when at least one differs, so an unchanged
            // item is left untouched.
            if (first != oldFirst || second != oldSecond) {
                *(int*)((nint)item + 76) = (int)first;
                *(int*)((nint)item + 96) = (int)second;
                changed = true;
            }
        }
        var result = changed;
        return result;
    }
    /// <summary>
    /// Passes each non-zero value at item+80 and item+100 to iy. It zeroes each one afterwards, so
    /// a second call passes nothing again.
    /// </summary>
    internal static unsafe void ᜇ(ឝ* self) {
        វ* item;
        for (item = (វ*)((nint)self + 2128);
            item != (វ*)((nint)self + 3024);
            item = (វ*)((nint)item + 112)) {
            if (*(int*)((nint)item + 80) != 0) {
                iy(*(int*)((nint)item + 80));
                *(int*)((nint)item + 80) = 0;
            }
            if (*(int*)((nint)item + 100) != 0) {
                iy(*(int*)((nint)item + 100));
                *(int*)((nint)item + 100) = 0;
            }
        }
    }
    /// <summary>
    /// Gets the state from the object at offset 12. A state of 2 also calls ᜀ(self, true), and the
    /// state is returned unchanged either way.
    /// </summary>
    internal static unsafe ᜌ.ᜁ wq(ឝ* self) {
        var state = jn((ᜌ*)((nint)self + 12));
        if (state == (ᜌ.ᜁ)2) {
            ᜀ(self, true);
        }
        var result = state;
        return result;
    }
    /// <summary>
    /// Maps kinds 5, 6 and 7 to 1001, 1002 and 1003 and fills buffer through ᜀ with the int at
    /// 1212. Any other kind writes nothing and yields 0.
    /// </summary>
    internal static unsafe int ᜀ(ឝ* self, uint kind, char* buffer, int length) {
        uint original;
        var written = 0;
        switch (original = kind) {
            case 5:
                kind = 1001u;
                break;
            case 6:
                kind = 1002u;
                break;
            case 7:
                kind = 1003u;
                break;
            default:
                kind = 0u;
                break;
        }
        // A zero char is always stored at buffer[written], so buffer needs room for written + 1
        // chars. For an unmapped kind, buffer[0] becomes 0 and the result is 0.
        if (kind != 0u) {
            written = ᜀ(*(int*)((nint)self + 1212), kind, buffer, length);
        }
        ((short*)buffer)[written] = 0;
        var result = written;
        return result;
    }
    /// <summary>
    /// Returns early when ᜂ(target, 28) is true. Otherwise it clears bit 8 of the int at target+24
    /// and, if the int at 1176 is non-zero, copies it into target+20.
    /// </summary>
    internal static unsafe void ᜀ(ឝ* self, ᝇ* target) {
        if (ᜂ((void*)target, 28u))
            return;
        *(int*)((nint)target + 24) = *(int*)((nint)target + 24) & -257;
        if (*(int*)((nint)self + 1176) != 0) {
            *(int*)((nint)target + 20) = *(int*)((nint)self + 1176);
        }
    }
    /// <summary>
    /// Sets or clears bit 2 of the word at 1540 and reports whether that bit actually changed.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    internal static unsafe bool ᜀ(ឝ* self, [MarshalAs(UnmanagedType.U1)] bool enable, uint notification) {
        bool changed, result;
        var wasEnabled = wo(self);
        // Enabling also zeroes the int at 1552, even when the bit was already set.
        if (enable) {
            *(int*)((nint)self + 1552) = 0;
            ᜃ((ឝ.ᜀ*)((nint)self + 1540));
        } else {
            ᜄ((ឝ.ᜀ*)((nint)self + 1540));
        }
        // Notification is sent only on a real change and only when it is non-zero. For example,
        // enabling twice sends it at most once.
        changed = wo(self) != wasEnabled;
        if (changed && notification != 0u) {
            ᜀ((ᜐ*)self, notification);
        }
        result = changed;
        return result;
    }
    /// <summary>
    /// Computes the bounds used by ᜆ: left is fixed at 10 and top at 2. Right is the int at 1188
    /// minus 10 and bottom is the int at 1192 minus 2, but neither can go below left or top.
    /// </summary>
    internal static unsafe void ᜉ(ឝ* self) {
        *(int*)((nint)self + 2072) = 10;
        int innerTop, innerLeft, right, bottom;
        // For example, 1188 = 300 gives right 290, and 1188 = 15 gives right 10, since 5 would
        // fall below left.
        right = (*(int*)((nint)self + 2072) > *(int*)((nint)self + 1188) - 10) ? *(int*)((nint)self + 2072) : *(int*)((nint)self + 1188) - 10;
        *(int*)((nint)self + 2080) = right;
        *(int*)((nint)self + 2096) = *(int*)((nint)self + 2080);
        // Inner left is left + 1 but capped at right, so when right is 10 the inner left stays 10.
        // Inner top at 2092 follows the same rule with top and bottom.
        innerLeft = (*(int*)((nint)self + 2072) + 1 < *(int*)((nint)self + 2080)) ? *(int*)((nint)self + 2072) + 1 : *(int*)((nint)self + 2080);
        *(int*)((nint)self + 2088) = innerLeft;
        *(int*)((nint)self + 2076) = 2;
        bottom = (*(int*)((nint)self + 2076) > *(int*)((nint)self + 1192) - 2) ? *(int*)((nint)self + 2076) : *(int*)((nint)self + 1192) - 2;
        *(int*)((nint)self + 2084) = bottom;
        *(int*)((nint)self + 2100) = *(int*)((nint)self + 2084);
        innerTop = (*(int*)((nint)self + 2076) + 1 < *(int*)((nint)self + 2084)) ? *(int*)((nint)self + 2076) + 1 : *(int*)((nint)self + 2084);
        *(int*)((nint)self + 2092) = innerTop;
    }
    /// <summary>
    /// Passes self to the three-argument ᜀ with 0 and 40.
    /// </summary>
    internal static unsafe void ᜁ(ᜊ* self) {
        ᜀ((void*)self, 0, 40u);
    }
}
