/*
 * Raw-pointer helpers that work on fixed byte offsets inside native records: single bits in 32-bit
 * flag words, a connection record with a failure counter and a flag word, and a session record.
 * The file also holds fixed-point number formatting and parsing, color blending with RGB/HSL
 * conversion, and conversion between 16-bit and byte strings. Wrappers test ព: when it is 1 they
 * call the wide routine directly, otherwise they convert each string with the char-to-byte
 * converter, call the byte variant and hand each buffer to ᜂ. The last group resets and reads
 * static fields that the EventHandler callback and the exception path use, with Interlocked guards
 * around the gu count and the fz latch.
 */
using System;

internal partial class Module1
{
    /// <summary>
    /// Calls the ᜁ overload on target and returns the same pointer, so a call can be chained or
    /// used as an initializer expression.
    /// </summary>
    internal static unsafe ᜊ* iq(ᜊ* target)
    {
        ᜁ(target);
        return target;
    }

    /// <summary>
    /// Hands the first 32 bytes at target, with the value 0, to the three-argument ᜀ overload; the
    /// connection reset in ᜆ relies on this span starting at offset 16.
    /// </summary>
    internal static unsafe void ᜀ(f* target)
    {
        ᜀ((void*)target, 0, 32u);
    }

    /// <summary>
    /// Calls the one-argument overload first and then stores value as a 32-bit int at offset 0, so
    /// the stored value is what remains at offset 0 whatever that call wrote there.
    /// </summary>
    internal static unsafe void ᜀ(ᜋ* target, uint value)
    {
        ᜀ(target);
        *(int*)target = (int)value;
    }

    /// <summary>
    /// Hands the 58 bytes from offset 68 to the three-argument ᜀ with 0, then writes only the low
    /// 16 bits of value at offset 68; for example 0x12345 is stored as 0x2345.
    /// </summary>
    internal static unsafe void ᜁ(ᜋ* target, uint value)
    {
        ᜀ((void*)((byte*)target + 68), 0, 58u);
        *(short*)((byte*)target + 68) = (short)value;
    }

    /// <summary>
    /// Chooses the lookup by ox(): when ព is 1 the result comes from xm, otherwise from ᜁ, with the
    /// same window and index passed to either.
    /// </summary>
    internal static unsafe uint ᜀ(ᜂ* window, int index)
    {
        uint found;
        if (ox() != 0)
        {
            found = xm(window, index);
        }
        else
        {
            found = ᜁ(window, index);
        }
        uint result = found;
        return result;
    }

    /// <summary>
    /// Sets bit value 2 and leaves every other bit as it was.
    /// </summary>
    internal static unsafe void ᜃ(ᜌ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 2;
    }

    /// <summary>
    /// Masking with -3 (every bit except 2) clears only bit value 2; for example 7 becomes 5.
    /// </summary>
    internal static unsafe void ᜄ(ᜌ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & -3;
    }

    /// <summary>
    /// Masking with -5 clears only bit value 4, the same bit the bool overload below controls.
    /// </summary>
    internal static unsafe void ᜅ(ᜌ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & -5;
    }

    /// <summary>
    /// Sets bit value 4 when enabled is true and clears it otherwise, so this one call replaces the
    /// separate set and clear helpers for that bit.
    /// </summary>
    internal static unsafe void ᜀ(ᜌ.ᜀ* flags, bool enabled)
    {
        if (enabled)
        {
            *(int*)flags = *(int*)flags | 4;
        }
        else
        {
            *(int*)flags = *(int*)flags & -5;
        }
    }

    /// <summary>
    /// Sets bit value 8, the bit that xq raises and ᜇ clears on a connection's flag word.
    /// </summary>
    internal static unsafe void ᜆ(ᜌ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 8;
    }

    /// <summary>
    /// Masking with -9 clears only bit value 8; for example 15 becomes 7.
    /// </summary>
    internal static unsafe void ᜇ(ᜌ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & -9;
    }

    /// <summary>
    /// Reports whether bit value 8 is set; the int step only turns the mask test into true or
    /// false.
    /// </summary>
    internal static unsafe bool xn(ᜌ.ᜀ* flags)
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

    /// <summary>
    /// Sets bit value 16, which the connection send method treats as a stop signal and refuses all
    /// further commands while it stays set.
    /// </summary>
    internal static unsafe void ᜈ(ᜌ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 16;
    }

    /// <summary>
    /// Reports whether bit value 16 is set; the send method checks this before every command.
    /// </summary>
    internal static unsafe bool xo(ᜌ.ᜀ* flags)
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

    /// <summary>
    /// Clears every bit and returns the same pointer so it can be used in a chain.
    /// </summary>
    internal static unsafe ᜌ.ᜀ* kg(ᜌ.ᜀ* flags)
    {
        *(int*)flags = 0;
        return flags;
    }

    /// <summary>
    /// Copies the whole 32-bit word from source into flags and returns flags.
    /// </summary>
    internal static unsafe ᜌ.ᜀ* ᜀ(ᜌ.ᜀ* flags, uint* source)
    {
        *(int*)flags = *(int*)source;
        ᜌ.ᜀ* result = flags;
        return result;
    }

    /// <summary>
    /// Clears every bit that is set in mask; for example flags 15 with mask 6 becomes 9.
    /// </summary>
    internal static unsafe void ᜀ(ᜌ.ᜀ* flags, uint mask)
    {
        *(int*)flags = *(int*)flags & ~(int)mask;
    }

    /// <summary>
    /// Returns state 1 when the handle at offset 0 is zero, and state 2 when om reports 0 for a
    /// nonzero handle, after calling the two-argument ᜀ with 0 on the connection; otherwise state
    /// 0.
    /// </summary>
    internal static unsafe ᜌ.ᜁ jn(ᜌ* connection)
    {
        ᜌ.ᜁ state = (ᜌ.ᜁ)0;
        if (*(int*)connection == 0)
        {
            state = (ᜌ.ᜁ)1;
        }
        else if (om(*(int*)connection) == 0)
        {
            ᜀ(connection, 0);
            state = (ᜌ.ᜁ)2;
        }
        ᜌ.ᜁ result = state;
        return result;
    }

    /// <summary>
    /// Sends a command through the handle at offset 0 and keeps a count of failures in a row at
    /// offset 8; only a success resets it to 0.
    /// </summary>
    internal static unsafe bool ᜀ(ᜌ* connection, uint command, uint argument, int data, int* reply)
    {
        bool success = true;
        // Refuses at once, without touching the counter, when there is no handle or when bit 16 of
        // the flag word at offset 12 was set by earlier failures.
        if (*(int*)connection == 0 || xo((ᜌ.ᜀ*)((byte*)connection + 12)))
        {
            success = false;
        }
        else if (ᜀ(*(int*)connection, command, argument, data, reply))
        {
            *(int*)((byte*)connection + 8) = 0;
        }
        else
        {
            // On failure, if the handle is still nonzero, om decides the branch: 0 leads to the
            // two-argument ᜀ with 0, anything else calls kf on the flags and counts the failure.
            success = false;
            if (*(int*)connection != 0)
            {
                if (om(*(int*)connection) == 0)
                {
                    ᜀ(connection, 0);
                }
                else
                {
                    kf((ᜌ.ᜀ*)((byte*)connection + 12));
                    *(int*)((byte*)connection + 8) = *(int*)((byte*)connection + 8) + 1;
                    // The tenth failure in a row sets bit 16: with the counter at 9, one more
                    // failure makes it 10, and from then on the check at the top rejects every
                    // command until that bit is cleared elsewhere.
                    if ((uint)*(int*)((byte*)connection + 8) >= 10u)
                    {
                        ᜈ((ᜌ.ᜀ*)((byte*)connection + 12));
                    }
                }
            }
        }
        bool result = success;
        return result;
    }

    /// <summary>
    /// Sends command 36 with argument 0, passes the info pointer as the 32-bit data value and asks
    /// for no reply.
    /// </summary>
    internal static unsafe bool ᜀ(ᜌ* connection, ក* info)
    {
        bool success = ᜀ(connection, 36u, 0u, (int)info, null);
        if (!success)
        {
            // When the command fails, the 40 bytes of info are handed to the three-argument ᜀ with
            // 0, so the caller gets a known state instead of partial results.
            ᜀ((void*)info, 0, 40u);
        }
        bool result = success;
        return result;
    }

    /// <summary>
    /// Returns true and passes the 32 bytes at offset 16 to the ᜀ(f*) overload when the field at
    /// offset 4 is 1400 or more, or when value equals the int at offset 16.
    /// </summary>
    internal static unsafe bool ᜆ(ᜌ* connection, uint value)
    {
        bool reset;
        int changed;
        // Below 1400 only a match resets: with offset 4 at 1000, offset 16 at 7 and value 7 the
        // result is true, while value 8 gives false and nothing changes.
        if ((uint)*(int*)((byte*)connection + 4) < 1400u && (int)value != *(int*)((byte*)connection + 16))
        {
            changed = 0;
        }
        else
        {
            changed = 1;
        }
        reset = changed != 0;
        if (reset)
        {
            ᜀ((f*)((byte*)connection + 16));
        }
        bool result = reset;
        return result;
    }

    /// <summary>
    /// Stores value in the record at offset 48, sets bit 8 of the flag word at offset 12, and then
    /// calls the ᜀ overload that takes the connection and false.
    /// </summary>
    internal static unsafe void xq(ᜌ* connection, uint value)
    {
        ᜀ((ᜋ*)((byte*)connection + 48), value);
        ᜆ((ᜌ.ᜀ*)((byte*)connection + 12));
        ᜀ(connection, false);
    }

    /// <summary>
    /// Undoes xq only for the same value: when value equals the int at offset 48 it calls ᜁ on that
    /// record and clears bit 8, otherwise it changes nothing and returns false.
    /// </summary>
    internal static unsafe bool ᜇ(ᜌ* connection, uint value)
    {
        bool matched;
        if ((int)value == *(int*)((byte*)connection + 48))
        {
            ᜁ((ᜋ*)((byte*)connection + 48));
            ᜇ((ᜌ.ᜀ*)((byte*)connection + 12));
            matched = true;
        }
        else
        {
            matched = false;
        }
        return matched;
    }

    /// <summary>
    /// Calls the one-argument ᜀ on the record at offset 178 before anything else, so even a zero
    /// value, which returns false, leaves that record processed.
    /// </summary>
    internal static unsafe bool ᜈ(ᜌ* connection, uint value)
    {
        bool success = true;
        ᜀ((ᜋ*)((byte*)connection + 178));
        if (value == 0u)
        {
            success = false;
        }
        else
        {
            *(int*)((byte*)connection + 178) = (int)value;
            // With a nonzero value stored at offset 178, the result comes from ij on the whole
            // connection.
            success = ij(connection);
        }
        bool result = success;
        return result;
    }

    /// <summary>
    /// Calls the one-argument ᜀ on the record at offset 178 only when value equals the int stored
    /// there by ᜈ; otherwise it returns false and changes nothing.
    /// </summary>
    internal static unsafe bool ᜉ(ᜌ* connection, uint value)
    {
        bool matched;
        if ((int)value == *(int*)((byte*)connection + 178))
        {
            ᜀ((ᜋ*)((byte*)connection + 178));
            matched = true;
        }
        else
        {
            matched = false;
        }
        return matched;
    }

    /// <summary>
    /// Sets bit value 1 of the session flag word.
    /// </summary>
    internal static unsafe void js(ᜍ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags | 1;
    }

    /// <summary>
    /// Masking with -2 clears only bit value 1.
    /// </summary>
    internal static unsafe void ᜁ(ᜍ.ᜀ* flags)
    {
        *(int*)flags = *(int*)flags & -2;
    }

    /// <summary>
    /// Clears every bit and returns the same pointer, which lets jw use it inside its reset
    /// sequence.
    /// </summary>
    internal static unsafe ᜍ.ᜀ* jt(ᜍ.ᜀ* flags)
    {
        *(int*)flags = 0;
        return flags;
    }

    /// <summary>
    /// Passes the int at offset 48, read as a pointer, to op only when ju(session) is true;
    /// otherwise op gets null.
    /// </summary>
    internal static unsafe uint oq(ᜍ* session, int value)
    {
        void* handle;
        if (ju(session))
        {
            handle = (void*)*(int*)((byte*)session + 48);
        }
        else
        {
            handle = null;
        }
        uint result = op(session, handle, value);
        return result;
    }

    /// <summary>
    /// Adds one to the 32-bit counter; no limit is checked.
    /// </summary>
    internal static unsafe void ᜀ(ᜍ.ᜁ* counter)
    {
        *(int*)counter = *(int*)counter + 1;
    }

    /// <summary>
    /// Resets the session record field by field: ints at 0, 4, 48 and 52, the flag word at 8
    /// through jt, and the spans 12 to 47 (36 bytes) and 56 to 107 (52 bytes) passed to ᜀ with 0,
    /// together 108 bytes.
    /// </summary>
    internal static unsafe ᜍ* jw(ᜍ* session)
    {
        *(int*)session = 0;
        *(int*)((byte*)session + 4) = 0;
        jt((ᜍ.ᜀ*)((byte*)session + 8));
        *(int*)((byte*)session + 48) = 0;
        *(int*)((byte*)session + 52) = 0;
        ᜀ((void*)((byte*)session + 12), 0, 36u);
        ᜀ((void*)((byte*)session + 56), 0, 52u);
        return session;
    }

    /// <summary>
    /// Does nothing unless the field at offset 4 is nonzero; ᜄ runs while that field is still set,
    /// then ᜀ gets its value, and zeroing it afterwards makes a second call a no-op.
    /// </summary>
    internal static unsafe void jx(ᜍ* session)
    {
        if (*(int*)((byte*)session + 4) != 0)
        {
            ᜄ(session);
            ᜀ(*(int*)((byte*)session + 4));
            *(int*)((byte*)session + 4) = 0;
            ᜀ((void*)((byte*)session + 12), 0, 36u);
        }
    }

    /// <summary>
    /// Adds one to the 32-bit counter at the pointer.
    /// </summary>
    internal static unsafe void ᜀ(ᜆ* counter)
    {
        *(int*)counter = *(int*)counter + 1;
    }

    /// <summary>
    /// Subtracts one from the 32-bit counter at the pointer; nothing stops it going below zero.
    /// </summary>
    internal static unsafe void ᜁ(ᜆ* counter)
    {
        *(int*)counter = *(int*)counter - 1;
    }

    /// <summary>
    /// Writes value / divisor as fixed-point text into buffer: a '-' for negatives, the whole part,
    /// then, when divisor is above 1, ថ and the fraction digits, and returns the char count without
    /// the terminator.
    /// </summary>
    internal static unsafe int ᜀ(int value, char* buffer, int divisor, bool keepZeros)
    {
        char* cursor = buffer;
        char* back, front;
        int whole;
        char swap;
        char* start;
        bool hasSeparator = false;
        if (value < 0)
        {
            value = -value;
            *(short*)cursor = 45;
            cursor = (char*)((byte*)cursor + 2);
        }
        // Digits come out lowest first, so they are written backwards and reversed in place by the
        // swap loop that follows; do-while makes a zero whole part print as "0".
        whole = value / divisor;
        start = cursor;
        do
        {
            *(short*)cursor = (short)(whole % 10 + 48);
            cursor = (char*)((byte*)cursor + 2);
            whole = whole / 10;
        } while (whole > 0);
        *(short*)cursor = 0;
        front = start;
        back = (char*)((byte*)cursor - 2);
        while (front < back)
        {
            swap = *front;
            *front = *back;
            *back = swap;
            front = (char*)((byte*)front + 2);
            back = (char*)((byte*)back - 2);
        }
        // The fraction is value % divisor; for example 1205 with divisor 1000 gives whole part 1
        // and fraction 205.
        if (divisor > 1)
        {
            value = value % divisor;
            if (value != 0 || keepZeros)
            {
                // Writes a '0' for each power of ten above the fraction before its own digits: for
                // 1050 and divisor 1000 the fraction 50 is below 100, so one '0' is added before
                // "50".
                while (true)
                {
                    divisor = divisor / 10;
                    if (divisor <= value)
                    {
                        break;
                    }
                    // ថ is written only once, whichever of the two places reaches it first.
                    if (!hasSeparator)
                    {
                        *cursor = ថ;
                        cursor = (char*)((byte*)cursor + 2);
                        hasSeparator = true;
                    }
                    *(short*)cursor = 48;
                    cursor = (char*)((byte*)cursor + 2);
                }
                *(short*)cursor = 0;
                // A zero fraction with keepZeros only gets the padding zeros: 500 with divisor 100
                // gives "5", ថ, "00".
                if (value != 0)
                {
                    if (!hasSeparator)
                    {
                        *cursor = ថ;
                        cursor = (char*)((byte*)cursor + 2);
                    }
                    start = cursor;
                    do
                    {
                        *(short*)cursor = (short)(value % 10 + 48);
                        cursor = (char*)((byte*)cursor + 2);
                        value = value / 10;
                    } while (value > 0);
                    *(short*)cursor = 0;
                    front = start;
                    back = (char*)((byte*)cursor - 2);
                    while (front < back)
                    {
                        swap = *front;
                        *front = *back;
                        *back = swap;
                        front = (char*)((byte*)front + 2);
                        back = (char*)((byte*)back - 2);
                    }
                }
                // Without keepZeros, trailing '0' chars are erased from the end; 1050/1000 ends as
                // "1", ថ, "05", length 4.
                if (!keepZeros)
                {
                    cursor = (char*)((byte*)cursor - 2);
                    while (*(ushort*)cursor == 48)
                    {
                        *(short*)cursor = 0;
                        cursor = (char*)((byte*)cursor - 2);
                    }
                    // When the erasing stops on ថ, the cursor stays on it so the terminator
                    // overwrites it and no bare separator is left.
                    if (*(ushort*)cursor != ថ)
                    {
                        cursor = (char*)((byte*)cursor + 2);
                    }
                    *(short*)cursor = 0;
                }
            }
        }
        // Pointer difference is in bytes, so shifting right by one gives the count of 16-bit
        // chars.
        int length = (int)(((byte*)cursor - (byte*)buffer) >> 1);
        return length;
    }

    /// <summary>
    /// Parses fixed-point text into hundredths: returns 0 for empty or all-space text, -1 for text
    /// starting with ថ or holding a char other than digits, one ថ and (with allowSign) a leading
    /// '-', and 1 on success.
    /// </summary>
    internal static unsafe int ᜀ(char* text, int* value, bool allowSign)
    {
        char* cursor = text;
        int number = 0;
        char* scan;
        int status = 0;
        char* fraction = null;
        int signed, skip;
        bool negative = false;
        while (*(ushort*)cursor == 32)
        {
            cursor = (char*)((byte*)cursor + 2);
        }
        if (*(ushort*)cursor == 0)
        {
        }
        else if (*(ushort*)cursor == ថ)
        {
            status = -1;
        }
        else
        {
            status = 1;
            if (*(ushort*)cursor == 45 && allowSign)
            {
                skip = 1;
            }
            else
            {
                skip = 0;
            }
            // The sign is skipped only when allowSign is true; otherwise '-' counts as a bad char
            // and the result is -1.
            scan = (char*)((byte*)cursor + skip * 2);
            while (*(ushort*)scan != 0)
            {
                // Only the first ថ is taken as the separator; a second one fails the digit test.
                if (*(ushort*)scan == ថ && fraction == null)
                {
                    fraction = (char*)((byte*)scan + 2);
                }
                else if (*(ushort*)scan < 48 || *(ushort*)scan > 57)
                {
                    status = -1;
                    break;
                }
                scan = (char*)((byte*)scan + 2);
            }
            if (status > 0)
            {
                // ᜁ stops at the separator, so "12", ថ, "345" gives 1200 here; the next two
                // fraction digits add 30 and 4 for 1234, and any further digits are ignored.
                number = ᜁ(cursor) * 100;
                // The leading '-' test catches "-0", ថ, "5": ᜁ returns 0, which is not negative,
                // yet the result must still be -50.
                if (number < 0 || *(ushort*)cursor == 45)
                {
                    number = -number;
                    negative = true;
                }
                if (fraction != null && *(ushort*)fraction != 0)
                {
                    cursor = fraction;
                    number = number + (*(ushort*)cursor - 48) * 10;
                    cursor = (char*)((byte*)cursor + 2);
                    if (*(ushort*)cursor != 0)
                    {
                        number = number + (*(ushort*)cursor - 48);
                    }
                }
            }
        }
        // The magnitude is built positive and the sign applied once here; "-1", ថ, "5" goes -100,
        // 100, 150, then -150.
        if (negative)
        {
            signed = -number;
        }
        else
        {
            signed = number;
        }
        *value = signed;
        int result = status;
        return result;
    }

    /// <summary>
    /// Parses a leading decimal integer: skips spaces, newlines and tabs, accepts one '+' or '-',
    /// and stops at the first non-digit, so "42x" gives 42 and text with no digits gives 0.
    /// </summary>
    internal static unsafe int ᜁ(char* text)
    {
        char* cursor = text;
        int number = 0;
        bool negative = false;
        while (*(ushort*)cursor == 32 || *(ushort*)cursor == 10 || *(ushort*)cursor == 9)
        {
            cursor = (char*)((byte*)cursor + 2);
        }
        if (*(ushort*)cursor == 43)
        {
            cursor = (char*)((byte*)cursor + 2);
        }
        else if (*(ushort*)cursor == 45)
        {
            negative = true;
            cursor = (char*)((byte*)cursor + 2);
        }
        while (*(ushort*)cursor >= 48 && *(ushort*)cursor <= 57)
        {
            number = number * 10 + (*(ushort*)cursor - 48);
            cursor = (char*)((byte*)cursor + 2);
        }
        int signed;
        if (negative)
        {
            signed = -number;
        }
        else
        {
            signed = number;
        }
        int result = signed;
        return result;
    }

    /// <summary>
    /// Takes the pointer out of the slot and nulls the slot before anything else, then calls jc
    /// only when the pointer is non-null and is none of ក, ឍ and ដ.
    /// </summary>
    internal static unsafe void ᜀ(ᜎ** slot)
    {
        ᜎ* item = *(ᜎ**)slot;
        *(ᜎ**)slot = null;
        if (item != null && (void*)item != ក && (void*)item != ឍ && (void*)item != ដ)
        {
            jc((void*)item);
        }
    }

    /// <summary>
    /// Lowercases ASCII 'A' to 'Z' in place by adding 32 ('A' 65 becomes 'a' 97); other chars are
    /// kept, and a null pointer does nothing.
    /// </summary>
    internal static unsafe void wk(char* text)
    {
        if (text != null)
        {
            while (*(ushort*)text != 0)
            {
                if (*(ushort*)text >= 65 && *(ushort*)text <= 90)
                {
                    *(short*)text = (short)(*(ushort*)text + 32);
                }
                text = (char*)((byte*)text + 2);
            }
        }
    }

    /// <summary>
    /// Blends two colors with red in bits 0 to 7, green in 8 to 15 and blue in 16 to 23, weighing
    /// first by weight/total and second by the rest, rounded half up by adding total/2.
    /// </summary>
    internal static uint ᜀ(uint first, uint second, uint weight, uint total)
    {
        uint firstRed = (byte)(first & 255u);
        uint firstGreen = (byte)((ushort)first >> 8 & 255);
        uint firstBlue = (byte)(first >> 16 & 255u);
        uint secondRed = (byte)(second & 255u);
        uint secondGreen = (byte)((ushort)second >> 8 & 255);
        uint secondBlue = (byte)(second >> 16 & 255u);
        uint half = total / 2u;
        uint remainder = total - weight;
        // Example: red 200 and 100 with weight 1 and total 4 give (200 + 300 + 2) / 4 = 125; total
        // must not be 0, and the top byte of the result is always 0.
        uint blended = (byte)((firstRed * weight + secondRed * remainder + half) / total) | ((uint)(byte)((firstGreen * weight + secondGreen * remainder + half) / total) << 8 | (uint)(byte)((firstBlue * weight + secondBlue * remainder + half) / total) << 16);
        return blended;
    }

    /// <summary>
    /// Converts a color in the same byte layout to hue, saturation and lightness, each in the range
    /// 0 to 1, with hue as a fraction of a full turn.
    /// </summary>
    internal static unsafe void ᜀ(uint color, double* hue, double* saturation, double* lightness)
    {
        uint red = (byte)(color & 255u);
        uint green = (byte)((ushort)color >> 8 & 255);
        uint blue = (byte)(color >> 16 & 255u);
        uint greenBlueMax, greenBlueMin, maximum, minimum;
        if (green > blue)
        {
            greenBlueMax = green;
        }
        else
        {
            greenBlueMax = blue;
        }
        if (red > greenBlueMax)
        {
            maximum = red;
        }
        else
        {
            maximum = greenBlueMax;
        }
        if (green < blue)
        {
            greenBlueMin = green;
        }
        else
        {
            greenBlueMin = blue;
        }
        if (red < greenBlueMin)
        {
            minimum = red;
        }
        else
        {
            minimum = greenBlueMin;
        }
        double maxPart = maximum / 255d;
        double minPart = minimum / 255d;
        *lightness = (maxPart + minPart) / 2d;
        // Equal max and min mean a gray, with no hue, so saturation and hue are both set to 0.
        if (maximum != minimum)
        {
            double redPart = red / 255d;
            double greenPart = green / 255d;
            double bluePart = blue / 255d;
            double delta = maxPart - minPart;
            double sat;
            // Saturation divides by max+min below lightness 0.5 and by 2-(max+min) otherwise; pure
            // red 0xFF has max 1, min 0, lightness 0.5, saturation 1 and hue 0.
            if (*lightness < 0.5)
            {
                sat = delta / (maxPart + minPart);
            }
            else
            {
                sat = delta / (2d - (maxPart + minPart));
            }
            *saturation = sat;
            if (redPart == maxPart)
            {
                *hue = (greenPart - bluePart) / delta / 6d;
            }
            else if (greenPart == maxPart)
            {
                *hue = (2d + (bluePart - redPart) / delta) / 6d;
            }
            else
            {
                *hue = (4d + (redPart - greenPart) / delta) / 6d;
            }
            // A red-dominant color with blue above green gives a negative hue, and adding one
            // brings it back into 0 to 1.
            if (*hue < 0d)
            {
                *hue = *hue + 1d;
            }
        }
        else
        {
            *saturation = 0d;
            *hue = 0d;
        }
    }

    /// <summary>
    /// Computes one channel from the two HSL bounds: hue is wrapped once into 0 to 1, rises in the
    /// first sixth, holds at high until one half, falls until two thirds, then stays at low.
    /// </summary>
    internal static double ᜀ(double low, double high, double hue)
    {
        if (hue < 0d)
        {
            hue = hue + 1d;
        }
        if (hue > 1d)
        {
            hue = hue - 1d;
        }
        double channel;
        if (6d * hue < 1d)
        {
            channel = low + (high - low) * hue * 6d;
        }
        else if (2d * hue < 1d)
        {
            channel = high;
        }
        else if (3d * hue < 2d)
        {
            channel = low + (high - low) * (0.6666666666666666 - hue) * 6d;
        }
        else
        {
            channel = low;
        }
        return channel;
    }

    /// <summary>
    /// Converts hue, saturation and lightness back to the packed color; zero saturation gives a
    /// gray with every channel equal to lightness.
    /// </summary>
    internal static uint xv(double hue, double saturation, double lightness)
    {
        double red, green, blue;
        if (saturation == 0d)
        {
            blue = lightness;
            green = blue;
            red = green;
        }
        else
        {
            double upper, lower;
            if (lightness <= 0.5)
            {
                upper = lightness * (1d + saturation);
            }
            else
            {
                upper = lightness + saturation - lightness * saturation;
            }
            double high = upper;
            lower = 2d * lightness - high;
            // The channels read hue shifted by +1/3, 0 and -1/3; for hue 0, saturation 1 and
            // lightness 0.5 (high 1, low 0) red gets 1 and green and blue get 0, giving 0xFF.
            red = ᜀ(lower, high, hue + 0.3333333333333333);
            green = ᜀ(lower, high, hue);
            blue = ᜀ(lower, high, hue - 0.3333333333333333);
        }
        // Each channel is scaled by 255 and truncated, not rounded, so 0.5 becomes 127.
        uint color = (uint)(red * 255d) & 255u | (((uint)(green * 255d) & 255u) << 8 | ((uint)(blue * 255d) & 255u) << 16);
        return color;
    }

    /// <summary>
    /// Calls the id overload before the item overload on the same owner; the two calls always run
    /// in that order.
    /// </summary>
    internal static unsafe void ᜀ(ᜃ* owner, ᜄ* item, uint id)
    {
        ᜀ(owner, id);
        ᜀ(owner, item);
    }

    /// <summary>
    /// Calls ut only when window is the same pointer that us() returns.
    /// </summary>
    internal static unsafe void oj(ᜂ* window)
    {
        if ((void*)window == (void*)us())
        {
            ut();
        }
    }

    /// <summary>
    /// Reads ជ once and repacks its 6-bit fields: bits 0 to 5 go to byte 0, bits 6 to 11 to byte 1
    /// and bits 12 to 17 to bits 16 up; higher bits are dropped.
    /// </summary>
    internal static int ou()
    {
        int @as = 0;
        if (ជ != 0u)
        {
            // Example: ជ = 3<<12 | 2<<6 | 1 = 12417 gives 0x030201; ជ is then zeroed, so a second
            // call returns 0 until it is set again.
            @as = (ushort)((ushort)((byte)((byte)(ជ & 63u) & 255) | (byte)((byte)(ជ >> 6 & 63u) & 255) << 8) & 65535) | (ushort)((ushort)(ជ >> 12 & 63u) & 65535) << 16;
            ជ = 0u;
        }
        int by = @as;
        return by;
    }

    internal static ushort ov()
    {
        ushort version = 403;
        return version;
    }

    /// <summary>
    /// When ព is not 1, the name goes through the char-to-byte converter and the byte variant, and
    /// the converted buffer is handed to ᜂ unless the conversion gave null.
    /// </summary>
    internal static unsafe int ᜀ(char* name, ᜟ* module)
    {
        int result;
        if (ព == 1)
        {
            result = xx(name, module);
        }
        else
        {
            sbyte* ansiName = ᜀ(name, (sbyte*)null);
            int value = ᜀ(ansiName, module);
            if (ansiName != null)
            {
                ᜂ((void*)ansiName);
            }
            result = value;
        }
        return result;
    }

    /// <summary>
    /// Same pattern with two strings: each converted copy is handed to ᜂ on its own, so a failure
    /// of one conversion does not affect the other.
    /// </summary>
    internal static unsafe uint ᜀ(char* first, char* second, int flags)
    {
        uint result;
        if (ព == 1)
        {
            result = xy(first, second, flags);
        }
        else
        {
            sbyte* ansiFirst = ᜀ(first, (sbyte*)null);
            sbyte* ansiSecond = ᜀ(second, (sbyte*)null);
            uint value = ᜀ(ansiFirst, ansiSecond, flags);
            if (ansiFirst != null)
            {
                ᜂ((void*)ansiFirst);
            }
            if (ansiSecond != null)
            {
                ᜂ((void*)ansiSecond);
            }
            result = value;
        }
        return result;
    }

    internal static unsafe uint ᜀ(char* section, char* key, char* defaultValue, char* buffer, uint size)
    {
        uint result;
        if (ព == 1)
        {
            result = xz(section, key, defaultValue, buffer, size);
        }
        else
        {
            sbyte* ansiSection = ᜀ(section, (sbyte*)null);
            sbyte* ansiKey = ᜀ(key, (sbyte*)null);
            sbyte* ansiDefault = ᜀ(defaultValue, (sbyte*)null);
            // The byte buffer from pi holds size bytes, as the caller's buffer holds size chars.
            sbyte* ansiBuffer = (sbyte*)pi(64u, size);
            uint length = ᜀ(ansiSection, ansiKey, ansiDefault, ansiBuffer, size);
            if (ansiSection != null)
            {
                ᜂ((void*)ansiSection);
            }
            if (ansiKey != null)
            {
                ᜂ((void*)ansiKey);
            }
            if (ansiDefault != null)
            {
                ᜂ((void*)ansiDefault);
            }
            if (length != 0u)
            {
                // Converts length + 1 bytes so the terminator comes along, then subtracts one
                // again: 5 bytes read convert to 6 chars and the result is 5.
                length = (uint)ᜀ(0u, 0u, ansiBuffer, (int)length + 1, buffer, (int)size);
                if (length != 0u)
                {
                    length = length - 1u;
                }
            }
            if (ansiBuffer != null)
            {
                ᜂ((void*)ansiBuffer);
            }
            result = length;
        }
        return result;
    }

    /// <summary>
    /// Same two-path pattern: wn on the direct path, otherwise wg on the converted name.
    /// </summary>
    internal static unsafe ᜟ* wl(char* name)
    {
        ᜟ* result;
        if (ព == 1)
        {
            result = wn(name);
        }
        else
        {
            sbyte* ansiName = ᜀ(name, (sbyte*)null);
            ᜟ* module = wg(ansiName);
            if (ansiName != null)
            {
                ᜂ((void*)ansiName);
            }
            result = module;
        }
        return result;
    }

    /// <summary>
    /// Only the class and window names are converted on the second path; every other argument is
    /// passed to the byte variant as it is.
    /// </summary>
    internal static unsafe ᜂ* ᜀ(uint exStyle, char* className, char* windowName, uint style, int x, int y, int width, int height, ᜂ* parent, s* menu, ᜟ* instance, void* param)
    {
        ᜂ* result;
        if (ព == 1)
        {
            result = yb(exStyle, className, windowName, style, x, y, width, height, parent, menu, instance, param);
        }
        else
        {
            sbyte* ansiClass = ᜀ(className, (sbyte*)null);
            sbyte* ansiName = ᜀ(windowName, (sbyte*)null);
            ᜂ* window = ᜀ(exStyle, ansiClass, ansiName, style, x, y, width, height, parent, menu, instance, param);
            if (ansiClass != null)
            {
                ᜂ((void*)ansiClass);
            }
            if (ansiName != null)
            {
                ᜂ((void*)ansiName);
            }
            result = window;
        }
        return result;
    }

    /// <summary>
    /// On the second path the byte variant writes into the caller's buffer, and ᜀ with a null
    /// target then widens that text in place.
    /// </summary>
    internal static unsafe int ᜀ(ᜟ* instance, uint id, char* buffer, int size)
    {
        int result;
        if (ព == 1)
        {
            result = yd(instance, id, buffer, size);
        }
        else
        {
            int length = ᜀ(instance, id, (sbyte*)buffer, size);
            ᜀ((void*)buffer, (char*)null);
            result = length;
        }
        return result;
    }

    internal static unsafe int ᜀ(void* handle, int size, void* buffer)
    {
        int result;
        if (ព == 1)
        {
            result = ye(handle, size, buffer);
        }
        else
        {
            int length = ᜁ(handle, size, buffer);
            // Only a 60 result with yr giving 6 is adjusted; a null buffer then reports 92, and a
            // buffer of at least 92 bytes has its text at offset 28 widened in place and also
            // reports 92.
            if (length == 60 && yr(handle) == 6u)
            {
                if (buffer != null)
                {
                    if ((uint)size >= 92u)
                    {
                        ᜀ((void*)((byte*)buffer + 28), (char*)null);
                        length = 92;
                    }
                }
                else
                {
                    length = 92;
                }
            }
            result = length;
        }
        return result;
    }

    /// <summary>
    /// Returns 1 when ព is 1 and 0 otherwise; the lookup and wrapper methods branch on this value.
    /// </summary>
    internal static int ox()
    {
        int isUnicode;
        if (ព == 1)
        {
            isUnicode = 1;
        }
        else
        {
            isUnicode = 0;
        }
        int result = isUnicode;
        return result;
    }

    /// <summary>
    /// Converts a 16-bit string to bytes; length counts chars up to but not including the
    /// terminator.
    /// </summary>
    internal static unsafe sbyte* ᜀ(char* source, sbyte* target)
    {
        sbyte* buffer = null;
        if (source != null)
        {
            uint length = 0u;
            char* cursor = source;
            while (true)
            {
                ushort current = *(ushort*)cursor;
                cursor = (char*)((byte*)cursor + 2);
                if (current == 0)
                {
                    break;
                }
                length = length + 1u;
            }
            // With a separate target, the result goes straight into it with room for length*2+1
            // bytes; a failed conversion leaves target as an empty string and the method returns
            // null.
            if (target != null && (void*)target != (void*)source)
            {
                if (ᜀ(0u, 0u, source, (int)length + 1, target, (int)length * 2 + 1, 0, 0) == 0)
                {
                    *target = 0;
                }
            }
            else
            {
                // With no target, or a target equal to source, the result goes into a new buffer
                // from pi of (length+1)*2 bytes.
                buffer = (sbyte*)pi(64u, (length + 1u) * 2u);
                if (buffer != null)
                {
                    length = (uint)ᜀ(0u, 0u, source, (int)length + 1, buffer, ((int)length + 1) * 2, 0, 0);
                    if (length == 0u)
                    {
                        if (target != null)
                        {
                            *target = 0;
                        }
                        ᜂ((void*)buffer);
                        buffer = null;
                    }
                    else if (target != null)
                    {
                        // With target equal to source, the converted bytes are copied back over
                        // the source and the buffer handed to ᜂ, so the method returns a non-null
                        // buffer only when target is null.
                        ᜀ((void*)target, (void*)buffer, length);
                        ᜂ((void*)buffer);
                        buffer = null;
                    }
                }
            }
        }
        sbyte* result = buffer;
        return result;
    }

    /// <summary>
    /// length is both input (chars to convert) and output (bytes written); the terminator is placed
    /// by hand at that byte offset because the terminator itself is not converted.
    /// </summary>
    internal static unsafe sbyte* ᜀ(uint codePage, char* source, uint* length)
    {
        sbyte* buffer = null;
        if (source != null)
        {
            buffer = (sbyte*)pi(64u, (uint)((*(int*)length + 1) * 2));
            if (buffer != null)
            {
                *(int*)length = ᜀ(codePage, 0u, source, *(int*)length, buffer, *(int*)length * 2, 0, 0);
                *(sbyte*)((byte*)buffer + *(int*)length) = 0;
            }
        }
        sbyte* result = buffer;
        return result;
    }

    /// <summary>
    /// Converts a byte string to 16-bit chars and returns 1 on success, 0 on failure; with a null
    /// text and a target, the target is emptied and 1 is returned.
    /// </summary>
    internal static unsafe int ᜀ(void* text, char* target)
    {
        int success = 1;
        char* buffer;
        if (text != null)
        {
            uint byteLength = (uint)wi((sbyte*)text);
            if (target != null)
            {
                uint charCount = wf((sbyte*)text);
                // Capacity is the char count from wf plus one for the terminator, so target must
                // hold at least that many chars.
                if (ᜀ(0u, 0u, (sbyte*)text, (int)byteLength + 1, target, (int)charCount + 1) == 0)
                {
                    success = 0;
                    *(short*)target = 0;
                }
            }
            else
            {
                // With no target the text is widened in place through a buffer from pi, and text
                // must have room for twice its byte length plus the terminator.
                buffer = (char*)pi(64u, (byteLength + 1u) * 2u);
                if (buffer != null)
                {
                    int converted = ᜀ(0u, 0u, (sbyte*)text, (int)byteLength + 1, buffer, (int)byteLength + 1);
                    if (converted != 0)
                    {
                        // converted counts chars including the terminator, so converted*2 bytes
                        // are copied back over text.
                        ᜀ(text, (void*)buffer, (uint)(converted * 2));
                    }
                    else
                    {
                        success = 0;
                        *(short*)text = 0;
                    }
                    ᜂ((void*)buffer);
                }
                else
                {
                    success = 0;
                }
            }
        }
        else if (target != null)
        {
            *(short*)target = 0;
        }
        int result = success;
        return result;
    }

    /// <summary>
    /// Returns a new 16-bit copy of source in the given code page; an empty source yields only a
    /// terminator without a conversion call, and a failed conversion returns null.
    /// </summary>
    internal static unsafe char* ᜀ(uint codePage, sbyte* source)
    {
        char* buffer = null;
        if (source != null)
        {
            uint length = (uint)wi(source);
            buffer = (char*)pi(64u, (length + 1u) * 2u);
            if (buffer != null)
            {
                if (*source != 0)
                {
                    int converted = ᜀ(codePage, 0u, source, (int)length + 1, buffer, (int)length + 1);
                    if (converted == 0)
                    {
                        ᜂ((void*)buffer);
                        buffer = null;
                    }
                }
                else
                {
                    *(short*)buffer = 0;
                }
            }
        }
        char* result = buffer;
        return result;
    }

    /// <summary>
    /// Counts characters, not bytes, by letting wh step the pointer until it reaches a zero byte.
    /// </summary>
    internal static unsafe uint wf(sbyte* text)
    {
        uint count = 0u;
        while (*text != 0)
        {
            count = count + 1u;
            text = wh(text);
        }
        uint result = count;
        return result;
    }

    /// <summary>
    /// Is false only when hy is 0 or 1 and hs equals uint.MaxValue; every other combination gives
    /// true.
    /// </summary>
    internal static bool xr()
    {
        return hy == uint.MaxValue || hs != uint.MaxValue || (hy != 1u && hy != 0u);
    }

    /// <summary>
    /// Ignores cookie and always returns 0.
    /// </summary>
    internal static unsafe int jb(void* cookie)
    {
        GC.KeepAlive(int.MaxValue);
        return 0;
    }

    /// <summary>
    /// True when ᜃ() holds and gr is false, or when ᜄ() holds, gt is false and hv is 0.
    /// </summary>
    internal static bool ᜅ()
    {
        return (ᜃ() && !gr) || (ᜄ() && !gt && hv == 0);
    }

    internal static void oy()
    {
        // With gj at 0 the EventHandler callback does nothing at all.
        gj = 0;
    }

    internal static void up()
    {
        // Setting fz back to 0 lets the Interlocked.Exchange check in the EventHandler callback
        // pass once more.
        fz = 0;
    }

    internal static void xs()
    {
        ge = false;
    }

    internal static void yg()
    {
        gm = (cr.ᜀ)0;
    }

    internal static void yi()
    {
        gh = (cr.ᜀ)0;
    }

    internal static void yk()
    {
        gp = (cr.ᜀ)0;
    }

    internal static void ᜆ()
    {
        gc = (cr.ᜀ)0;
    }

    internal static unsafe void ᜁ(cp* module)
    {
        // Passes the message about default domain setup to ᜀ, then calls uo.
        ᜀ((ៗ*)module, "The C++ module failed to load while attempting to initialize the default appdomain.\n");
        uo();
    }

    [System.Diagnostics.DebuggerStepThrough]
    internal static unsafe void ᜅ(cp* module)
    {
        // After passing the message, registers the EventHandler callback in this file through the
        // ᜀ overload that takes an EventHandler.
        ᜀ((ៗ*)module, "The C++ module failed to load during registration for the unload events.\n");
        ᜀ(new System.EventHandler(ᜀ));
    }

    internal static void xt()
    {
        // Calls ᜈ; the exception path uses this where the EventHandler callback calls ᜈ directly.
        ᜈ();
    }

    internal static unsafe int ᜁ(void* cookie)
    {
        // Calls yv and clears gr; hv is zeroed and gx cleared only when gx was set, after ᜉ has
        // run, and gt is cleared in every case.
        yv();
        gr = false;
        if (gx)
        {
            ᜉ();
            hv = 0;
            gx = false;
        }
        gt = false;
        return 0;
    }

    [System.Runtime.ConstrainedExecution.PrePrepareMethod]
    [System.Runtime.ConstrainedExecution.ReliabilityContract(System.Runtime.ConstrainedExecution.Consistency.WillNotCorruptState, System.Runtime.ConstrainedExecution.Cer.Success)]
    internal static void ᜀ(object sender, System.EventArgs e)
    {
        // Runs only while gj is nonzero, and only for the first caller whose Exchange finds fz at
        // 0, so a second event does nothing until up resets fz.
        if (gj != 0 && System.Threading.Interlocked.Exchange(ref fz, 1) == 0)
        {
            // gu is decremented before ᜈ runs, but yh runs only for the call that brings gu to
            // zero.
            bool lastUser = System.Threading.Interlocked.Decrement(ref gu) == 0;
            ᜈ();
            if (lastUser)
            {
                yh();
            }
        }
    }

    [System.Diagnostics.DebuggerStepThrough]
    [System.Runtime.ConstrainedExecution.ReliabilityContract(
        System.Runtime.ConstrainedExecution.Consistency.WillNotCorruptState,
        System.Runtime.ConstrainedExecution.Cer.Success)]
    internal static unsafe void ᜀ(cp* module, Exception error)
    {
        // Decrements gu and calls xt like the EventHandler callback, but with no gj or fz check,
        // and calls yh only when gu reaches zero.
        try
        {
            bool lastUser = System.Threading.Interlocked.Decrement(ref gu) == 0;
            xt();
            if (lastUser)
            {
                yh();
            }
        }
        catch (Exception cleanupError)
        {
            // When cleanup throws, the original error and the new exception both go to ᜀ; the bare
            // catch covers non-Exception throws and passes null for the second.
            ᜀ(error, cleanupError);
        }
        catch
        {
            ᜀ(error, (Exception)null);
        }
    }
}
