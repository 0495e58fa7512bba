internal partial class Module1
{
    /// <summary>
    /// Recomputes the mode cached at offset 1596 of state and, only when it changed or ᜄ(update)
    /// forces a refresh, pushes a per-entry on/off flag to target for every entry found by kind 15
    /// and kind 16. Mode 8 switches the kind-15 entries on and the kind-16 ones off, mode 4 does
    /// the reverse, and any other value, including the default 1, turns both groups off.
    /// </summary>
    internal static unsafe void ᜁ(ᜧ* state, ᜃ* target, ᜧ.ᜁ* update)
    {
        uint index;
        uint mode;
        byte isFour;
        byte isEight;
        // The cached value is read before the new mode is worked out so the two can be compared
        // below.
        uint previousMode = (uint)(*(int*)((nint)state + 1596));
        mode = 1U;
        // All three checks must pass for the value at offset 572 to be used; if any fails the mode
        // falls back to 1.
        if (le((ᜧ.ᜀ*)((nint)state + 1568)) && jh((ᜌ*)((nint)state + 12)) != null && hz((ᜌ*)((nint)state + 12)))
        {
            mode = (uint)(*(int*)((nint)state + 572));
        }
        // Example: cached 8, new 8 and no forced refresh means nothing is written or sent; cached
        // 8, new 4 stores 4 and walks both groups.
        if (previousMode != mode || ᜄ(update))
        {
            *(int*)((nint)state + 1596) = (int)mode;
            index = 0U;
            while (true)
            {
                // The index from the previous call is passed back in as the starting point and 0
                // ends the walk, so the loop depends on ᜀ eventually returning 0; the first call
                // starts from 0.
                index = ᜀ(state, index, 15);
                if (index == 0U)
                {
                    break;
                }
                // This reads the field just written above, so it always equals mode here.
                if (*(int*)((nint)state + 1596) == 8)
                {
                    isEight = 1;
                }
                else
                {
                    isEight = 0;
                }
                ᜀ(state, target, index, isEight != 0);
            }
            index = 0U;
            while (true)
            {
                index = ᜀ(state, index, 16);
                if (index == 0U)
                {
                    break;
                }
                if (*(int*)((nint)state + 1596) == 4)
                {
                    isFour = 1;
                }
                else
                {
                    isFour = 0;
                }
                ᜀ(state, target, index, isFour != 0);
            }
        }
    }

    /// <summary>
    /// Same change-detection pattern as the kind-15/16 method, using the cache at offset 1580, a
    /// default of 5 and the override at offset 336, but it walks the entries whose kind lies from
    /// 21 to 24 and switches on the one whose kind matches the mode.
    /// </summary>
    internal static unsafe void ᜂ(ᜧ* state, ᜃ* target, ᜧ.ᜁ* update)
    {
        uint index;
        uint mode;
        byte isActive;
        ᜦ* entry;
        uint previousMode = (uint)(*(int*)((nint)state + 1580));
        mode = 5U;
        if (le((ᜧ.ᜀ*)((nint)state + 1568)) && jh((ᜌ*)((nint)state + 12)) != null && ic((ᜌ*)((nint)state + 12)))
        {
            mode = (uint)(*(int*)((nint)state + 336));
        }
        if (previousMode != mode || ᜄ(update))
        {
            *(int*)((nint)state + 1580) = (int)mode;
            index = 0U;
            while (true)
            {
                // Returned indices are 1-based, with 0 meaning no further entry; the entry table
                // address is read from offset 1628 below.
                index = ᜀ(state, index, 21, 24);
                if (index == 0U)
                {
                    break;
                }
                // Entries are 52 bytes each and index 1 is the first, so index 3 gives an offset
                // of 2 * 52 = 104 from the table address held at offset 1628.
                entry = (ᜦ*)(*(int*)((nint)state + 1628) + (int)((index - 1U) * 52U));
                // Kind 21 pairs with mode 1, 22 with 2, 23 with 3 and 24 with 4; the default mode
                // 5 matches none, so every entry in the range is switched off.
                if (*(int*)entry - 21 + 1 == (int)mode)
                {
                    isActive = 1;
                }
                else
                {
                    isActive = 0;
                }
                ᜀ(state, target, index, isActive != 0);
            }
        }
    }

    /// <summary>
    /// Derives a mode of 0, 32, 33 or 35 from the fields at offsets 340 and 355, caches it at
    /// offset 1584, and on a change or forced refresh scans the whole entry table so that only
    /// entries whose kind equals the mode are switched on.
    /// </summary>
    internal static unsafe void ᜃ(ᜧ* state, ᜃ* target, ᜧ.ᜁ* update)
    {
        uint index;
        int mode;
        int kind;
        byte isActive;
        ᜦ* entry;
        ushort modeBits;
        int previousMode = *(int*)((nint)state + 1584);
        mode = 0;
        if (le((ᜧ.ᜀ*)((nint)state + 1568)) && jh((ᜌ*)((nint)state + 12)) != null && id((ᜌ*)((nint)state + 12)))
        {
            // Any value at offset 340 other than 2 or 4 leaves the mode at 0, which later switches
            // every matching entry off.
            if (*(int*)((nint)state + 340) == 2)
            {
                mode = 32;
            }
            else if (*(int*)((nint)state + 340) == 4)
            {
                // The 16-bit read at offset 355 is masked with 12, so modeBits is 0, 4, 8 or 12.
                modeBits = (ushort)(*(ushort*)((nint)state + 355) & 12U);
                // The ji check is tested before modeBits 8, so a ji result below 1500 gives 33
                // even when modeBits is 8; modeBits 0 or 12 with ji at 1500 or more leaves the
                // mode at 0.
                if (modeBits == 4 || ji((ᜌ*)((nint)state + 12)) < 1500U)
                {
                    mode = 33;
                }
                else if (modeBits == 8)
                {
                    mode = 35;
                }
            }
        }

        if (previousMode != mode || ᜄ(update))
        {
            *(int*)((nint)state + 1584) = mode;
            // Unlike the other refresh methods this walks every slot up to the count at offset
            // 1624 directly, using 0-based slots.
            for (index = 0U; index < (uint)(*(int*)((nint)state + 1624)); index = index + 1U)
            {
                entry = (ᜦ*)(*(int*)((nint)state + 1628) + (int)(index * 52U));
                kind = *(int*)entry;
                // Only kinds 32, 33 and 35 are touched; kind 34 and all others are skipped and get
                // no call.
                if (kind >= 32 && (kind <= 33 || kind == 35))
                {
                    if (*(int*)entry == *(int*)((nint)state + 1584))
                    {
                        isActive = 1;
                    }
                    else
                    {
                        isActive = 0;
                    }
                    // The slot is turned into the 1-based index the other entry calls use by
                    // adding 1.
                    ᜀ(state, target, index + 1U, isActive != 0);
                }
            }
        }
    }

    /// <summary>
    /// Keeps a flags word at offset 1608 and, when bit 16 differs from the cached word or a refresh
    /// is forced, sends every kind-31 entry to target as on when bit 16 is set and off otherwise.
    /// </summary>
    internal static unsafe void ᜄ(ᜧ* state, ᜃ* target, ᜧ.ᜁ* update)
    {
        uint index;
        uint flags;
        byte isActive;
        uint previousFlags = (uint)(*(int*)((nint)state + 1608));
        // 4294967279 is every bit except 16, so without the override the new word is the cached
        // one with bit 16 cleared; cached 0x13 gives 0x03.
        flags = previousFlags & 4294967279U;
        if (le((ᜧ.ᜀ*)((nint)state + 1568)) && jh((ᜌ*)((nint)state + 12)) != null && ᜇ((ᜌ*)((nint)state + 12)))
        {
            flags = (uint)(*(int*)((nint)state + 372));
        }
        // Only bit 16 is compared, so a change in other bits alone neither stores the new word nor
        // sends anything.
        if (((flags ^ previousFlags) & 16U) != 0U || ᜄ(update))
        {
            *(int*)((nint)state + 1608) = (int)flags;
            index = 0U;
            while (true)
            {
                index = ᜀ(state, index, 31);
                if (index == 0U)
                {
                    break;
                }
                if ((flags & 16U) != 0U)
                {
                    isActive = 1;
                }
                else
                {
                    isActive = 0;
                }
                ᜀ(state, target, index, isActive != 0);
            }
        }
    }

    /// <summary>
    /// Looks up the entry whose key is the first word of item and, when found, fills item's fields
    /// at offsets 4, 8 and 12 from that entry; the 1-based index is returned, or 0 when nothing was
    /// filled in.
    /// </summary>
    internal static unsafe uint ᜀ(ᜧ* state, q* item)
    {
        ᜦ* entry;
        uint index;
        uint value;
        // When ᜀ(item, 16) reports true, item is left untouched and 0 is returned without any
        // lookup.
        if (ᜀ((void*)item, 16U))
        {
            index = 0U;
        }
        else
        {
            index = ᜀ(state, *(int*)item);
            if (index != 0U)
            {
                // index * 52 - 52 is the same 1-based addressing as (index - 1) * 52 elsewhere:
                // index 1 is at the table start.
                entry = (ᜦ*)(*(int*)((nint)state + 1628) + (int)(index * 52U) - 52);
                *(int*)((nint)item + 4) = *(int*)((nint)entry + 16);
                *(int*)((nint)item + 12) = *(int*)((nint)entry + 20);
                // Entries with a kind below 100 always give 0 here, so only kinds of 100 or more
                // carry the word at entry offset 8 into item.
                if (*(int*)entry >= 100)
                {
                    value = (uint)(*(int*)((nint)entry + 8));
                }
                else
                {
                    value = 0U;
                }
                *(int*)((nint)item + 8) = (int)value;
                // Bit 15 (32768) is added on top of the copied value when the flags word at entry
                // offset 4 passes ᜂ; it is set after the assignment so it is not overwritten.
                if (ᜂ((ᜦ.ᜀ*)((nint)entry + 4)))
                {
                    *(int*)((nint)item + 8) = *(int*)((nint)item + 8) | 32768;
                }
            }
        }

        uint result = index;
        return result;
    }

    /// <summary>
    /// Returns the status from jn unchanged; the only side effect is calling my(state, 0) when the
    /// status is 2 and le reports true.
    /// </summary>
    internal static unsafe ᜌ.ᜁ ly(ᜧ* state)
    {
        ᜌ.ᜁ status = jn((ᜌ*)((nint)state + 12));
        if (status == (ᜌ.ᜁ)2 && le((ᜧ.ᜀ*)((nint)state + 1568)))
        {
            my(state, 0);
        }
        ᜌ.ᜁ result = status;
        return result;
    }

    /// <summary>
    /// Walks the pointer array at offset 1940, whose element count sits at offset 1944, between a ᜊ
    /// call at the start and a ᜏ call at the end, all on the block at offset 1568.
    /// </summary>
    internal static unsafe void ᜆ(ᜧ* state)
    {
        ᜂ** current;
        ᜂ** end;
        ᜧ* owner = state;
        // The session pointer is read once here and used for every element in the loop.
        ᜂ* session = (ᜂ*)*(int*)((nint)state + 4);
        ᜊ((ᜧ.ᜀ*)((nint)state + 1568));
        // Each element is a 4-byte pointer, so end lies count * 4 bytes past the array start; with
        // 3 elements that is 12 bytes.
        end = (ᜂ**)(*(int*)((nint)state + 1940) + *(int*)((nint)state + 1944) * 4);
        current = (ᜂ**)*(int*)((nint)state + 1940);
        while ((nint)current != (nint)end)
        {
            // An element for which om returns 0 is passed to ne, after which the array base and
            // count are read again and the walk starts over from the first element.
            if (om(*(int*)current) == 0)
            {
                ne(state, *(int*)current);
                ᜌ((ᜧ.ᜀ*)((nint)state + 1568));
                end = (ᜂ**)(*(int*)((nint)state + 1940) + *(int*)((nint)state + 1944) * 4);
                current = (ᜂ**)*(int*)((nint)state + 1940);
            }
            else
            {
                // The value at offset 1588 and the session word at offset 4 are passed along with
                // 1228 for each element that om does not return 0 for.
                ᜀ(*(int*)current, 1228U, (uint)(*(int*)((nint)state + 1588)), *(int*)((nint)state + 4), 0);
                owner = oe(session);
                if (owner == null)
                {
                    // A null from oe stops the walk at once, and because owner is then null the
                    // closing ᜏ call below is skipped.
                    break;
                }
                // When oa reports true the walk restarts from the first element with base and
                // count read again; otherwise it moves on by one 4-byte slot.
                if (oa((ᜧ.ᜀ*)((nint)state + 1568)))
                {
                    ᜌ((ᜧ.ᜀ*)((nint)state + 1568));
                    end = (ᜂ**)(*(int*)((nint)state + 1940) + *(int*)((nint)state + 1944) * 4);
                    current = (ᜂ**)*(int*)((nint)state + 1940);
                }
                else
                {
                    current = (ᜂ**)((nint)current + 4);
                }
            }
        }

        // owner starts as state, so with an empty array the loop body never runs and ᜏ is still
        // called.
        if (owner != null)
        {
            ᜏ((ᜧ.ᜀ*)((nint)state + 1568));
        }
    }

    /// <summary>
    /// Unless ᜂ(item, 28) reports true, clears bit 256 of the word at offset 24 of item and copies
    /// the value at offset 1176 of state into offset 20; a 0 there leaves offset 20 as it was.
    /// </summary>
    internal static unsafe void ᜀ(ᜧ* state, ᝇ* item)
    {
        if (!ᜂ(item, 28U))
        {
            *(int*)((nint)item + 24) = *(int*)((nint)item + 24) & -257;
            if (*(int*)((nint)state + 1176) != 0)
            {
                *(int*)((nint)item + 20) = *(int*)((nint)state + 1176);
            }
        }
    }

    /// <summary>
    /// Copies the single 32-bit word from source into target and returns target so calls can be
    /// chained; the af overload below does the same.
    /// </summary>
    [System.Runtime.CompilerServices.SpecialName]
    internal static unsafe ae* ᜀ(ae* target, ae* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    [System.Runtime.CompilerServices.SpecialName]
    internal static unsafe af* ᜀ(af* target, af* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    /// <summary>
    /// Resets the one-word flag set to 0 and returns it; the ah overload below does the same.
    /// </summary>
    internal static unsafe ag.ᜀ* ᜀ(ag.ᜀ* flags)
    {
        *(int*)flags = 0;
        return flags;
    }

    internal static unsafe ah.ᜀ* ᜀ(ah.ᜀ* flags)
    {
        *(int*)flags = 0;
        return flags;
    }

    /// <summary>
    /// Returns the pointer stored at offset 1664 when ᜉ reports true for the block at offset 1564
    /// and that pointer is non-zero, and only then also passes the words at offsets 1840 and 1820
    /// to target; otherwise returns null and leaves target untouched.
    /// </summary>
    internal static unsafe ᜎ* ᜀ(ᜧ* state, ᜃ* target, ᜂ* session)
    {
        ᜎ* found = null;
        if (ᜉ((ᜤ*)((nint)state + 1564)) && *(int*)((nint)state + 1664) != 0)
        {
            found = (ᜎ*)*(int*)((nint)state + 1664);
            ᜀ(target, (uint)(*(int*)((nint)state + 1840)));
            ᜁ(target, (uint)(*(int*)((nint)state + 1820)));
        }

        ᜎ* result = found;
        return result;
    }

    /// <summary>
    /// Has the same body as the previous method, so both give the same result for the same state.
    /// </summary>
    internal static unsafe ᜎ* ᜁ(ᜧ* state, ᜃ* target, ᜂ* session)
    {
        ᜎ* found = null;
        if (ᜉ((ᜤ*)((nint)state + 1564)) && *(int*)((nint)state + 1664) != 0)
        {
            found = (ᜎ*)*(int*)((nint)state + 1664);
            ᜀ(target, (uint)(*(int*)((nint)state + 1840)));
            ᜁ(target, (uint)(*(int*)((nint)state + 1820)));
        }

        ᜎ* result = found;
        return result;
    }

    internal static unsafe int ᜀ(ᜍ* channel, ᜃ* target, int code, int count, ᜄ* input, ᜄ* output)
    {
        // Fills in the word at offset 48 of channel as the handle argument for the longer ᜀ
        // overload.
        int result = ᜀ(channel, *(int*)((nint)channel + 48), target, code, count, input, output);
        return result;
    }

    internal static unsafe ᜎ* ᜀ(ᜍ* channel, int key)
    {
        void* handle;
        // The handle at offset 48 is only passed on when ju(channel) reports true; otherwise null
        // is passed.
        if (ju(channel))
        {
            handle = (void*)*(int*)((nint)channel + 48);
        }
        else
        {
            handle = null;
        }

        ᜎ* result = ᜀ(channel, handle, key);
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜈ(ᜦ.ᜀ* flags)
    {
        int isSet;
        if ((*(int*)flags & 64) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool mf(ᜧ* state, ᜃ* target, ᜄ* buffer)
    {
        bool succeeded = false;
        bool result;
        if (ju((ᜍ*)((nint)state + 1216)))
        {
            // The same buffer is passed as both the input and the output argument, with 5 as the
            // code and 1 as the count.
            int status = ᜀ((ᜍ*)((nint)state + 1216), target, 5, 1, buffer, buffer);
            if (status == 0)
            {
                succeeded = true;
            }
        }

        result = succeeded;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ir(uint initialSize)
    {
        if (ᜪ == null)
        {
            ᜪ = ᜀ(0U, initialSize, 0U);
        }

        int created;
        if (ᜪ != null)
        {
            created = 1;
        }
        else
        {
            created = 0;
        }

        bool result = created != 0;
        return result;
    }

    /// <summary>
    /// Releases ᜪ through zi and clears the field, so a later ir call can create it again.
    /// </summary>
    internal static unsafe void ᜀ()
    {
        if (ᜪ != null)
        {
            zi(ᜪ);
            ᜪ = null;
        }
    }

    /// <summary>
    /// Does nothing for a null block or when ᜪ has not been created; otherwise passes the block to
    /// zn together with ᜪ.
    /// </summary>
    internal static unsafe void iy(void* block)
    {
        if (block != null && ᜪ != null)
        {
            zn(ᜪ, 0U, block);
        }
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool iz(void* block)
    {
        bool valid;
        if (ᜪ != null)
        {
            int checkedResult;
            if (ᜀ(ᜪ, 0U, block) != 0)
            {
                checkedResult = 1;
            }
            else
            {
                checkedResult = 0;
            }

            valid = checkedResult != 0;
        }
        else
        {
            valid = false;
        }

        bool result = valid;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜂ(void* block, uint size)
    {
        bool result;
        bool value = ᜁ(block, size);
        result = value;
        return result;
    }

    /// <summary>
    /// Compares up to count bytes and returns the difference of the first unequal pair as unsigned
    /// bytes; count 0 returns 0 without reading either pointer.
    /// </summary>
    internal static unsafe int ᜀ(void* first, void* second, int count)
    {
        int result;
        if (count == 0)
        {
            result = 0;
        }
        else
        {
            while (true)
            {
                // count is lowered before the check, so the last byte is never compared in the
                // loop; the subtraction below covers it.
                count = count - 1;
                if (count == 0 || *(byte*)first != *(byte*)second)
                {
                    break;
                }
                first = (void*)((nint)first + 1);
                second = (void*)((nint)second + 1);
            }
            // Example with count 3 on "abc" and "abd": the loop passes 'a' and 'b' and stops with
            // count at 0, giving 'c' - 'd' = -1.
            result = *(byte*)first - *(byte*)second;
        }

        return result;
    }

    /// <summary>
    /// ai records are 28 bytes; this passes the whole record to ᜀ with 0 and that length.
    /// </summary>
    internal static unsafe void ᜀ(ai* buffer)
    {
        ᜀ((void*)buffer, 0, 28U);
    }

    /// <summary>
    /// The first word of the record is the block passed to iy, so it is handed back before the
    /// record is reset to its empty state.
    /// </summary>
    internal static unsafe void ᜁ(ai* buffer)
    {
        iy((void*)*(int*)buffer);
        ᜀ(buffer);
    }

    internal static unsafe ai* pt(ai* buffer)
    {
        ᜀ(buffer);
        return buffer;
    }

    internal static unsafe void ᜂ(ai* buffer)
    {
        ᜁ(buffer);
    }

    /// <summary>
    /// Hands target and source to the ᜁ transfer, so source is left reset and target holds what
    /// source held.
    /// </summary>
    internal static unsafe ai* ᜀ(ai* target, ai* source)
    {
        ᜁ(target, source);
        ai* result = target;
        return result;
    }

    /// <summary>
    /// ak records are also 28 bytes and follow the same release-then-reset and transfer pattern as
    /// ai.
    /// </summary>
    internal static unsafe void ᜀ(ak* buffer)
    {
        ᜀ((void*)buffer, 0, 28U);
    }

    internal static unsafe void ᜁ(ak* buffer)
    {
        iy((void*)*(int*)buffer);
        ᜀ(buffer);
    }

    internal static unsafe ak* pv(ak* buffer)
    {
        ᜀ(buffer);
        return buffer;
    }

    internal static unsafe void ᜂ(ak* buffer)
    {
        ᜁ(buffer);
    }

    internal static unsafe ak* ᜀ(ak* target, ak* source)
    {
        ᜁ(target, source);
        ak* result = target;
        return result;
    }

    /// <summary>
    /// An al record is an ai at offset 0 followed by an ak at offset 28, and both halves are
    /// transferred; passing the same record as both arguments does nothing.
    /// </summary>
    internal static unsafe void ᜀ(al* target, al* source)
    {
        if ((nint)target != (nint)source)
        {
            ᜀ((ai*)target, (ai*)source);
            ᜀ((ak*)((nint)target + 28), (ak*)((nint)source + 28));
        }
    }

    internal static unsafe al* px(al* target, al* source)
    {
        ᜀ(target, source);
        al* result = target;
        return result;
    }

    /// <summary>
    /// am records are 32 bytes, with the released block pointer again in the first word.
    /// </summary>
    internal static unsafe void ᜀ(am* buffer)
    {
        ᜀ((void*)buffer, 0, 32U);
    }

    internal static unsafe void ᜁ(am* buffer)
    {
        iy((void*)*(int*)buffer);
        ᜀ(buffer);
    }

    internal static unsafe am* pz(am* buffer)
    {
        ᜀ(buffer);
        return buffer;
    }

    internal static unsafe void ᜂ(am* buffer)
    {
        ᜁ(buffer);
    }

    internal static unsafe am* ᜀ(am* target, am* source)
    {
        ᜁ(target, source);
        am* result = target;
        return result;
    }

    internal static unsafe an.ᜀ* ᜀ(an.ᜀ* flags)
    {
        *(int*)flags = 0;
        return flags;
    }

    [System.Runtime.CompilerServices.SpecialName]
    internal static unsafe an.ᜀ* ᜀ(an.ᜀ* target, an.ᜀ* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    /// <summary>
    /// An an record is 254 bytes: a 32-byte am, then a 56-byte al at offset 32, then a 166-byte
    /// tail at offset 88 (32 + 56 + 166 = 254).
    /// </summary>
    internal static unsafe void ᜀ(an* record)
    {
        ᜀ((void*)record, 0, 254U);
    }

    /// <summary>
    /// Transfers the am and al parts, so source loses both block pointers, then passes the 166-byte
    /// tail to ᜀ; records that are the same address are left alone.
    /// </summary>
    internal static unsafe void qe(an* target, an* source)
    {
        if ((nint)target != (nint)source)
        {
            ᜀ((am*)target, (am*)source);
            px((al*)((nint)target + 32), (al*)((nint)source + 32));
            ᜀ((void*)((nint)target + 88), (void*)((nint)source + 88), 166U);
        }
    }

    /// <summary>
    /// The ag flag word sits at offset 4 of the item and the ah flag word at offset 8; both are
    /// reset to 0.
    /// </summary>
    internal static unsafe ag* ᜀ(ag* item)
    {
        ᜀ((ag.ᜀ*)((nint)item + 4));
        return item;
    }

    internal static unsafe ah* ᜀ(ah* item)
    {
        ᜀ((ah.ᜀ*)((nint)item + 8));
        return item;
    }

    [System.Runtime.CompilerServices.SpecialName]
    internal static unsafe ᝤ.ᜁ* ᜀ(ᝤ.ᜁ* target, ᝤ.ᜁ* source)
    {
        *(int*)target = *(int*)source;
        return target;
    }

    internal static unsafe void ᜁ(ᜃ* target, c* data, int count)
    {
        // Forwards target, data and count to qk unchanged.
        qk(target, data, count);
    }

    internal static unsafe ae* ᜀ(ae* flags, uint value)
    {
        *(int*)flags = (int)value;
        return flags;
    }

    /// <summary>
    /// Returns the bits set in both the flag word and the mask; a zero mask always gives 0.
    /// </summary>
    internal static unsafe uint ᜀ(ae* flags, uint* mask)
    {
        uint result = (uint)(*(int*)flags & *(int*)mask);
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool qn(ae* flags, uint* value)
    {
        int isEqual;
        if (*(int*)flags == *(int*)value)
        {
            isEqual = 1;
        }
        else
        {
            isEqual = 0;
        }

        bool result = isEqual != 0;
        return result;
    }

    /// <summary>
    /// After the 28-byte call, target's first word is cleared, so target gets source's other fields
    /// but not its block pointer, and source keeps its block.
    /// </summary>
    internal static unsafe void pu(ai* target, ai* source)
    {
        if ((nint)target != (nint)source)
        {
            ᜀ((void*)target, (void*)source, 28U);
            *(int*)target = 0;
        }
    }

    internal static unsafe void pw(ak* target, ak* source)
    {
        if ((nint)target != (nint)source)
        {
            ᜀ((void*)target, (void*)source, 28U);
            *(int*)target = 0;
        }
    }

    /// <summary>
    /// Applies the pu/pw pattern to both halves of an al record, at offsets 0 and 28.
    /// </summary>
    internal static unsafe void ᜁ(al* target, al* source)
    {
        if ((nint)target != (nint)source)
        {
            pu((ai*)target, (ai*)source);
            pw((ak*)((nint)target + 28), (ak*)((nint)source + 28));
        }
    }

    /// <summary>
    /// Same as pu for the 32-byte am record: target ends with no block pointer and source is
    /// unchanged.
    /// </summary>
    internal static unsafe void qa(am* target, am* source)
    {
        if ((nint)target != (nint)source)
        {
            ᜀ((void*)target, (void*)source, 32U);
            *(int*)target = 0;
        }
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool qb(an.ᜀ* flags)
    {
        int isSet;
        if ((*(int*)flags & 16) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜁ(an.ᜀ* flags)
    {
        int isSet;
        if ((*(int*)flags & 32) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    internal static unsafe void ᜀ(ᝩ* context)
    {
        ᜁ(context);
    }

    internal static unsafe void ᜀ(ᝩ* context, c* data, int count)
    {
        // The first word of context holds the object pointer that the data is passed to.
        ᜁ((ᜃ*)*(int*)context, data, count);
    }

    internal static unsafe void* ᜀ(ᝤ* instance, uint options)
    {
        // ᜆ runs on instance first; bit 0 of options then also passes instance to ᜀ, and the same
        // pointer is returned in either case.
        ᜆ(instance);
        if ((options & 1U) != 0U)
        {
            ᜀ((void*)instance);
        }

        void* result = (void*)instance;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜀ(ᝩ* context, ᜂ* window)
    {
        bool succeeded = false;
        *(int*)((nint)context + 12) = 0;
        *(int*)((nint)context + 16) = 0;
        *(int*)((nint)context + 20) = 0;
        *(sbyte*)((nint)context + 24) = 0;
        *(int*)((nint)context + 4) = (int)(nint)window;
        // ol is called only for a window other than -1.
        if (*(int*)((nint)context + 4) != -1)
        {
            *(int*)context = ol(*(int*)((nint)context + 4));
        }

        // Only a non-zero handle fills offsets 16 and 20 and gives success.
        if (*(int*)context != 0)
        {
            *(int*)((nint)context + 16) = qr(*(int*)context, 88);
            *(int*)((nint)context + 20) = qr(*(int*)context, 90);
            succeeded = true;
        }

        bool result = succeeded;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜀ(ᝩ* context, ᜃ* target)
    {
        bool succeeded = false;
        *(int*)((nint)context + 12) = 0;
        *(int*)((nint)context + 16) = 0;
        *(int*)((nint)context + 20) = 0;
        *(sbyte*)((nint)context + 24) = 0;
        *(int*)((nint)context + 4) = -1;
        *(int*)context = (int)(nint)target;
        if (*(int*)context != 0)
        {
            *(int*)((nint)context + 16) = qr(*(int*)context, 88);
            *(int*)((nint)context + 20) = qr(*(int*)context, 90);
            succeeded = true;
        }

        bool result = succeeded;
        return result;
    }

    internal static unsafe void ᜁ(ᝩ* context)
    {
        // The window release call is only made when a handle exists and the window is not -1; the
        // handle word is cleared either way.
        if (*(int*)context != 0 && *(int*)((nint)context + 4) != -1)
        {
            ᜀ(*(int*)((nint)context + 4), *(int*)context);
        }

        *(int*)context = 0;
    }

    internal static unsafe void ᜂ(ᝩ* context)
    {
        // The byte at offset 24 is reset by both setup methods, so the (0, 0, 0) calls run once
        // after each setup and the (1, 1, 0) calls run on every call.
        if (*(byte*)((nint)context + 24) == 0)
        {
            ᜀ(*(int*)context, 0, 0, 0);
            ᜁ(*(int*)context, 0, 0, 0);
            *(sbyte*)((nint)context + 24) = 1;
        }

        ᜀ(*(int*)context, 1, 1, 0);
        ᜁ(*(int*)context, 1, 1, 0);
    }

    [System.Runtime.CompilerServices.SpecialName]
    internal static unsafe ai* ᜀ(ai* target, ai* source, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool takeOwnership)
    {
        ᜀ(target);
        if (takeOwnership)
        {
            ᜁ(target, source);
        }
        else
        {
            ᜀ((void*)target, (void*)source, 28U);
            *(int*)target = 0;
            *(int*)((nint)target + 4) = 0;
        }
        return target;
    }

    /// <summary>
    /// Releases target's own block before the transfer and resets source after it, so only target
    /// refers to the block afterwards.
    /// </summary>
    internal static unsafe void ᜁ(ai* target, ai* source)
    {
        if ((nint)target != (nint)source)
        {
            ᜁ(target);
            ᜀ((void*)target, (void*)source, 28U);
            ᜀ(source);
        }
    }

    internal static unsafe void ᜁ(ak* target, ak* source)
    {
        if ((nint)target != (nint)source)
        {
            ᜁ(target);
            ᜀ((void*)target, (void*)source, 28U);
            ᜀ(source);
        }
    }

    internal static unsafe void ᜁ(am* target, am* source)
    {
        if ((nint)target != (nint)source)
        {
            ᜁ(target);
            ᜀ((void*)target, (void*)source, 32U);
            ᜀ(source);
        }
    }

    /// <summary>
    /// options bit 16 chooses between a full transfer and a pointer-clearing copy for the am part,
    /// and bit 32 does the same for the al part; the 166-byte tail is always passed to ᜀ.
    /// </summary>
    internal static unsafe void ᜀ(an* target, an* source, an.ᜀ* options)
    {
        if ((nint)target != (nint)source)
        {
            if (qb(options))
            {
                ᜀ((am*)target, (am*)source);
            }
            else
            {
                qa((am*)target, (am*)source);
            }
            if (ᜁ(options))
            {
                px((al*)((nint)target + 32), (al*)((nint)source + 32));
            }
            else
            {
                ᜁ((al*)((nint)target + 32), (al*)((nint)source + 32));
            }
            ᜀ((void*)((nint)target + 88), (void*)((nint)source + 88), 166U);
        }
    }

    internal static unsafe void ᜀ(ab* counter)
    {
        *(int*)counter = *(int*)counter + 1;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜀ(ae* flags)
    {
        int isSet;
        if ((*(int*)flags & 128) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜁ(ae* flags)
    {
        int isSet;
        if ((*(int*)flags & 4096) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜂ(ae* flags)
    {
        int isSet;
        if (ᜁ(flags) && ql(flags, 16640U))
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ql(ae* flags, uint mask)
    {
        int isSet;
        if ((*(int*)flags & (int)mask) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    internal static unsafe af* ᜀ(af* flags)
    {
        *(int*)flags = 0;
        return flags;
    }

    internal static unsafe af* ᜀ(af* flags, uint* value)
    {
        *(int*)flags = *(int*)value;
        af* result = flags;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool qy(af* flags, uint* value)
    {
        int isEqual;
        if (*(int*)flags == *(int*)value)
        {
            isEqual = 1;
        }
        else
        {
            isEqual = 0;
        }

        bool result = isEqual != 0;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool pp(ag.ᜀ* flags)
    {
        int isSet;
        if ((*(int*)flags & 1) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    internal static unsafe void pq(ag.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 2;
    }

    internal static unsafe void ᜁ(ag.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & -3;
    }

    internal static unsafe void ᜂ(ag.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & -5;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ra(ag.ᜀ* flags)
    {
        int isSet;
        if ((*(int*)flags & 4) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    internal static unsafe void ᜃ(ag.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 8;
    }

    internal static unsafe void ᜄ(ag.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & -9;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool rb(ag.ᜀ* flags)
    {
        int isSet;
        if ((*(int*)flags & 8) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    internal static unsafe void ᜅ(ag.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 6;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool rc(ag.ᜀ* flags)
    {
        // True only when both bit 2 and bit 4 are set, for example after ᜅ; either bit alone gives
        // false.
        bool result = ᜀ(flags, 6U);
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜀ(ag.ᜀ* flags, uint mask)
    {
        int allSet;
        if ((*(int*)flags & (int)mask) == (int)mask)
        {
            allSet = 1;
        }
        else
        {
            allSet = 0;
        }

        bool result = allSet != 0;
        return result;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool qf(ag* item)
    {
        bool result = pp((ag.ᜀ*)((nint)item + 4));
        return result;
    }

    internal static unsafe void qg(ag* item)
    {
        pq((ag.ᜀ*)((nint)item + 4));
    }

    internal static unsafe void ᜁ(ag* item)
    {
        ᜁ((ag.ᜀ*)((nint)item + 4));
    }

    internal static unsafe void ᜂ(ag* item)
    {
        ᜂ((ag.ᜀ*)((nint)item + 4));
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool rd(ag* item)
    {
        bool result = ra((ag.ᜀ*)((nint)item + 4));
        return result;
    }

    internal static unsafe void ᜃ(ag* item)
    {
        ᜃ((ag.ᜀ*)((nint)item + 4));
    }

    internal static unsafe void ᜄ(ag* item)
    {
        ᜄ((ag.ᜀ*)((nint)item + 4));
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool re(ag* item)
    {
        int isClear;
        if (!rb((ag.ᜀ*)((nint)item + 4)))
        {
            isClear = 1;
        }
        else
        {
            isClear = 0;
        }

        bool result = isClear != 0;
        return result;
    }

    internal static unsafe void ᜅ(ag* item)
    {
        ᜅ((ag.ᜀ*)((nint)item + 4));
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool rf(ag* item)
    {
        bool result = rc((ag.ᜀ*)((nint)item + 4));
        return result;
    }

    internal static unsafe void ᜀ(an.ᜀ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool enable)
    {
        if (enable)
        {
            *(int*)flags = *(int*)flags | 2;
        }
        else
        {
            *(int*)flags = *(int*)flags & -3;
        }
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜂ(an.ᜀ* flags)
    {
        int isSet;
        if ((*(int*)flags & 2) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    internal static unsafe void qc(an.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & -9;
    }

    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool ᜃ(an.ᜀ* flags)
    {
        int isSet;
        if ((*(int*)flags & 8) != 0)
        {
            isSet = 1;
        }
        else
        {
            isSet = 0;
        }

        bool result = isSet != 0;
        return result;
    }

    internal static unsafe void ᜀ(ᝤ.ᜁ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool enable)
    {
        if (enable)
        {
            *(int*)flags = *(int*)flags | 2;
        }
        else
        {
            *(int*)flags = *(int*)flags & -3;
        }
    }

    internal static unsafe ag* ᜀ(ᝤ* instance)
    {
        ag* result = (ag*)((nint)instance + 1864);
        return result;
    }
}
