internal unsafe partial class Module1
{
    internal static ag* GetEndAnchor(ᝤ* layout)
    {
        return (ag*)((byte*)layout + 1872);
    }

    internal static ag* GetLimitAnchor(ᝤ* layout)
    {
        return (ag*)((byte*)layout + 1880);
    }

    /// <summary>
    /// Fills three anchors in a fixed order: the one at ᜀ(layout), then the limit anchor, then the
    /// end anchor. The limit anchor is built from the first, so reordering these steps would read a
    /// stale value. For each anchor, a field value of 32768 picks the ᜃ branch and any other value
    /// picks the ᜄ branch. After all three are assigned, each one is checked with qf on its own and
    /// may be passed to ᜅ.
    /// </summary>
    internal static void ComputeAnchors(ᝤ* layout)
    {
        // When the field at 476 holds 32768, the first anchor takes the base at 1840 unchanged.
        // Otherwise the offset is added to the base: base 1000 and offset 200 give 1200.
        if (*(int*)((byte*)layout + 476) == 32768)
        {
            *(int*)ᜀ(layout) = *(int*)((byte*)layout + 1840);
            ᜃ(ᜀ(layout));
        }
        else
        {
            *(int*)ᜀ(layout) = *(int*)((byte*)layout + 476) + *(int*)((byte*)layout + 1840);
            ᜄ(ᜀ(layout));
        }
        // With 32768 at 484 the limit anchor equals the first anchor, so the span stored at 1904
        // below comes out as 0.
        if (*(int*)((byte*)layout + 484) == 32768)
        {
            *(int*)GetLimitAnchor(layout) = *(int*)ᜀ(layout);
            ᜃ(GetLimitAnchor(layout));
        }
        else
        {
            *(int*)GetLimitAnchor(layout) = *(int*)ᜀ(layout) + *(int*)((byte*)layout + 484);
            ᜄ(GetLimitAnchor(layout));
        }
        *(int*)((byte*)layout + 1904) = *(int*)GetLimitAnchor(layout) - *(int*)ᜀ(layout);
        // Unlike the two anchors above, the end anchor counts back from the value at 1848 by
        // subtracting the offset at 480.
        if (*(int*)((byte*)layout + 480) == 32768)
        {
            *(int*)GetEndAnchor(layout) = *(int*)((byte*)layout + 1848);
            ᜃ(GetEndAnchor(layout));
        }
        else
        {
            *(int*)GetEndAnchor(layout) = *(int*)((byte*)layout + 1848) - *(int*)((byte*)layout + 480);
            ᜄ(GetEndAnchor(layout));
        }
        if (qf(ᜀ(layout)))
        {
            ᜅ(ᜀ(layout));
        }
        if (qf(GetLimitAnchor(layout)))
        {
            ᜅ(GetLimitAnchor(layout));
        }
        if (qf(GetEndAnchor(layout)))
        {
            ᜅ(GetEndAnchor(layout));
        }
        // Runs only when the count at 1974 is nonzero. It writes a 16-bit value at byte 1 of entry
        // count-1 in a table of 3-byte entries starting at 1932. The value is the end anchor minus
        // the base at 1840 minus 1. Example: count 2 gives address 1932+3+1 = 1936; end 1800 and
        // base 1000 give 799. The result is truncated to short.
        if (*(int*)((byte*)layout + 1974) != 0)
        {
            *(short*)((byte*)layout + 1932 + (*(int*)((byte*)layout + 1974) - 1) * 3 + 1) = (short)(*(int*)GetEndAnchor(layout) - *(int*)((byte*)layout + 1840) - 1);
        }
    }

    /// <summary>
    /// Does nothing unless the check on the state at 1978 passes. Then it runs qc, rp and
    /// ComputeAnchors in that order, so the anchors reflect whatever rp changed. If the second
    /// check on that state is false, a non-null target is passed to ᜀ with 0. With a null target,
    /// the ᝤ.ᜁ flag word at 1544 is passed to ᜀ with true instead.
    /// </summary>
    internal static void RefreshLayout(ᝤ* layout, ᜃ* target)
    {
        if (ᜃ((an.ᜀ*)((byte*)layout + 1978)))
        {
            qc((an.ᜀ*)((byte*)layout + 1978));
            rp(layout);
            ComputeAnchors(layout);
            if (!ᜂ((an.ᜀ*)((byte*)layout + 1978)))
            {
                if (target != null)
                {
                    ᜀ(layout, target, 0);
                }
                else
                {
                    ᜀ((ᝤ.ᜁ*)((byte*)layout + 1544), true);
                }
            }
        }
    }

    /// <summary>
    /// Initializes the sub-structure at byte 12 and returns the same pointer so the call can be
    /// chained.
    /// </summary>
    internal static ap* InitRecord(ap* record)
    {
        ᜀ((af*)((byte*)record + 12));
        return record;
    }

    /// <summary>
    /// Zeroes the first 130 bytes starting at buffer.
    /// </summary>
    internal static void ClearCharBuffer(ᜋ* buffer)
    {
        ᜀ((void*)buffer, 0, 130u);
    }

    internal static void ResetCharBuffer(ᜋ* buffer)
    {
        ClearCharBuffer(buffer);
    }

    /// <summary>
    /// The short-circuit &amp;&amp; means ᜁ is never called when the int at offset 0 is zero. The
    /// result is true only when that int is nonzero and ᜁ with it and the structure at 308 returns
    /// nonzero.
    /// </summary>
    internal static bool HasValidHandle(ᜌ* record)
    {
        int result;
        if (*(int*)record != 0 && ᜁ(*(int*)record, (ᜄ*)((byte*)record + 308)) != 0)
        {
            result = 1;
        }
        else
        {
            result = 0;
        }
        return result != 0;
    }

    /// <summary>
    /// Stores the position at 368. QueryAtPosition reads it back, and the two Advance methods
    /// compare against it to report a change.
    /// </summary>
    internal static void SetPosition(ᜌ* record, uint position)
    {
        *(int*)((byte*)record + 368) = (int)position;
    }

    /// <summary>
    /// Field 396 is the same value that CheckBoundary(false), QueryAtLimit and QueryRangeToLimit
    /// pass on.
    /// </summary>
    internal static bool CheckAtLimit(ᜌ* record)
    {
        return rx(record, (uint)(*(int*)((byte*)record + 396)));
    }

    internal static bool QueryAtPosition(ᜌ* record, int* value)
    {
        return ᜀ(record, (uint)(*(int*)((byte*)record + 368)), value);
    }

    /// <summary>
    /// useFirst picks field 380; otherwise field 396 is used, the same one CheckAtLimit reads.
    /// </summary>
    internal static bool CheckBoundary(ᜌ* record, bool useFirst)
    {
        uint limit;
        if (useFirst)
        {
            limit = (uint)(*(int*)((byte*)record + 380));
        }
        else
        {
            limit = (uint)(*(int*)((byte*)record + 396));
        }
        return ᜂ(record, limit);
    }

    /// <summary>
    /// The int at 420 minus the ints at 428 and 436; for example 1000 - 50 - 70 = 880. There is no
    /// clamp, so larger margins give a negative result.
    /// </summary>
    internal static int GetInnerHeight(ᜌ* record)
    {
        return *(int*)((byte*)record + 420) - *(int*)((byte*)record + 428) - *(int*)((byte*)record + 436);
    }

    /// <summary>
    /// Same arithmetic as GetInnerHeight, using the int at 416 and the ints at 424 and 432.
    /// </summary>
    internal static int GetInnerWidth(ᜌ* record)
    {
        return *(int*)((byte*)record + 416) - *(int*)((byte*)record + 424) - *(int*)((byte*)record + 432);
    }

    /// <summary>
    /// Returns 567 when ᜁ on the sub-structure at 12 is true, otherwise 0.
    /// </summary>
    internal static int GetExtraMargin(ᜌ* record)
    {
        int result;
        if (ᜁ((ᜌ.ᜀ*)((byte*)record + 12)))
        {
            result = 567;
        }
        else
        {
            result = 0;
        }
        return result;
    }

    /// <summary>
    /// Tests exact equality with 2048, not a single bit. A combined value such as 3072 makes both
    /// IsMode2048 and IsMode1024 false.
    /// </summary>
    internal static bool IsMode2048(ᜌ* record)
    {
        int result;
        if (*(int*)((byte*)record + 440) == 2048)
        {
            result = 1;
        }
        else
        {
            result = 0;
        }
        return result != 0;
    }

    internal static bool IsMode1024(ᜌ* record)
    {
        int result;
        if (*(int*)((byte*)record + 440) == 1024)
        {
            result = 1;
        }
        else
        {
            result = 0;
        }
        return result != 0;
    }

    /// <summary>
    /// Divides by a step made of field 452, the ints at 428 and 436, and 567, then adds 1 so
    /// indexes start at 1. Example: 452=10000 with both ints at 500 gives a step of 11567. Offset 0
    /// then maps to 1, 11566 to 1, and 11567 to 2. The division is unsigned, so a negative offset
    /// becomes a large value.
    /// </summary>
    internal static uint ComputePageIndex(ᜌ* record, int offset)
    {
        return (uint)offset / (uint)(*(int*)((byte*)record + 452) + *(int*)((byte*)record + 428) + *(int*)((byte*)record + 436) + 567) + 1u;
    }

    internal static bool QueryAtLimit(ᜌ* record, bool flag)
    {
        return ᜀ(record, (uint)(*(int*)((byte*)record + 396)), flag);
    }

    internal static bool QueryRangeToLimit(ᜌ* record, int start)
    {
        return ᜀ(record, start, (uint)(*(int*)((byte*)record + 396)));
    }

    /// <summary>
    /// Reports whether the position at 368 changed. It recomputes only when the int at 4 is below
    /// 1400 as unsigned, the int at 48 is nonzero, jj is true and field 452 is nonzero. The new
    /// position is then the page index of the int at 56. If that index equals the old position, the
    /// result is false even though SetPosition ran.
    /// </summary>
    internal static bool AdvanceFromFirst(ᜌ* record)
    {
        uint previous = (uint)(*(int*)((byte*)record + 368));
        if ((uint)(*(int*)((byte*)record + 4)) < 1400u && *(int*)((byte*)record + 48) != 0 && jj(record) && *(int*)((byte*)record + 452) != 0)
        {
            SetPosition(record, ComputePageIndex(record, *(int*)((byte*)record + 56)));
        }
        int result;
        if (*(int*)((byte*)record + 368) != (int)previous)
        {
            result = 1;
        }
        else
        {
            result = 0;
        }
        return result != 0;
    }

    /// <summary>
    /// Same gate and result as AdvanceFromFirst, but uses the int at 178 as the condition and the
    /// int at 186 as the offset.
    /// </summary>
    internal static bool AdvanceFromSecond(ᜌ* record)
    {
        uint previous = (uint)(*(int*)((byte*)record + 368));
        if ((uint)(*(int*)((byte*)record + 4)) < 1400u && *(int*)((byte*)record + 178) != 0 && jj(record) && *(int*)((byte*)record + 452) != 0)
        {
            SetPosition(record, ComputePageIndex(record, *(int*)((byte*)record + 186)));
        }
        int result;
        if (*(int*)((byte*)record + 368) != (int)previous)
        {
            result = 1;
        }
        else
        {
            result = 0;
        }
        return result != 0;
    }

    internal static void Increment(ac* counter)
    {
        *(int*)counter = *(int*)counter + 1;
    }

    /// <summary>
    /// The ae helpers below each read or change bits of one 32-bit word at the pointer. Other bits
    /// are left as they are.
    /// </summary>
    internal static bool HasFlag1(ae* flags)
    {
        return (*(int*)flags & 1) != 0;
    }

    internal static bool HasFlag2(ae* flags)
    {
        return (*(int*)flags & 2) != 0;
    }

    internal static bool HasFlag4(ae* flags)
    {
        return (*(int*)flags & 4) != 0;
    }

    internal static bool HasFlag8(ae* flags)
    {
        return (*(int*)flags & 8) != 0;
    }

    /// <summary>
    /// The bool setters share one pattern: true ORs the bit in and false masks it out.
    /// </summary>
    internal static void SetFlag32(ae* flags, bool value)
    {
        if (value)
        {
            *(int*)flags = *(int*)flags | 32;
        }
        else
        {
            *(int*)flags = *(int*)flags & ~32;
        }
    }

    internal static bool HasFlag32(ae* flags)
    {
        return (*(int*)flags & 32) != 0;
    }

    internal static void SetFlag128(ae* flags)
    {
        *(int*)flags = *(int*)flags | 128;
    }

    internal static void ClearFlag128(ae* flags)
    {
        *(int*)flags = *(int*)flags & ~128;
    }

    internal static void SetFlag256(ae* flags)
    {
        *(int*)flags = *(int*)flags | 256;
    }

    internal static void SetFlag256(ae* flags, bool value)
    {
        if (value)
        {
            *(int*)flags = *(int*)flags | 256;
        }
        else
        {
            *(int*)flags = *(int*)flags & ~256;
        }
    }

    internal static bool HasFlag256(ae* flags)
    {
        return (*(int*)flags & 256) != 0;
    }

    internal static void ClearFlag1024(ae* flags)
    {
        *(int*)flags = *(int*)flags & ~1024;
    }

    internal static bool HasFlag2048(ae* flags)
    {
        return (*(int*)flags & 2048) != 0;
    }

    internal static bool HasFlag16384(ae* flags)
    {
        return (*(int*)flags & 16384) != 0;
    }

    internal static void SetFlag65536(ae* flags, bool value)
    {
        if (value)
        {
            *(int*)flags = *(int*)flags | 65536;
        }
        else
        {
            *(int*)flags = *(int*)flags & ~65536;
        }
    }

    internal static bool HasFlag65536(ae* flags)
    {
        return (*(int*)flags & 65536) != 0;
    }

    internal static void ClearFlag131072(ae* flags)
    {
        *(int*)flags = *(int*)flags & ~131072;
    }

    internal static bool HasFlag131072(ae* flags)
    {
        return (*(int*)flags & 131072) != 0;
    }

    /// <summary>
    /// The constant masks passed to ql are unions of single bits. 14 = 2|4|8, 196608 =
    /// 65536|131072, 1056 = 1024|32, 16640 = 16384|256 and 16768 = 16384|256|128.
    /// </summary>
    internal static bool TestMask14(ae* flags)
    {
        return ql(flags, 14u);
    }

    internal static void ClearMask196608(ae* flags)
    {
        *(int*)flags = *(int*)flags & ~196608;
    }

    internal static bool TestMask196608(ae* flags)
    {
        return ql(flags, 196608u);
    }

    internal static void ClearMask1056(ae* flags)
    {
        *(int*)flags = *(int*)flags & ~1056;
    }

    internal static bool TestMask1056(ae* flags)
    {
        return ql(flags, 1056u);
    }

    internal static bool TestMask16640(ae* flags)
    {
        return ql(flags, 16640u);
    }

    internal static void ClearMask16768(ae* flags)
    {
        *(int*)flags = *(int*)flags & ~16768;
    }

    internal static bool TestMask16768(ae* flags)
    {
        return ql(flags, 16768u);
    }

    /// <summary>
    /// -656 equals ~655 in two's complement, so this clears bits 512, 128, 8, 4, 2 and 1.
    /// </summary>
    internal static void ClearMask655(ae* flags)
    {
        *(int*)flags = *(int*)flags & -656;
    }

    /// <summary>
    /// Requires bit 2048 first; ql is called only when that bit is set.
    /// </summary>
    internal static bool IsFlag2048WithMask16640(ae* flags)
    {
        int result;
        if (HasFlag2048(flags) && ql(flags, 16640u))
        {
            result = 1;
        }
        else
        {
            result = 0;
        }
        return result != 0;
    }

    /// <summary>
    /// Zeroes the word and returns the same pointer for chaining, like CopyFlags and AssignFlags.
    /// </summary>
    internal static ae* ResetFlags(ae* flags)
    {
        *(int*)flags = 0;
        return flags;
    }

    internal static ae* CopyFlags(ae* flags, ae* source)
    {
        *(int*)flags = *(int*)source;
        return flags;
    }

    internal static ae* AssignFlags(ae* flags, uint* source)
    {
        *(int*)flags = *(int*)source;
        return flags;
    }

    /// <summary>
    /// AndFlags, OrFlags and XorFlags return the combined word and modify neither operand.
    /// MergeFlags, by contrast, writes the OR back into flags.
    /// </summary>
    internal static uint AndFlags(ae* flags, ae* other)
    {
        return (uint)(*(int*)flags & *(int*)other);
    }

    internal static uint OrFlags(ae* flags, ae* other)
    {
        return (uint)(*(int*)flags | *(int*)other);
    }

    internal static uint XorFlags(ae* flags, ae* other)
    {
        return (uint)(*(int*)flags ^ *(int*)other);
    }

    /// <summary>
    /// Both overloads compare the whole 32-bit word, not single bits.
    /// </summary>
    internal static bool FlagsDiffer(ae* flags, ae* other)
    {
        return *(int*)flags != *(int*)other;
    }

    internal static bool FlagsDiffer(ae* flags, uint* other)
    {
        return *(int*)flags != *(int*)other;
    }

    internal static uint GetFlags(ae* flags)
    {
        return (uint)(*(int*)flags);
    }

    internal static void RemoveFlags(ae* flags, uint mask)
    {
        *(int*)flags = *(int*)flags & ~(int)mask;
    }

    internal static void AddFlags(ae* flags, uint mask)
    {
        *(int*)flags = *(int*)flags | (int)mask;
    }

    internal static void MergeFlags(ae* flags, ae* other)
    {
        *(int*)flags = *(int*)flags | *(int*)other;
    }

    /// <summary>
    /// Keeps only the bits in mask; a mask of 0 clears the word.
    /// </summary>
    internal static void MaskFlags(ae* flags, uint mask)
    {
        *(int*)flags = *(int*)flags & (int)mask;
    }

    internal static af* AssignValue(af* target, uint value)
    {
        *(int*)target = (int)value;
        return target;
    }

    internal static ag.ᜀ* AssignValue(ag.ᜀ* target, uint* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    internal static void SetFlag1(ah.ᜀ* flags, bool value)
    {
        if (value)
        {
            *(int*)flags = *(int*)flags | 1;
        }
        else
        {
            *(int*)flags = *(int*)flags & ~1;
        }
    }

    internal static void ClearFlag4(ah.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~4;
    }

    internal static bool HasFlag4(ah.ᜀ* flags)
    {
        return (*(int*)flags & 4) != 0;
    }

    internal static void SetFlags6(ah.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 6;
    }

    internal static bool HasFlags6(ah.ᜀ* flags)
    {
        return HasAllFlags(flags, 6u);
    }

    /// <summary>
    /// True only when every bit of mask is set, so HasFlags6 needs both 2 and 4. A mask of 0 always
    /// gives true.
    /// </summary>
    internal static bool HasAllFlags(ah.ᜀ* flags, uint mask)
    {
        return (*(int*)flags & (int)mask) == (int)mask;
    }

    /// <summary>
    /// These ah overloads forward to the ah.ᜀ flag word at byte 8 of the owner.
    /// </summary>
    internal static void ClearFlag4(ah* owner)
    {
        ClearFlag4((ah.ᜀ*)((byte*)owner + 8));
    }

    internal static bool HasFlag4(ah* owner)
    {
        return HasFlag4((ah.ᜀ*)((byte*)owner + 8));
    }

    internal static void SetFlags6(ah* owner)
    {
        SetFlags6((ah.ᜀ*)((byte*)owner + 8));
    }

    internal static bool HasFlags6(ah* owner)
    {
        return HasFlags6((ah.ᜀ*)((byte*)owner + 8));
    }

    /// <summary>
    /// Releases the ai part at the start of the list, then the ak part at byte 28.
    /// </summary>
    internal static void Release(al* list)
    {
        ᜁ((ai*)list);
        ᜁ((ak*)((byte*)list + 28));
    }

    internal static void ClearFlag1(an.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~1;
    }

    /// <summary>
    /// Releases the am part first, then the al list at byte 32 through Release(al*), and calls ᜀ on
    /// the node last.
    /// </summary>
    internal static void Release(an* node)
    {
        ᜁ((am*)node);
        Release((al*)((byte*)node + 32));
        ᜀ(node);
    }

    internal static void Clear(ao* handle)
    {
        *(int*)handle = 0;
        *(int*)((byte*)handle + 4) = 0;
    }

    /// <summary>
    /// jc runs only for a nonzero handle. Clear then zeroes both ints, so a second Release does not
    /// call jc again.
    /// </summary>
    internal static void Release(ao* handle)
    {
        if (*(int*)handle != 0)
        {
            jc(*(int*)handle);
        }
        Clear(handle);
    }

    internal static ao* Construct(ao* handle)
    {
        Clear(handle);
        return handle;
    }

    /// <summary>
    /// Destroy is the same as Release, so a handle left cleared by Release or Construct can be
    /// destroyed without calling jc.
    /// </summary>
    internal static void Destroy(ao* handle)
    {
        Release(handle);
    }

    /// <summary>
    /// Zeroes 40 bytes; the matching Destroy does nothing.
    /// </summary>
    internal static void Clear(ᝡ* block)
    {
        ᜀ((void*)block, 0, 40u);
    }

    internal static ᝡ* Construct(ᝡ* block)
    {
        Clear(block);
        return block;
    }

    internal static void Destroy(ᝡ* block)
    {
    }

    internal static ᝢ.ᜁ* Construct(ᝢ.ᜁ* value)
    {
        *(int*)value = 0;
        return value;
    }

    /// <summary>
    /// After zeroing 136 bytes, the int at 108 is set to -1, so a cleared block is not all zero.
    /// </summary>
    internal static void Clear(ᝢ* block)
    {
        ᜀ((void*)block, 0, 136u);
        *(int*)((byte*)block + 108) = -1;
    }

    internal static void Destroy(ᝢ* block)
    {
    }

    internal static void Clear(ᝣ* block)
    {
        ᜀ((void*)block, 0, 120u);
    }

    internal static ᝣ* Construct(ᝣ* block)
    {
        Clear(block);
        return block;
    }

    internal static void Destroy(ᝣ* block)
    {
    }

    /// <summary>
    /// Zeroes only the first 104 bytes, then the ints at 104 and 112. Bytes 108–111 and 116–119
    /// keep their old values, whereas Clear zeroes all 120 bytes.
    /// </summary>
    internal static void Reset(ᝣ* block)
    {
        ᜀ((void*)block, 0, 104u);
        *(int*)((byte*)block + 104) = 0;
        *(int*)((byte*)block + 112) = 0;
    }

    /// <summary>
    /// Passes the int at the start of handle, together with data and length, to ᜀ; InvokeSecondary
    /// uses ᜂ instead.
    /// </summary>
    internal static void InvokePrimary(ᝩ* handle, c* data, int length)
    {
        ᜀ(*(int*)handle, data, length);
    }

    internal static void InvokeSecondary(ᝩ* handle, c* data, int length)
    {
        ᜂ(*(int*)handle, data, length);
    }

    /// <summary>
    /// The ᝤ.ᜀ helpers below edit one 32-bit flag word in place.
    /// </summary>
    internal static void ClearFlag1(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~1;
    }

    internal static void SetFlag2(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 2;
    }

    internal static void ClearFlag2(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~2;
    }

    internal static void ClearFlag4(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~4;
    }

    internal static bool HasFlag4(ᝤ.ᜀ* flags)
    {
        return (*(int*)flags & 4) != 0;
    }

    internal static void SetFlag8(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 8;
    }

    internal static void ClearFlag8(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~8;
    }

    internal static bool HasFlag8(ᝤ.ᜀ* flags)
    {
        return (*(int*)flags & 8) != 0;
    }

    internal static void SetFlag64(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 64;
    }

    internal static bool HasFlag64(ᝤ.ᜀ* flags)
    {
        return (*(int*)flags & 64) != 0;
    }

    internal static void ClearFlag128(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~128;
    }

    internal static void SetFlag256(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 256;
    }

    internal static void ClearFlag256(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~256;
    }

    internal static void SetFlag512(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 512;
    }

    internal static void ClearFlag512(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~512;
    }

    internal static bool HasFlag512(ᝤ.ᜀ* flags)
    {
        return (*(int*)flags & 512) != 0;
    }

    internal static void SetFlag16384(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 16384;
    }

    internal static void ClearFlag16384(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~16384;
    }

    internal static bool HasFlag16384(ᝤ.ᜀ* flags)
    {
        return (*(int*)flags & 16384) != 0;
    }

    /// <summary>
    /// 18 = 2|16, so this is true when either bit is set.
    /// </summary>
    internal static bool HasAnyFlags18(ᝤ.ᜀ* flags)
    {
        return HasAnyFlags(flags, 18u);
    }

    /// <summary>
    /// 448 = 256|128|64; all three bits are cleared together.
    /// </summary>
    internal static void ClearMask448(ᝤ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & ~448;
    }

    internal static ᝤ.ᜀ* ResetFlags(ᝤ.ᜀ* flags)
    {
        *(int*)flags = 0;
        return flags;
    }

    internal static ᝤ.ᜀ* AssignFlags(ᝤ.ᜀ* flags, uint* source)
    {
        *(int*)flags = *(int*)source;
        return flags;
    }

    /// <summary>
    /// True when any bit of mask is set; a mask of 0 always gives false.
    /// </summary>
    internal static bool HasAnyFlags(ᝤ.ᜀ* flags, uint mask)
    {
        return (*(int*)flags & (int)mask) != 0;
    }

    internal static void RemoveFlags(ᝤ.ᜀ* flags, uint mask)
    {
        *(int*)flags = *(int*)flags & ~(int)mask;
    }

    internal static void AddFlags(ᝤ.ᜀ* flags, uint mask)
    {
        *(int*)flags = *(int*)flags | (int)mask;
    }

    /// <summary>
    /// RefreshLayout passes this kind of ᝤ.ᜁ flag word, taken at byte 1544 of the layout, to ᜀ. The
    /// setters here follow the same true-sets, false-clears pattern.
    /// </summary>
    internal static void SetFlag1(ᝤ.ᜁ* flags, bool value)
    {
        if (value)
        {
            *(int*)flags = *(int*)flags | 1;
        }
        else
        {
            *(int*)flags = *(int*)flags & ~1;
        }
    }

    internal static bool HasFlag1(ᝤ.ᜁ* flags)
    {
        return (*(int*)flags & 1) != 0;
    }

    internal static bool HasFlag2(ᝤ.ᜁ* flags)
    {
        return (*(int*)flags & 2) != 0;
    }

    internal static bool HasFlag4(ᝤ.ᜁ* flags)
    {
        return (*(int*)flags & 4) != 0;
    }

    internal static void SetFlag8(ᝤ.ᜁ* flags, bool value)
    {
        if (value)
        {
            *(int*)flags = *(int*)flags | 8;
        }
        else
        {
            *(int*)flags = *(int*)flags & ~8;
        }
    }

    internal static bool HasFlag8(ᝤ.ᜁ* flags)
    {
        return (*(int*)flags & 8) != 0;
    }

    internal static void ClearFlag16(ᝤ.ᜁ* flags)
    {
        *(int*)flags = *(int*)flags & ~16;
    }

    internal static void SetFlag16(ᝤ.ᜁ* flags, bool value)
    {
        if (value)
        {
            *(int*)flags = *(int*)flags | 16;
        }
        else
        {
            *(int*)flags = *(int*)flags & ~16;
        }
    }

    internal static bool HasFlag16(ᝤ.ᜁ* flags)
    {
        return (*(int*)flags & 16) != 0;
    }

    internal static bool HasFlag32(ᝤ.ᜁ* flags)
    {
        return (*(int*)flags & 32) != 0;
    }

    internal static void SetFlag64(ᝤ.ᜁ* flags, bool value)
    {
        if (value)
        {
            *(int*)flags = *(int*)flags | 64;
        }
        else
        {
            *(int*)flags = *(int*)flags & ~64;
        }
    }
}
