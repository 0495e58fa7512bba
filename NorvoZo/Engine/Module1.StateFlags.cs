internal partial class Module1 {
    /// <summary>
    /// Forwards to ᜀ with ᜪ as the first argument, then options, block and size in that order. It
    /// returns whatever pointer ᜀ gives back without checking it, so a null result reaches the
    /// caller unchanged.
    /// </summary>
    internal static unsafe void* HeapReallocate(void* block, uint size, uint options) {
        void* result = ᜀ(ᜪ, options, block, size);
        return result;
    }
    /// <summary>
    /// ORs 1 into the int at the start of flags; every other bit keeps its value, and setting a bit
    /// that is already set changes nothing.
    /// </summary>
    internal static unsafe void SetFlag1(ᜌ.ᜀ* flags) {
        *(int*)flags = *(int*)flags|1;
    }
    /// <summary>
    /// -2 is ~1 in two's complement, so the AND clears only bit 0; for example 7 becomes 6 and 6
    /// stays 6.
    /// </summary>
    internal static unsafe void ClearFlag1(ᜌ.ᜀ* flags) {
        *(int*)flags = *(int*)flags&-2;
    }
    /// <summary>
    /// Tests the lowest bit of the int at flags, so any odd stored value such as 1, 3 or -1 gives
    /// true.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag1(ᜌ.ᜀ* flags) {
        bool isSet;
        if ((*(int*)flags&1)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// -17 is ~16, so only the 16 bit is cleared; 31 becomes 15.
    /// </summary>
    internal static unsafe void ClearFlag16(ᜌ.ᜀ* flags) {
        *(int*)flags = *(int*)flags&-17;
    }
    /// <summary>
    /// The flag word sits 12 bytes into the state, the same offset SetActive writes through, so
    /// this reports the bit as SetActive last left it.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool IsActive(ᜌ* state) {
        bool result = HasFlag1((ᜌ.ᜀ*)((nint)state+12));
        return result;
    }
    /// <summary>
    /// Turning the flag on happens only when the first int of state is nonzero; if that int is zero
    /// the call does nothing and IsActive keeps returning false. Turning it off has no such check.
    /// </summary>
    internal static unsafe void SetActive(ᜌ* state, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool active) {
        if ( active ) {
            if (*(int*)state!=0) {
                SetFlag1((ᜌ.ᜀ*)((nint)state+12));
            }
        }
        else {
            ClearFlag1((ᜌ.ᜀ*)((nint)state+12));
        }
    }
    /// <summary>
    /// Both ᜄ and ᜃ are called on every call, ᜄ first, because ᜃ sits in its own statement instead
    /// of a short-circuited condition; the result is true when either of them returns true.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasAnyState(ᜍ* state) {
        bool result = ᜄ(state);
        if (ᜃ(state)) {
            result = true;
        }
        bool hasState = result;
        return hasState;
    }
    /// <summary>
    /// Splits one packed 32-bit value into two 16-bit halves stored as ints: the low half at offset
    /// 1188 and the high half at 1192. For example 0x00500140 stores 320 and 80. The 65535 masks
    /// keep each half in 0 to 65535, so a size of -1 stores 65535 in both.
    /// </summary>
    internal static unsafe void SetSize(ᜐ* window, int size) {
        *(int*)((nint)window+1188) = (ushort)(size&65535);
        *(int*)((nint)window+1192) = (ushort)(size>>16&65535);
    }
    /// <summary>
    /// Sends the fixed command 389 through SendCommand, with no state check first.
    /// </summary>
    internal static unsafe void SendDefaultCommand(ᜐ* window) {
        SendCommand(window,389u);
    }
    /// <summary>
    /// Only when HasAnyState reports true for the block at offset 1216 is the byte at offset 1391
    /// set to 1, and that write happens before the command goes out; otherwise neither the byte nor
    /// the command is touched.
    /// </summary>
    internal static unsafe void SendDefaultCommandIfPending(ᜐ* window) {
        if (HasAnyState((ᜍ*)((nint)window+1216))) {
            *(sbyte*)((nint)window+1391) = 1;
            SendCommand(window,389u);
        }
    }
    /// <summary>
    /// ᜆ runs on the window before any field is read, so the values copied below are those present
    /// after that call. Offsets 0 and 4 of bounds are zeroed and offsets 8 and 12 get the halves
    /// stored by SetSize; after SetSize with 0x00500140 the result holds 0, 0, 320, 80.
    /// </summary>
    internal static unsafe void GetBounds(ᜐ* window, ᜄ* bounds) {
        ᜆ(window);
        *(int*)((nint)bounds+4) = 0;
        *(int*)bounds = 0;
        *(int*)((nint)bounds+8) = *(int*)((nint)window+1188);
        *(int*)((nint)bounds+12) = *(int*)((nint)window+1192);
    }
    /// <summary>
    /// Passes the int at offset 4 of the window first, zero and null for the next two arguments,
    /// and the command last.
    /// </summary>
    internal static unsafe void SendCommand(ᜐ* window, uint command) {
        ᜀ(*(int*)((nint)window+4),0,null,command);
    }
    /// <summary>
    /// Unlike SendCommand, the int at offset 4 goes in the second position here, with zero first,
    /// the data pointer third and 1 last.
    /// </summary>
    internal static unsafe void SendData(ᜐ* window, c* data) {
        ᜀ(0,*(int*)((nint)window+4),data,1u);
    }
    /// <summary>
    /// Same bit 0 clear as the first ClearFlag1, applied to a ᜤ flag word.
    /// </summary>
    internal static unsafe void ClearFlag1(ᜤ* flags) {
        *(int*)flags = *(int*)flags&-2;
    }
    /// <summary>
    /// True ORs in 2; false ANDs with -3, which is ~2, so only that one bit moves and repeating the
    /// call with the same value changes nothing further.
    /// </summary>
    internal static unsafe void SetFlag2(ᜤ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|2;
        }
        else {
            *(int*)flags = *(int*)flags&-3;
        }
    }
    /// <summary>
    /// The branches only turn the masked int into a bool; any nonzero result of the AND counts as
    /// set.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag2(ᜤ* flags) {
        bool isSet;
        if ((*(int*)flags&2)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// Same set-or-clear pattern for the 4 bit, with -5 as its complement mask.
    /// </summary>
    internal static unsafe void SetFlag4(ᜤ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|4;
        }
        else {
            *(int*)flags = *(int*)flags&-5;
        }
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag4(ᜤ* flags) {
        bool isSet;
        if ((*(int*)flags&4)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// -9 is ~8; 12 becomes 4.
    /// </summary>
    internal static unsafe void ClearFlag8(ᜤ* flags) {
        *(int*)flags = *(int*)flags&-9;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag8(ᜤ* flags) {
        bool isSet;
        if ((*(int*)flags&8)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    internal static unsafe void ClearFlag16(ᜤ* flags) {
        *(int*)flags = *(int*)flags&-17;
    }
    /// <summary>
    /// Uses the same 16 bit as ClearFlag16, so SetFlag16(flags, false) and ClearFlag16(flags) leave
    /// the same result.
    /// </summary>
    internal static unsafe void SetFlag16(ᜤ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|16;
        }
        else {
            *(int*)flags = *(int*)flags&-17;
        }
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag32(ᜤ* flags) {
        bool isSet;
        if ((*(int*)flags&32)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    internal static unsafe void ClearFlag64(ᜤ* flags) {
        *(int*)flags = *(int*)flags&-65;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag64(ᜤ* flags) {
        bool isSet;
        if ((*(int*)flags&64)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    internal static unsafe void SetFlag128(ᜤ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|128;
        }
        else {
            *(int*)flags = *(int*)flags&-129;
        }
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag128(ᜤ* flags) {
        bool isSet;
        if ((*(int*)flags&128)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag256(ᜤ* flags) {
        bool isSet;
        if ((*(int*)flags&256)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag512(ᜤ* flags) {
        bool isSet;
        if ((*(int*)flags&512)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag1024(ᜤ* flags) {
        bool isSet;
        if ((*(int*)flags&1024)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// -6 is ~5, so the 1 and 4 bits are cleared together; 15 becomes 10.
    /// </summary>
    internal static unsafe void ClearFlags5(ᜤ* flags) {
        *(int*)flags = *(int*)flags&-6;
    }
    /// <summary>
    /// The test for the combined 5 mask is handed to ᜀ; whether it needs both bits or either one is
    /// decided there.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlags5(ᜤ* flags) {
        bool result = ᜀ(flags,5u);
        return result;
    }
    /// <summary>
    /// -11 is ~10, clearing the 2 and 8 bits at once; 15 becomes 5.
    /// </summary>
    internal static unsafe void ClearFlags10(ᜤ* flags) {
        *(int*)flags = *(int*)flags&-11;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlags10(ᜤ* flags) {
        bool result = ᜀ(flags,10u);
        return result;
    }
    /// <summary>
    /// 1312 is 1024 + 256 + 32, the same bits HasFlag1024, HasFlag256 and HasFlag32 test one at a
    /// time.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlags1312(ᜤ* flags) {
        bool result = ᜀ(flags,1312u);
        return result;
    }
    /// <summary>
    /// 1328 is 1024 + 256 + 32 + 16 and -1329 is its complement, so all four bits are cleared in
    /// one write while the rest keep their values.
    /// </summary>
    internal static unsafe void ClearFlags1328(ᜤ* flags) {
        *(int*)flags = *(int*)flags&-1329;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlags1328(ᜤ* flags) {
        bool result = ᜀ(flags,1328u);
        return result;
    }
    /// <summary>
    /// 704 is 512 + 128 + 64; -705 is ~704, so those three bits are cleared together.
    /// </summary>
    internal static unsafe void ClearFlags704(ᜤ* flags) {
        *(int*)flags = *(int*)flags&-705;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlags704(ᜤ* flags) {
        bool result = ᜀ(flags,704u);
        return result;
    }
    /// <summary>
    /// Copies the whole 32-bit word and returns the destination so calls can be chained; passing
    /// the same pointer twice leaves the value unchanged.
    /// </summary>
    internal static unsafe ᜤ* Assign(ᜤ* flags, ᜤ* other) {
        *(int*)flags = *(int*)other;
        ᜤ* result = flags;
        return result;
    }
    /// <summary>
    /// Same whole-word copy, reading the source through a uint pointer; the bits are stored as they
    /// are, so 4294967295 reads back as -1 from the int.
    /// </summary>
    internal static unsafe ᜤ* Assign(ᜤ* flags, uint* value) {
        *(int*)flags = *(int*)value;
        ᜤ* result = flags;
        return result;
    }
    /// <summary>
    /// ORs the other word into flags in place, so bits already set stay set and nothing is cleared
    /// here; 5 combined with 3 gives 7.
    /// </summary>
    internal static unsafe ᜤ* Combine(ᜤ* flags, ᜤ* other) {
        *(int*)flags = *(int*)flags|*(int*)other;
        ᜤ* result = flags;
        return result;
    }
    /// <summary>
    /// XOR yields the bits that differ between the two words and leaves both unchanged; zero means
    /// they are equal. With 6 and 3 the result is 5.
    /// </summary>
    internal static unsafe uint Difference(ᜤ* flags, ᜤ* other) {
        uint result = (uint)(*(int*)flags^*(int*)other);
        return result;
    }
    /// <summary>
    /// Compares all 32 bits, so one extra bit anywhere makes the result false.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool EqualsValue(ᜤ* flags, uint* value) {
        int equal;
        if (*(int*)flags==*(int*)value) {
            equal = 1;
        }
        else {
            equal = 0;
        }
        bool result = equal!=0;
        return result;
    }
    /// <summary>
    /// True for any difference in the whole word; 5 and 7 differ in the 2 bit, so true.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool NotEquals(ᜤ* flags, ᜤ* other) {
        int different;
        if (*(int*)flags!=*(int*)other) {
            different = 1;
        }
        else {
            different = 0;
        }
        bool result = different!=0;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool NotEqualsValue(ᜤ* flags, uint* value) {
        int different;
        if (*(int*)flags!=*(int*)value) {
            different = 1;
        }
        else {
            different = 0;
        }
        bool result = different!=0;
        return result;
    }
    /// <summary>
    /// Reinterprets the int as uint with no range check; a stored -1 comes back as 4294967295.
    /// </summary>
    internal static unsafe uint ToValue(ᜤ* flags) {
        uint result = (uint)(*(int*)flags);
        return result;
    }
    /// <summary>
    /// Clears every bit that is set in mask and keeps the rest: flags 15 with mask 6 gives 9.
    /// KeepFlags below does the opposite.
    /// </summary>
    internal static unsafe void RemoveFlags(ᜤ* flags, uint mask) {
        *(int*)flags = *(int*)flags&~(int)mask;
    }
    /// <summary>
    /// Keeps only the bits in mask: flags 15 with mask 6 gives 6, and a zero mask empties the whole
    /// word.
    /// </summary>
    internal static unsafe void KeepFlags(ᜤ* flags, uint mask) {
        *(int*)flags = *(int*)flags&(int)mask;
    }
    internal static unsafe void SetFlag2(ᜦ.ᜀ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|2;
        }
        else {
            *(int*)flags = *(int*)flags&-3;
        }
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag4(ᜦ.ᜀ* flags) {
        bool isSet;
        if ((*(int*)flags&4)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag8(ᜦ.ᜀ* flags) {
        bool isSet;
        if ((*(int*)flags&8)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// -33 is ~32, so false clears only the 32 bit.
    /// </summary>
    internal static unsafe void SetFlag32(ᜦ.ᜀ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|32;
        }
        else {
            *(int*)flags = *(int*)flags&-33;
        }
    }
    /// <summary>
    /// Delegates to HasAllFlags with 9, so both the 1 and 8 bits must be set: 9 and 13 pass, while
    /// 8 and 1 fail.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlags9(ᜦ.ᜀ* flags) {
        bool result = HasAllFlags(flags,9u);
        return result;
    }
    /// <summary>
    /// Adds no check of its own; its answer is exactly that of HasFlags9.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasRequiredFlags(ᜦ.ᜀ* flags) {
        bool result = HasFlags9(flags);
        return result;
    }
    /// <summary>
    /// Returns the shared bits without changing either word; 12 and 10 give 8.
    /// </summary>
    internal static unsafe uint Intersect(ᜦ.ᜀ* flags, ᜦ.ᜀ* other) {
        uint result = (uint)(*(int*)flags&*(int*)other);
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool EqualsValue(ᜦ.ᜀ* flags, uint* value) {
        int equal;
        if (*(int*)flags==*(int*)value) {
            equal = 1;
        }
        else {
            equal = 0;
        }
        bool result = equal!=0;
        return result;
    }
    /// <summary>
    /// Masks the word and compares the result with the whole mask, so every mask bit must be set.
    /// With flags 13 and mask 9, 13 &amp; 9 is 9, which equals the mask, so true; with flags 12, 12
    /// &amp; 9 is 8, so false. A zero mask always gives true, while HasAnyFlag gives false for it.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasAllFlags(ᜦ.ᜀ* flags, uint mask) {
        int allSet;
        if ((*(int*)flags&(int)mask)==(int)mask) {
            allSet = 1;
        }
        else {
            allSet = 0;
        }
        bool result = allSet!=0;
        return result;
    }
    /// <summary>
    /// Used by AssignWithoutFlag1 to strip bit 0 from the source before it is copied.
    /// </summary>
    internal static unsafe void ClearFlag1(ᜦ.ᜁ* flags) {
        *(int*)flags = *(int*)flags&-2;
    }
    /// <summary>
    /// Used by AssignWithFlag1 with true, to force bit 0 on in the source before it is copied.
    /// </summary>
    internal static unsafe void SetFlag1(ᜦ.ᜁ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|1;
        }
        else {
            *(int*)flags = *(int*)flags&-2;
        }
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag1(ᜦ.ᜁ* flags) {
        bool isSet;
        if ((*(int*)flags&1)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag2(ᜦ.ᜁ* flags) {
        bool isSet;
        if ((*(int*)flags&2)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// Used by AssignWithoutFlag4; -5 is ~4.
    /// </summary>
    internal static unsafe void ClearFlag4(ᜦ.ᜁ* flags) {
        *(int*)flags = *(int*)flags&-5;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag4(ᜦ.ᜁ* flags) {
        bool isSet;
        if ((*(int*)flags&4)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// Returns the common bits of the word and the pointed-to value; neither is modified.
    /// </summary>
    internal static unsafe uint IntersectValue(ᜦ.ᜁ* flags, uint* value) {
        uint result = (uint)(*(int*)flags&*(int*)value);
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool NotEqualsValue(ᜦ.ᜁ* flags, uint* value) {
        int different;
        if (*(int*)flags!=*(int*)value) {
            different = 1;
        }
        else {
            different = 0;
        }
        bool result = different!=0;
        return result;
    }
    internal static unsafe void ClearFlag1(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags&-2;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag1(ᜧ.ᜀ* flags) {
        bool isSet;
        if ((*(int*)flags&1)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// Sets the 2 bit unconditionally; ClearFlag2 below is its counterpart.
    /// </summary>
    internal static unsafe void SetFlag2(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags|2;
    }
    internal static unsafe void ClearFlag2(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags&-3;
    }
    internal static unsafe void SetFlag8(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags|8;
    }
    internal static unsafe void SetFlag16(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags|16;
    }
    /// <summary>
    /// This overload can both set and clear the 16 bit, while the one-argument SetFlag16 above can
    /// only set it.
    /// </summary>
    internal static unsafe void SetFlag16(ᜧ.ᜀ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|16;
        }
        else {
            *(int*)flags = *(int*)flags&-17;
        }
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag16(ᜧ.ᜀ* flags) {
        bool isSet;
        if ((*(int*)flags&16)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    internal static unsafe void SetFlag32(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags|32;
    }
    internal static unsafe void ClearFlag32(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags&-33;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag32(ᜧ.ᜀ* flags) {
        bool isSet;
        if ((*(int*)flags&32)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    internal static unsafe void SetFlag64(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags|64;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag64(ᜧ.ᜀ* flags) {
        bool isSet;
        if ((*(int*)flags&64)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    internal static unsafe void SetFlag128(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags|128;
    }
    internal static unsafe void ClearFlag128(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags&-129;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag128(ᜧ.ᜀ* flags) {
        bool isSet;
        if ((*(int*)flags&128)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    internal static unsafe void ClearFlag512(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags&-513;
    }
    internal static unsafe void SetFlag512(ᜧ.ᜀ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|512;
        }
        else {
            *(int*)flags = *(int*)flags&-513;
        }
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag512(ᜧ.ᜀ* flags) {
        bool isSet;
        if ((*(int*)flags&512)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// Tests the 2 bit through HasAnyFlag; with a single-bit mask, any and all mean the same, so
    /// this matches a direct bit test.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag2(ᜧ.ᜀ* flags) {
        bool result = HasAnyFlag(flags,2u);
        return result;
    }
    /// <summary>
    /// -49 is ~48, clearing the 16 and 32 bits together; 63 becomes 15.
    /// </summary>
    internal static unsafe void ClearFlags48(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags&-49;
    }
    /// <summary>
    /// -193 is ~192, clearing the 64 and 128 bits; 255 becomes 63.
    /// </summary>
    internal static unsafe void ClearFlags192(ᜧ.ᜀ* flags) {
        *(int*)flags = *(int*)flags&-193;
    }
    /// <summary>
    /// True when at least one mask bit is set: flags 12 with mask 9 leaves 8, so true. A zero mask
    /// always gives false.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasAnyFlag(ᜧ.ᜀ* flags, uint mask) {
        int anySet;
        if ((*(int*)flags&(int)mask)!=0) {
            anySet = 1;
        }
        else {
            anySet = 0;
        }
        bool result = anySet!=0;
        return result;
    }
    /// <summary>
    /// Clears every bit in mask, like the ᜤ overload, so mask 48 gives the same result as
    /// ClearFlags48.
    /// </summary>
    internal static unsafe void RemoveFlags(ᜧ.ᜀ* flags, uint mask) {
        *(int*)flags = *(int*)flags&~(int)mask;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag1(ᜧ.ᜁ* flags) {
        bool isSet;
        if ((*(int*)flags&1)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag2(ᜧ.ᜁ* flags) {
        bool isSet;
        if ((*(int*)flags&2)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag8(ᜧ.ᜁ* flags) {
        bool isSet;
        if ((*(int*)flags&8)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag16(ᜧ.ᜁ* flags) {
        bool isSet;
        if ((*(int*)flags&16)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag32(ᜧ.ᜁ* flags) {
        bool isSet;
        if ((*(int*)flags&32)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    /// <summary>
    /// 4032 is 0xFC0, bits 6 through 11 (64 up to 2048); -4033 is its complement, so those six bits
    /// are cleared while bits 0 to 5 and any above 11 keep their values.
    /// </summary>
    internal static unsafe void ClearFlags4032(ᜧ.ᜁ* flags) {
        *(int*)flags = *(int*)flags&-4033;
    }
    /// <summary>
    /// 216 is 128 + 64 + 16 + 8, so four bits are set in one write and none are cleared.
    /// </summary>
    internal static unsafe void SetFlags216(ᜧ.ᜁ* flags) {
        *(int*)flags = *(int*)flags|216;
    }
    /// <summary>
    /// Sets the 1 and 2 bits together.
    /// </summary>
    internal static unsafe void SetFlags3(ᜧ.ᜁ* flags) {
        *(int*)flags = *(int*)flags|3;
    }
    internal static unsafe void SetFlag256(ᜧ.ᜁ* flags) {
        *(int*)flags = *(int*)flags|256;
    }
    internal static unsafe void SetFlag32(ᜧ.ᜁ* flags) {
        *(int*)flags = *(int*)flags|32;
    }
    /// <summary>
    /// 3584 is 2048 + 1024 + 512, the top three bits of the range that ClearFlags4032 clears.
    /// </summary>
    internal static unsafe void SetFlags3584(ᜧ.ᜁ* flags) {
        *(int*)flags = *(int*)flags|3584;
    }
    /// <summary>
    /// 8191 is 2^13 - 1, so bits 0 through 12 are set; bits above 12 keep whatever they held.
    /// </summary>
    internal static unsafe void SetAllFlags(ᜧ.ᜁ* flags) {
        *(int*)flags = *(int*)flags|8191;
    }
    /// <summary>
    /// Overwrites the whole word instead of ORing, so earlier bits are lost; the uint is cast
    /// straight to int.
    /// </summary>
    internal static unsafe ᜧ.ᜁ* AssignValue(ᜧ.ᜁ* flags, uint value) {
        *(int*)flags = (int)value;
        return flags;
    }
    /// <summary>
    /// Whole-word copy that returns flags so the call can be chained.
    /// </summary>
    internal static unsafe ᜧ.ᜁ* Assign(ᜧ.ᜁ* flags, ᜧ.ᜁ* other) {
        *(int*)flags = *(int*)other;
        ᜧ.ᜁ* result = flags;
        return result;
    }
    internal static unsafe uint Intersect(ᜧ.ᜁ* flags, ᜧ.ᜁ* other) {
        uint result = (uint)(*(int*)flags&*(int*)other);
        return result;
    }
    /// <summary>
    /// Returns the union without storing it, so flags stays as it was; Combine, by contrast, writes
    /// its OR back.
    /// </summary>
    internal static unsafe uint UnionValue(ᜧ.ᜁ* flags, uint* value) {
        uint result = (uint)(*(int*)flags|*(int*)value);
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool NotEqualsValue(ᜧ.ᜁ* flags, uint* value) {
        int different;
        if (*(int*)flags!=*(int*)value) {
            different = 1;
        }
        else {
            different = 0;
        }
        bool result = different!=0;
        return result;
    }
    /// <summary>
    /// Keeps only the mask bits, like the ᜤ overload; with mask 8191, bits 0 through 12 survive and
    /// everything above is cleared.
    /// </summary>
    internal static unsafe void KeepFlags(ᜧ.ᜁ* flags, uint mask) {
        *(int*)flags = *(int*)flags&(int)mask;
    }
    /// <summary>
    /// True only when the byte at offset 1923 is zero and the int at offset 1512 holds
    /// int.MinValue. A nonzero byte gives false whatever the int holds, and so does any other int
    /// value.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool IsFirstValueUnset(ᜧ* state) {
        int unset;
        if (*(sbyte*)((nint)state+1923)==0&&*(int*)((nint)state+1512)==int.MinValue) {
            unset = 1;
        }
        else {
            unset = 0;
        }
        bool result = unset!=0;
        return result;
    }
    /// <summary>
    /// Same test as IsFirstValueUnset for the next pair: the int at 1516 with the byte at 1922, one
    /// below the byte the first check reads.
    /// </summary>
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool IsSecondValueUnset(ᜧ* state) {
        int unset;
        if (*(sbyte*)((nint)state+1922)==0&&*(int*)((nint)state+1516)==int.MinValue) {
            unset = 1;
        }
        else {
            unset = 0;
        }
        bool result = unset!=0;
        return result;
    }
    /// <summary>
    /// ClearFlag4 runs on source itself, so the caller's source loses the 4 bit and stays that way
    /// after the call. ᜀ then receives the already changed source, and flags is returned for
    /// chaining.
    /// </summary>
    internal static unsafe ᜦ.ᜁ* AssignWithoutFlag4(ᜦ.ᜁ* flags, ᜦ.ᜁ* source) {
        ClearFlag4(source);
        ᜀ(flags,source);
        ᜦ.ᜁ* result = flags;
        return result;
    }
    /// <summary>
    /// Forces bit 0 on in source before ᜀ sees it; as in AssignWithoutFlag4, the change to source
    /// remains after the call.
    /// </summary>
    internal static unsafe ᜦ.ᜁ* AssignWithFlag1(ᜦ.ᜁ* flags, ᜦ.ᜁ* source) {
        SetFlag1(source,true);
        ᜀ(flags,source);
        ᜦ.ᜁ* result = flags;
        return result;
    }
    /// <summary>
    /// Mirror of AssignWithFlag1: bit 0 is cleared in source before ᜀ runs, and source stays
    /// changed.
    /// </summary>
    internal static unsafe ᜦ.ᜁ* AssignWithoutFlag1(ᜦ.ᜁ* flags, ᜦ.ᜁ* source) {
        ClearFlag1(source);
        ᜀ(flags,source);
        ᜦ.ᜁ* result = flags;
        return result;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag1(ᝄ* flags) {
        bool isSet;
        if ((*(int*)flags&1)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    internal static unsafe void SetFlag2(ᝄ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|2;
        }
        else {
            *(int*)flags = *(int*)flags&-3;
        }
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool HasFlag2(ᝄ* flags) {
        bool isSet;
        if ((*(int*)flags&2)!=0) {
            isSet = true;
        }
        else {
            isSet = false;
        }
        bool result = isSet;
        return result;
    }
    internal static unsafe void SetFlag4(ᝄ* flags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool value) {
        if ( value ) {
            *(int*)flags = *(int*)flags|4;
        }
        else {
            *(int*)flags = *(int*)flags&-5;
        }
    }
    /// <summary>
    /// Zeros the whole word, dropping every bit, and returns the pointer for chaining.
    /// </summary>
    internal static unsafe ᝄ* Reset(ᝄ* flags) {
        *(int*)flags = 0;
        return flags;
    }
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
    internal static unsafe bool NotEqualsValue(ᝄ* flags, uint* value) {
        int different;
        if (*(int*)flags!=*(int*)value) {
            different = 1;
        }
        else {
            different = 0;
        }
        bool result = different!=0;
        return result;
    }
    /// <summary>
    /// ORs mask into the word, so the mask bits are set and all others keep their values; a zero
    /// mask leaves it unchanged.
    /// </summary>
    internal static unsafe void AddFlags(ᝄ* flags, uint mask) {
        *(int*)flags = *(int*)flags|(int)mask;
    }
    /// <summary>
    /// Recomputes a six-bit mask, stores it at offset 1592, and walks the items of levels 11
    /// through 14, passing each one to ᜀ with an enabled value taken from the mask. The walk is
    /// skipped when the new mask equals the stored one and ᜄ returns false for changes.
    /// </summary>
    internal static unsafe void RefreshLevelStates(ᜧ* state, ᜃ* target, ᜧ.ᜁ* changes) {
        // Read before anything is written, so the comparison below sees the mask saved by the
        // previous call.
        uint previous = (uint)(*(int*)((nint)state+1592));
        // Used when the conditions below fail: 1 has its 4 bit clear and shifts to zero, so all
        // four levels end up disabled.
        uint mask = 1u;
        // The three checks short-circuit from left to right: jh runs only if le returns true, and
        // ᜑ runs only if jh returned a non-null pointer.
        if (le((ᜧ.ᜀ*)((nint)state+1568))&&jh((ᜌ*)((nint)state+12))!=null&&ᜑ((ᜌ*)((nint)state+12))) {
            mask = (uint)(*(int*)((nint)state+568));
            // When the 128 bit is set, the 16 bit is removed (4294967279 is ~16 as a uint). That
            // bit later drives level 13, so level 13 is disabled in that case. The test has to
            // come before the 63 mask, which drops the 128 bit.
            if ((mask&128u)!=0u) {
                mask = mask&4294967279u;
            }
            // Keeps bits 0 to 5. Example: 180 (128 + 32 + 16 + 4) loses the 16 bit because 128 is
            // set, giving 164, and the 63 mask then leaves 36 (32 + 4).
            mask = mask&63u;
        }
        // Bits 0 and 1 take part in this comparison and are stored, but the loop never reads them,
        // so a change in only those bits still causes a full walk with the same enabled values.
        if (previous==mask&&!ᜄ(changes)) {
            return;
        }
        *(int*)((nint)state+1592) = (int)mask;
        // Each pass reads the 4 bit and then shifts right, so levels 11, 12, 13 and 14 use the
        // original 4, 8, 16 and 32 bits. With mask 36, levels 11 and 14 are enabled and levels 12
        // and 13 are disabled.
        for (int level = 11; level<=14; level++) {
            bool enabled = (mask&4u)!=0u;
            // Calling ᜀ with 0 returns the first item of the level, and each later call passes the
            // previous item. A returned 0 ends the walk, so a level with no items makes no calls
            // to the item overload of ᜀ.
            uint item = ᜀ(state,0u,level);
            while (item!=0u) {
                ᜀ(state,target,item,enabled);
                item = ᜀ(state,item,level);
            }
            mask = mask>>1;
        }
    }
}
