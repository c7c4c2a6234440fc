/*
 * Serves requests against a CHDU image kept in one file; each request is a BinaryHandlerInfo
 * carrying the file name, the request bytes and the block size. HandlerRegistry maps two-letter
 * codes to handlers, and RecordFileHandler registers one handler per operation in its constructor.
 * Callers then pass a code and a request to Process. The handlers share no state except the file:
 * each one opens it, reads or writes at offsets of (block index + 1) × BlockSize, and closes it.
 * So every request on one image must give the same BlockSize.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using TaxisDrv.CHDU;

/// <summary>
/// One request to the file-backed CHDU image: the image file, the request bytes, the port mode
/// and the block size. The transform, when given, may shape the answer.
/// </summary>
internal class BinaryHandlerInfo
{
    /// <summary>
    /// Leaves IsReadOnly false; the second constructor takes it explicitly.
    /// </summary>
    public BinaryHandlerInfo(string name, IList<byte> data, EBinaryHandlerMode mode, long blockSize, bool isCompressed, BufferTransform transform)
        : this(name, false, data, mode, blockSize, isCompressed, transform)
    {
    }

    public BinaryHandlerInfo(string name, bool isReadOnly, IList<byte> data, EBinaryHandlerMode mode, long blockSize, bool isCompressed, BufferTransform transform)
    {
        Name = name;
        IsReadOnly = isReadOnly;
        // A null request becomes an empty list, so handlers can call Data.ToArray() without a null
        // check.
        Data = data ?? new List<byte>();
        Mode = mode;
        BlockSize = blockSize;
        IsCompressed = isCompressed;
        Transform = transform;
    }

    public string Name { get; private set; }
    public bool IsReadOnly { get; private set; }
    public IList<byte> Data { get; private set; }
    public EBinaryHandlerMode Mode { get; private set; }
    public long BlockSize { get; private set; }
    public bool IsCompressed { get; private set; }
    public BufferTransform Transform { get; private set; }
}

/// <summary>A request that names a list of blocks (delete).</summary>
internal sealed class IndexedBinaryHandlerInfo : BinaryHandlerInfo
{
    /// <summary>
    /// Passes null data and no transform, so Data is empty and only Indexes carries the request.
    /// </summary>
    public IndexedBinaryHandlerInfo(string name, IList<int> indexes, EBinaryHandlerMode mode, long blockSize, bool isCompressed)
        : base(name, null, mode, blockSize, isCompressed, null)
    {
        Indexes = indexes ?? new List<int>();
    }

    public IList<int> Indexes { get; private set; }
}

namespace Contracts
{
    /// <summary>Routes a two-letter request code to its handler; unknown codes get no answer.</summary>
    internal class HandlerRegistry
    {
        /// <summary>
        /// Keyed by request code; handlers return different result types (byte list, long, int or
        /// string), so callers must know what each code gives back.
        /// </summary>
        private readonly Dictionary<string, Func<BinaryHandlerInfo, object>> handlers =
            new Dictionary<string, Func<BinaryHandlerInfo, object>>();

        protected void Register(string code, Func<BinaryHandlerInfo, object> handler)
        {
            // The indexer overwrites, so registering a code a second time replaces the earlier
            // handler.
            handlers[code] = handler;
        }

        public object Process(string code, BinaryHandlerInfo info)
        {
            Func<BinaryHandlerInfo, object> handler;
            if (code != null && handlers.TryGetValue(code, out handler))
            {
                return handler(info);
            }
            // A null or unregistered code gets an empty byte list rather than an exception.
            return new List<byte>();
        }
    }

    /// <summary>
    /// The CHDU image kept in a file (the "file@serial" port, backups and exports). Block 0 is
    /// the header TaxISFilePort.Open writes (serial number at byte 14, checksum text at byte 64);
    /// data block i lies in block i + 1 as [length:2][quick index:4][printed:1][data].
    /// </summary>
    internal sealed class RecordFileHandler : HandlerRegistry
    {
        /// <summary>
        /// Size of the record head: 2 length bytes, 4 quick-index bytes, 1 printed flag.
        /// </summary>
        private const int RecordHead = 7;
        /// <summary>
        /// The 40 hex characters of the checksum fill bytes 64 to 103, which lie inside block 0
        /// only when BlockSize is at least 104.
        /// </summary>
        private const int ChecksumOffset = 64;

        public RecordFileHandler()
        {
            Register("CV", ReadHeader);
            Register("CF", info => WriteBlock(info, false));
            Register("PD", info => WriteBlock(info, true));
            Register("CD", info => ReadBlock(info, true));
            Register("CE", info => ReadBlock(info, false));
            Register("CH", SetSize);
            Register("CM", FirstBlockIndex);
            Register("CL", DeleteBlocks);
            Register("CC", StoreChecksum);
            Register("CB", StoredChecksum);
            Register("CA", info => ComputeChecksum(info));
            // Gives the same empty answer as an unknown code, but through a registered entry.
            Register("??", info => new List<byte>());
        }

        private static byte[] ReadAll(BinaryHandlerInfo info)
        {
            // A missing file reads as empty, so the read handlers return their empty results
            // instead of throwing.
            return File.Exists(info.Name) ? File.ReadAllBytes(info.Name) : new byte[0];
        }

        private static void WriteAt(BinaryHandlerInfo info, long offset, byte[] bytes)
        {
            using (var fs = new FileStream(info.Name, FileMode.OpenOrCreate, FileAccess.ReadWrite))
            {
                // Grows the file first when the offset lies past its end, so that writing a far
                // block works on a short file.
                if (fs.Length < offset)
                {
                    fs.SetLength(offset);
                }
                fs.Seek(offset, SeekOrigin.Begin);
                fs.Write(bytes, 0, bytes.Length);
            }
        }

        private static object ReadHeader(BinaryHandlerInfo info)
        {
            byte[] all = ReadAll(info);
            // Returns the header block without its first 10 bytes; with BlockSize 512 that is
            // bytes 10 to 511, 502 bytes.
            return all.Skip(10).Take((int)info.BlockSize - 10).ToList();
        }

        private static long IndexOf(BinaryHandlerInfo info)
        {
            var indexed = info as IndexedFile;
            // Requests that are not IndexedFile get -1, and WriteBlock and ReadBlock then return
            // an empty answer.
            return indexed != null ? indexed.GetLimit() : -1L;
        }

        private static object WriteBlock(BinaryHandlerInfo info, bool printed)
        {
            long index = IndexOf(info);
            byte[] request = info.Data.ToArray();
            // The request needs at least its 8 header bytes: 2 echoed back, 2 of length and 4 of
            // quick index.
            if (index < 0 || request.Length < 8)
            {
                return new List<byte>();
            }
            int length = BitConverter.ToUInt16(request, 2);
            // Clamps the declared length to the data actually sent and to the room in one block.
            // For example, a declared length of 600 with a 108-byte request and BlockSize 512
            // gives min(600, min(100, 505)) = 100.
            length = Math.Min(length, Math.Min(request.Length - 8, (int)info.BlockSize - RecordHead));
            var record = new List<byte>();
            record.AddRange(BitConverter.GetBytes((ushort)length));
            record.AddRange(request.Skip(4).Take(4));
            record.Add((byte)(printed ? 1 : 0));
            record.AddRange(request.Skip(8).Take(length));
            // Zero padding fills the whole block, so a shorter record also clears what an earlier,
            // longer one left behind.
            CryptoHelper.PadTo(record, (int)info.BlockSize);
            WriteAt(info, (index + 1) * info.BlockSize, record.ToArray());
            // The answer echoes the request's first two bytes.
            return new List<byte>(request.Take(2));
        }

        private static object ReadBlock(BinaryHandlerInfo info, bool full)
        {
            long index = IndexOf(info);
            byte[] all = ReadAll(info);
            long offset = (index + 1) * info.BlockSize;
            // A block whose head would run past the file end reads as empty.
            if (index < 0 || offset + RecordHead > all.Length)
            {
                return new List<byte>();
            }
            int length = BitConverter.ToUInt16(all, (int)offset);
            if (full)
            {
                // The full form returns the head (length, quick index, printed flag) with the
                // data; the other form returns the data alone. Take stops at the file end if the
                // stored length overshoots it.
                return all.Skip((int)offset).Take(RecordHead + length).ToList();
            }
            return all.Skip((int)offset + RecordHead).Take(length).ToList();
        }

        private static object SetSize(BinaryHandlerInfo info)
        {
            byte[] request = info.Data.ToArray();
            // The block count sits in bytes 2 to 9; a shorter request counts as 0, which still
            // reserves the header block.
            long blocks = request.Length >= 10 ? BitConverter.ToInt64(request, 2) : 0;
            using (var fs = new FileStream(info.Name, FileMode.OpenOrCreate, FileAccess.ReadWrite))
            {
                long size = (blocks + 1) * info.BlockSize;
                // Only grows the file; a smaller count never truncates existing blocks.
                if (fs.Length < size)
                {
                    fs.SetLength(size);
                }
            }
            return new List<byte>(request.Take(2));
        }

        private static object FirstBlockIndex(BinaryHandlerInfo info)
        {
            byte[] all = ReadAll(info);
            for (long index = 0; (index + 1) * info.BlockSize + 2 <= all.Length; index++)
            {
                // A block counts as used when its 2-byte length field is nonzero.
                if (BitConverter.ToUInt16(all, (int)((index + 1) * info.BlockSize)) != 0)
                {
                    return index;
                }
            }
            // Returns 0 both for an image with no used block and for one whose first used block is
            // 0.
            return 0L;
        }

        private static object DeleteBlocks(BinaryHandlerInfo info)
        {
            var indexed = (IndexedBinaryHandlerInfo)info;
            byte[] empty = new byte[info.BlockSize];
            long fileLength = new FileInfo(info.Name).Length;
            int count = 0;
            foreach (int index in indexed.Indexes)
            {
                long offset = (index + 1L) * info.BlockSize;
                // Indexes beyond the current file end are skipped and not counted. A repeated
                // index is zeroed and counted again.
                if (offset < fileLength)
                {
                    WriteAt(info, offset, empty);
                    count++;
                }
            }
            return count;
        }

        private static string ComputeChecksum(BinaryHandlerInfo info)
        {
            byte[] all = ReadAll(info);
            // Hashes everything after the header block, so the checksum stored in the header does
            // not feed into its own value.
            byte[] blocks = all.Skip((int)info.BlockSize).ToArray();
            using (var sha = SHA1.Create())
            {
                // SHA-1 gives 20 bytes, so this yields 40 uppercase hex characters without dashes.
                return BitConverter.ToString(sha.ComputeHash(blocks)).Replace("-", string.Empty);
            }
        }

        private static object StoreChecksum(BinaryHandlerInfo info)
        {
            string sum = ComputeChecksum(info);
            WriteAt(info, ChecksumOffset, System.Text.Encoding.ASCII.GetBytes(sum));
            return sum;
        }

        private static object StoredChecksum(BinaryHandlerInfo info)
        {
            byte[] all = ReadAll(info);
            // A file too short to hold all 40 characters yields an empty string.
            if (all.Length < ChecksumOffset + 40)
            {
                return string.Empty;
            }
            return System.Text.Encoding.ASCII.GetString(all, ChecksumOffset, 40).TrimEnd('\0');
        }
    }
}
