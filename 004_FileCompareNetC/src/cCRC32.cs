/// <summary>
/// Summary description for CRC32.
/// </summary>
public class cCRC32
{
    /// <summary>
    /// Holds 256 entries, one per byte value, each made from its index by eight shift-and-xor
    /// steps; ComputeCRC fills it through Init before use.
    /// </summary>
    protected ulong[] crc32Table;
    /// <summary> Calculates the CRC32 hash for the passed byte array </summary>
    /// <param name="buffer">The byte array to be hashed</param>
    /// <returns>The CRC32 hash value</returns>
    public ulong ComputeCRC(ref byte[] buffer)
    {
        // The table is rebuilt on every call, so it is always filled before the lookups below.
        Init();
        ulong crc32Result = 0xFFFFFFFF;
        ulong l = (ulong)buffer.Length;
        for (ulong i = 0; i < l; i++)
        {
            ulong bufferByte = buffer[i];
            // The low byte of the running value XOR the data byte picks the table entry: a running
            // value of 0xFFFFFFFF and byte 0x41 give index 0xFF ^ 0x41 = 0xBE.
            ulong tabEntry = crc32Result & 255 /* = one byte */;
            tabEntry = tabEntry ^ bufferByte;
            crc32Result = crc32Result >> 8;
            crc32Result ^= crc32Table[tabEntry];
        }
        // The final inversion pairs with the all-ones start value; an empty buffer skips the loop
        // and returns 0.
        return crc32Result ^ 0xFFFFFFFF;
    }
    /// <summary> Build the internal control table for crc32 </summary>
    protected void Init()
    {
        // This is the official polynomial used by CRC-32 in PKZip, WinZip and Ethernet
        crc32Table = new ulong[256];
        ulong tmp;
        for(int i = 0; i < 256; i++)
        {
            tmp = (ulong) i;
            for (int j = 8; j > 0; j--)
            {
                if ((tmp & 1) == 1) tmp = (tmp >> 1) ^ 0xEDB88320;
                else tmp = tmp >> 1;
            }
            crc32Table[i] = tmp;
        }
    }

    /// <summary> Encode one byte </summary>
    protected ulong Reflect(ulong r, byte ch)
    {
        ulong retval = 0;

        // Swap bit 0 for 7, bit 1 For 6, etc.
        for(int i = 1; i < ch + 1; i++)
        {
            if((r & 1 )== 1)  retval |= ((ulong)1 << (ch - i));
            r >>= 1;
        }
        return retval;
    }
}
