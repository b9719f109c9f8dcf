// STAND-IN: this is not the reader's vendor library. It replaces ReaderA.StaticClassReaderA and the
// reader itself (a device, not rebuilt here): no serial port is opened. One ISO 15693 reader on
// COM<READERA_PORT> and three tags in its field are simulated in memory; every answer is computed
// from the calls made and this state, which lives as long as the process.
// Settings (environment): READERA_PORT (COM number, default 1), READERA_TYPE (type code in hex,
// default 84), READERA_VERSION (major.minor, default 6.10), READERA_INPUT (input level 0 or 1).
namespace ReaderA
{
    using System;
    using System.Collections.Generic;
    using System.Linq;

    public static class StaticClassReaderA
    {
        private const int Ok = 0, LengthError = 1, DataRange = 3, RfOff = 5, MoreTags = 0x0B, IsoError = 0x0C,
            NoTag = 0x0E, NoAnswer = 0x30, PortOpened = 0x35, PortClosed = 0x36, InvalidHandle = 0x37;
        private const byte NotSupported = 0x01, NoBlock = 0x10, AlreadyLocked = 0x11, LockedNoWrite = 0x12;

        private enum TagState { Ready, Quiet, Selected }

        private class Tag
        {
            public byte[] Uid;
            public int BlockSize, BlockCount;
            public byte[] Memory;
            public bool[] Locked;
            public byte Dsfid, Afi, ICReference;
            public bool AfiLocked, DsfidLocked;
            public TagState State;

            public Tag(byte serial, byte maker, int blockCount, int blockSize)
            {
                Uid = new byte[] { serial, 0x10, 0x20, 0x30, 0x40, 0x50, maker, 0xE0 };
                BlockSize = blockSize;
                BlockCount = blockCount;
                Memory = new byte[blockCount * blockSize];
                Locked = new bool[blockCount];
                ICReference = serial;
            }
        }

        private static readonly List<Tag> tags = new List<Tag>
        {
            new Tag(0x01, 0x04, 28, 4),
            new Tag(0x02, 0x07, 64, 4),
            new Tag(0x03, 0x08, 250, 8),
        };

        private static readonly HashSet<int> openPorts = new HashSet<int>();
        private static readonly HashSet<Tag> reported = new HashSet<Tag>();
        private static readonly byte[][] spaceMarks = { new byte[] { 0x20 }, new byte[] { (byte)',' }, new byte[] { (byte)';' }, new byte[] { (byte)':' }, new byte[] { 0x09 }, new byte[] { (byte)'-' } };
        private static readonly byte[][] endMarks = { new byte[] { 0x0D, 0x0A }, new byte[] { 0x0D }, new byte[] { 0x0A }, new byte[] { 0x09 }, new byte[] { 0x20 }, new byte[] { (byte)';' } };
        private static byte address = 0x00, readerType, scanTime = 30, accessTime, output, relay, antenna = 1, receiveChannel = 2, parseMode, userBlockLength = 4;
        private static byte[] version = new byte[2];
        private static bool rfOn = true;
        private static byte[] scanParam = { 0, 0x12, 0, 1, 0, 1, 1, 0, 1, 0, 0 };

        private static int ReaderPort
        {
            get { return int.Parse(Setting("READERA_PORT", "1")); }
        }

        private static string Setting(string name, string defaultValue)
        {
            string value = Environment.GetEnvironmentVariable(name);
            return string.IsNullOrEmpty(value) ? defaultValue : value;
        }

        private static int Connect(int port, ref byte ComAdr, ref int PortHandle)
        {
            if (openPorts.Contains(port))
                return PortOpened;
            if (port != ReaderPort || (ComAdr != address && ComAdr != 0xFF))
                return NoAnswer;
            openPorts.Add(port);
            PortHandle = port;
            ComAdr = address;
            readerType = Convert.ToByte(Setting("READERA_TYPE", "84"), 16);
            string[] parts = Setting("READERA_VERSION", "6.10").Split('.');
            version = new byte[] { byte.Parse(parts[0]), byte.Parse(parts[1]) };
            return Ok;
        }

        private static int Check(byte ComAdr, int PortHandle)
        {
            if (!openPorts.Contains(PortHandle))
                return InvalidHandle;
            return (ComAdr == address || ComAdr == 0xFF) ? Ok : NoAnswer;
        }

        private static int Error(ref byte ErrorCode, byte code)
        {
            ErrorCode = code;
            return IsoError;
        }

        private static Tag NonAddressed()
        {
            return tags.FirstOrDefault(t => t.State == TagState.Selected) ?? tags.FirstOrDefault(t => t.State == TagState.Ready);
        }

        // State bit 0 clear: the tag with that UID; set: the selected tag, else the first ready one.
        private static int Find(byte ComAdr, byte State, byte[] UID, int PortHandle, out Tag tag)
        {
            tag = null;
            int result = Check(ComAdr, PortHandle);
            if (result != Ok)
                return result;
            if (!rfOn)
                return RfOff;
            tag = (State & 1) == 0 ? tags.FirstOrDefault(t => UID != null && t.Uid.SequenceEqual(UID.Take(8))) : NonAddressed();
            return tag == null ? NoTag : Ok;
        }

        private static IEnumerable<Tag> Answering(byte afi, bool filter)
        {
            return tags.Where(t => t.State != TagState.Quiet && (!filter || afi == 0 || t.Afi == afi));
        }

        private static int Keep(byte ComAdr, int PortHandle, ref byte target, byte value, bool valid)
        {
            int result = Check(ComAdr, PortHandle);
            if (result != Ok)
                return result;
            if (!valid)
                return DataRange;
            target = value;
            return Ok;
        }

        private static int Give(byte ComAdr, int PortHandle, ref byte Value, byte source)
        {
            int result = Check(ComAdr, PortHandle);
            if (result == Ok)
                Value = source;
            return result;
        }

        public static int AutoOpenComPort(ref int Port, ref byte ComAdr, ref int PortHandle)
        {
            int result = Connect(ReaderPort, ref ComAdr, ref PortHandle);
            if (result == Ok)
                Port = ReaderPort;
            return result;
        }

        public static int OpenComPort(int Port, ref byte ComAdr, ref int PortHandle)
        {
            return Connect(Port, ref ComAdr, ref PortHandle);
        }

        public static int CloseSpecComPort(int Port)
        {
            return openPorts.Remove(Port) ? Ok : PortClosed;
        }

        public static int GetReaderInformation(ref byte ComAdr, byte[] VersionInfo, ref byte ReaderType, byte[] TrType, ref byte ScanTime, int PortHandle)
        {
            int result = Check(ComAdr, PortHandle);
            if (result != Ok)
                return result;
            ComAdr = address;
            Array.Copy(version, VersionInfo, 2);
            ReaderType = readerType;
            TrType[0] = 0;
            TrType[1] = 0x08;
            ScanTime = scanTime;
            return Ok;
        }

        public static int WriteComAdr(ref byte ComAdr, ref byte NewAdr, int PortHandle)
        {
            return Keep(ComAdr, PortHandle, ref address, NewAdr, NewAdr != 0xFF);
        }

        public static int WriteInventoryScanTime(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Keep(ComAdr, PortHandle, ref scanTime, Value, Value >= 3);
        }

        public static int SetAccessTime(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Keep(ComAdr, PortHandle, ref accessTime, Value, true);
        }

        public static int GetAccessTime(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Give(ComAdr, PortHandle, ref Value, accessTime);
        }

        public static int SetGeneralOutput(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Keep(ComAdr, PortHandle, ref output, Value, true);
        }

        public static int GetGeneralInput(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Give(ComAdr, PortHandle, ref Value, byte.Parse(Setting("READERA_INPUT", "0")));
        }

        public static int SetRelay(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Keep(ComAdr, PortHandle, ref relay, Value, true);
        }

        public static int SetActiveANT(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Keep(ComAdr, PortHandle, ref antenna, Value, Value == 1 || Value == 2 || Value == 4 || Value == 8);
        }

        public static int GetANTStatus(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Give(ComAdr, PortHandle, ref Value, antenna);
        }

        public static int SetReceiveChannel(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Keep(ComAdr, PortHandle, ref receiveChannel, Value, Value >= 1 && Value <= 3);
        }

        public static int GetReceiveChannelStatus(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Give(ComAdr, PortHandle, ref Value, receiveChannel);
        }

        public static int SetParseMode(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Keep(ComAdr, PortHandle, ref parseMode, Value, (Value & 0x7E) == 0);
        }

        public static int GetParseMode(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Give(ComAdr, PortHandle, ref Value, parseMode);
        }

        public static int SetUserDefinedBlockLength(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Keep(ComAdr, PortHandle, ref userBlockLength, Value, Value >= 1 && Value <= 8);
        }

        public static int GetUserDefinedBlocklength(ref byte ComAdr, ref byte Value, int PortHandle)
        {
            return Give(ComAdr, PortHandle, ref Value, userBlockLength);
        }

        public static int OpenRf(ref byte ComAdr, int PortHandle)
        {
            int result = Check(ComAdr, PortHandle);
            if (result == Ok)
                rfOn = true;
            return result;
        }

        public static int CloseRf(ref byte ComAdr, int PortHandle)
        {
            int result = Check(ComAdr, PortHandle);
            if (result == Ok)
                rfOn = false;
            return result;
        }

        public static int Inventory(ref byte ComAdr, ref byte State, ref byte AFI, byte[] DSFIDAndUIDs, ref byte CardNum, int PortHandle)
        {
            int result = Check(ComAdr, PortHandle);
            if (result != Ok)
                return result;
            if (!rfOn)
                return RfOff;
            CardNum = 0;
            List<Tag> found = Answering(AFI, (State & 1) == 1).ToList();
            if (State <= 1)
            {
                if (found.Count == 0)
                    return NoTag;
                DSFIDAndUIDs[0] = found[0].Dsfid;
                Array.Copy(found[0].Uid, 0, DSFIDAndUIDs, 1, 8);
                CardNum = (byte)found.Count;
                return Ok;
            }
            if (State != 2 && State != 3 && State != 6 && State != 7)
                return DataRange;
            if (State >= 6)
                reported.Clear();
            found.RemoveAll(reported.Contains);
            int fit = Math.Min(found.Count, DSFIDAndUIDs.Length / 9);
            for (int i = 0; i < fit; i++)
            {
                DSFIDAndUIDs[9 * i] = found[i].Dsfid;
                Array.Copy(found[i].Uid, 0, DSFIDAndUIDs, 9 * i + 1, 8);
                reported.Add(found[i]);
            }
            CardNum = (byte)fit;
            return fit < found.Count ? MoreTags : NoTag;
        }

        public static int GetSystemInformation(ref byte ComAdr, ref byte State, byte[] UID, ref byte InfoFlag, byte[] UIDOut, ref byte DSFID, ref byte AFI,
            byte[] MemorySize, ref byte ICReference, ref byte ErrorCode, int PortHandle)
        {
            Tag tag;
            int result = Find(ComAdr, State, UID, PortHandle, out tag);
            if (result != Ok)
                return result;
            InfoFlag = 0x0F;
            Array.Copy(tag.Uid, UIDOut, 8);
            DSFID = tag.Dsfid;
            AFI = tag.Afi;
            MemorySize[0] = (byte)(tag.BlockCount - 1);
            MemorySize[1] = (byte)(tag.BlockSize - 1);
            ICReference = tag.ICReference;
            ErrorCode = 0;
            return Ok;
        }

        // Finds the addressed tag and checks that the blocks asked for exist in the size asked for.
        private static int FindBlocks(byte ComAdr, byte State, byte[] UID, int BlockNum, int BlockCount, ref byte ErrorCode, int PortHandle, out Tag tag)
        {
            int result = Find(ComAdr, State, UID, PortHandle, out tag);
            if (result != Ok)
                return result;
            if (((State & 4) == 4 ? 8 : 4) != tag.BlockSize)
                return LengthError;
            if (BlockCount < 1 || BlockNum + BlockCount > tag.BlockCount)
                return Error(ref ErrorCode, NoBlock);
            ErrorCode = 0;
            return Ok;
        }

        public static int ReadSingleBlock(ref byte ComAdr, ref byte State, byte[] UID, byte BlockNum, ref byte SecurityStatus, byte[] Data, ref byte ErrorCode, int PortHandle)
        {
            byte[] status = new byte[1];
            int result = ReadMultipleBlock(ref ComAdr, ref State, UID, BlockNum, 1, status, Data, ref ErrorCode, PortHandle);
            SecurityStatus = status[0];
            return result;
        }

        public static int WriteSingleBlock(ref byte ComAdr, ref byte State, byte[] UID, byte BlockNum, byte[] Data, ref byte ErrorCode, int PortHandle)
        {
            Tag tag;
            int result = FindBlocks(ComAdr, State, UID, BlockNum, 1, ref ErrorCode, PortHandle, out tag);
            if (result != Ok)
                return result;
            if (Data.Length < tag.BlockSize)
                return LengthError;
            if (tag.Locked[BlockNum])
                return Error(ref ErrorCode, LockedNoWrite);
            Array.Copy(Data, 0, tag.Memory, BlockNum * tag.BlockSize, tag.BlockSize);
            return Ok;
        }

        public static int LockBlock(ref byte ComAdr, ref byte State, byte[] UID, byte BlockNum, ref byte ErrorCode, int PortHandle)
        {
            Tag tag;
            int result = Find(ComAdr, State, UID, PortHandle, out tag);
            if (result != Ok)
                return result;
            if (BlockNum >= tag.BlockCount)
                return Error(ref ErrorCode, NoBlock);
            if (tag.Locked[BlockNum])
                return Error(ref ErrorCode, AlreadyLocked);
            tag.Locked[BlockNum] = true;
            ErrorCode = 0;
            return Ok;
        }

        public static int ReadMultipleBlock(ref byte ComAdr, ref byte State, byte[] UID, byte BlockNum, byte BlockCount, byte[] SecurityStatus, byte[] Data, ref byte ErrorCode, int PortHandle)
        {
            Tag tag;
            int result = FindBlocks(ComAdr, State, UID, BlockNum, BlockCount, ref ErrorCode, PortHandle, out tag);
            if (result != Ok)
                return result;
            if (Data.Length < BlockCount * tag.BlockSize)
                return LengthError;
            for (int i = 0; i < BlockCount; i++)
                SecurityStatus[i] = (byte)(tag.Locked[BlockNum + i] ? 1 : 0);
            Array.Copy(tag.Memory, BlockNum * tag.BlockSize, Data, 0, BlockCount * tag.BlockSize);
            return Ok;
        }

        private static int WriteByte(byte ComAdr, byte State, byte[] UID, ref byte ErrorCode, int PortHandle, bool isAfi, bool lockIt, byte value)
        {
            Tag tag;
            int result = Find(ComAdr, State, UID, PortHandle, out tag);
            if (result != Ok)
                return result;
            if (isAfi ? tag.AfiLocked : tag.DsfidLocked)
                return Error(ref ErrorCode, lockIt ? AlreadyLocked : LockedNoWrite);
            if (lockIt && isAfi)
                tag.AfiLocked = true;
            else if (lockIt)
                tag.DsfidLocked = true;
            else if (isAfi)
                tag.Afi = value;
            else
                tag.Dsfid = value;
            ErrorCode = 0;
            return Ok;
        }

        public static int WriteAFI(ref byte ComAdr, ref byte State, byte[] UID, byte Value, ref byte ErrorCode, int PortHandle)
        {
            return WriteByte(ComAdr, State, UID, ref ErrorCode, PortHandle, true, false, Value);
        }

        public static int WriteDSFID(ref byte ComAdr, ref byte State, byte[] UID, byte Value, ref byte ErrorCode, int PortHandle)
        {
            return WriteByte(ComAdr, State, UID, ref ErrorCode, PortHandle, false, false, Value);
        }

        public static int LockAFI(ref byte ComAdr, ref byte State, byte[] UID, ref byte ErrorCode, int PortHandle)
        {
            return WriteByte(ComAdr, State, UID, ref ErrorCode, PortHandle, true, true, 0);
        }

        public static int LockDSFID(ref byte ComAdr, ref byte State, byte[] UID, ref byte ErrorCode, int PortHandle)
        {
            return WriteByte(ComAdr, State, UID, ref ErrorCode, PortHandle, false, true, 0);
        }

        public static int Select(ref byte ComAdr, byte[] UID, ref byte ErrorCode, int PortHandle)
        {
            Tag tag;
            int result = Find(ComAdr, 0, UID, PortHandle, out tag);
            if (result != Ok)
                return result;
            foreach (Tag other in tags.Where(t => t.State == TagState.Selected))
                other.State = TagState.Ready;
            tag.State = TagState.Selected;
            ErrorCode = 0;
            return Ok;
        }

        public static int StayQuiet(ref byte ComAdr, byte[] UID, ref byte ErrorCode, int PortHandle)
        {
            Tag tag;
            int result = Find(ComAdr, 0, UID, PortHandle, out tag);
            if (result == Ok)
                tag.State = TagState.Quiet;
            return result;
        }

        public static int ResetToReady(ref byte ComAdr, ref byte State, byte[] UID, ref byte ErrorCode, int PortHandle)
        {
            Tag tag = null;
            int result = UID == null ? Check(ComAdr, PortHandle) : Find(ComAdr, State, UID, PortHandle, out tag);
            if (result != Ok)
                return result;
            foreach (Tag t in tags.Where(t => UID == null || t == tag))
                t.State = TagState.Ready;
            ErrorCode = 0;
            return Ok;
        }

        public static int SetScanMode(ref byte ComAdr, byte[] Param, int PortHandle)
        {
            int result = Check(ComAdr, PortHandle);
            if (result == Ok)
                scanParam = Param.Take(11).ToArray();
            return result;
        }

        public static int GetScanModeStatus(ref byte ComAdr, byte[] Param, int PortHandle)
        {
            int result = Check(ComAdr, PortHandle);
            if (result == Ok)
                Array.Copy(scanParam, Param, 11);
            return result;
        }

        // The mark that byte markIndex chooses: bit k the k-th preset, 0x80 the character in the next byte.
        private static byte[] Mark(int markIndex, byte[][] presets)
        {
            byte bits = scanParam[markIndex];
            if ((bits & 0x80) != 0)
                return new byte[] { scanParam[markIndex + 1] };
            for (int k = 0; k < presets.Length; k++)
                if ((bits & (1 << k)) != 0)
                    return presets[k];
            return new byte[0];
        }

        public static int ReadScanModeData(byte[] Data, ref int DataLen, int PortHandle)
        {
            if (!openPorts.Contains(PortHandle))
                return InvalidHandle;
            List<Tag> found = rfOn ? Answering(0, false).ToList() : new List<Tag>();
            if (scanParam[0] != 1 || found.Count == 0)
                return 1;
            List<byte> output = new List<byte>();
            foreach (Tag tag in found)
            {
                List<byte[]> fields = new List<byte[]>();
                if ((scanParam[1] & 1) != 0)
                    fields.Add(new byte[] { address });
                if ((scanParam[1] & 2) != 0)
                    fields.Add(tag.Uid);
                if ((scanParam[1] & 4) != 0)
                {
                    int first = Math.Min(scanParam[2], tag.BlockCount), last = Math.Min(scanParam[2] + scanParam[3], tag.BlockCount);
                    byte[] blocks = tag.Memory.Skip(first * tag.BlockSize).Take((last - first) * tag.BlockSize).ToArray();
                    fields.Add(blocks.Skip(scanParam[4]).Take(scanParam[5]).ToArray());
                }
                for (int i = 0; i < fields.Count; i++)
                {
                    if (i > 0)
                        output.AddRange(Mark(6, spaceMarks));
                    bool raw = (scanParam[1] & 0x10) != 0;
                    output.AddRange(raw ? fields[i] : System.Text.Encoding.ASCII.GetBytes(string.Concat(fields[i].Select(b => b.ToString("X2")))));
                }
                output.AddRange(Mark(8, endMarks));
            }
            DataLen = Math.Min(output.Count, Data.Length);
            output.CopyTo(0, Data, 0, DataLen);
            return Ok;
        }

        // Customized block length: block k is bytes k*L .. k*L+L-1 of the tag memory.
        private static int FindUserBlocks(byte ComAdr, byte State, byte[] UID, int BlockNum, int BlockCount, ref byte ErrorCode, int PortHandle, out Tag tag)
        {
            int result = Find(ComAdr, State, UID, PortHandle, out tag);
            if (result != Ok)
                return result;
            if ((State & 0xF6) != 0xA0)
                return DataRange;
            if (BlockCount < 1 || (BlockNum + BlockCount) * userBlockLength > tag.Memory.Length)
                return Error(ref ErrorCode, NoBlock);
            ErrorCode = 0;
            return Ok;
        }

        private static bool UserBlockLocked(Tag tag, int block)
        {
            int start = block * userBlockLength, end = start + userBlockLength - 1;
            return tag.Locked[start / tag.BlockSize] || tag.Locked[end / tag.BlockSize];
        }

        public static int CustomizedReadSingleBlock(ref byte ComAdr, ref byte State, byte[] UID, byte BlockNum, byte[] Data, ref byte ErrorCode, int PortHandle)
        {
            byte[] block = new byte[userBlockLength + 1];
            int result = CustomizedReadMultipleBlock(ref ComAdr, ref State, UID, BlockNum, 1, block, ref ErrorCode, PortHandle);
            Array.Copy(block, Data, Math.Min(block.Length, Data.Length));
            return result;
        }

        public static int CustomizedWriteSingleBlock(ref byte ComAdr, ref byte State, byte[] UID, byte BlockNum, byte[] Data, byte BlockLen, ref byte ErrorCode, int PortHandle)
        {
            Tag tag;
            int result = FindUserBlocks(ComAdr, State, UID, BlockNum, 1, ref ErrorCode, PortHandle, out tag);
            if (result != Ok)
                return result;
            if (BlockLen != userBlockLength || Data.Length < BlockLen)
                return LengthError;
            if (UserBlockLocked(tag, BlockNum))
                return Error(ref ErrorCode, LockedNoWrite);
            Array.Copy(Data, 0, tag.Memory, BlockNum * BlockLen, BlockLen);
            return Ok;
        }

        public static int CustomizedReadMultipleBlock(ref byte ComAdr, ref byte State, byte[] UID, byte BlockNum, byte BlockCount, byte[] Data, ref byte ErrorCode, int PortHandle)
        {
            Tag tag;
            int result = FindUserBlocks(ComAdr, State, UID, BlockNum, BlockCount, ref ErrorCode, PortHandle, out tag);
            if (result != Ok)
                return result;
            int length = userBlockLength + 1;
            if (Data.Length < BlockCount * length)
                return LengthError;
            for (int i = 0; i < BlockCount; i++)
            {
                Data[i * length] = (byte)(UserBlockLocked(tag, BlockNum + i) ? 1 : 0);
                Array.Copy(tag.Memory, (BlockNum + i) * userBlockLength, Data, i * length + 1, userBlockLength);
            }
            return Ok;
        }

        // Applies ISO 15693 command CmdCode to the non-addressed tag and gives its answer.
        private static int Transparent(byte ComAdr, byte CmdCode, byte ParaLen, byte[] Para, ref byte ResLen, byte[] ResBuf, ref byte ErrorCode, int PortHandle)
        {
            Tag tag;
            int result = Find(ComAdr, 1, null, PortHandle, out tag);
            if (result != Ok)
                return result;
            if (Para.Length < ParaLen)
                return LengthError;
            List<byte> answer = new List<byte> { 0x00 };
            if (CmdCode == 0x20 || CmdCode == 0x21)
            {
                if (ParaLen < 1 || (CmdCode == 0x21 && ParaLen != 1 + tag.BlockSize))
                    return LengthError;
                if (Para[0] >= tag.BlockCount)
                    return Error(ref ErrorCode, NoBlock);
                if (CmdCode == 0x20)
                    answer.AddRange(tag.Memory.Skip(Para[0] * tag.BlockSize).Take(tag.BlockSize));
                else if (tag.Locked[Para[0]])
                    return Error(ref ErrorCode, LockedNoWrite);
                else
                    Array.Copy(Para, 1, tag.Memory, Para[0] * tag.BlockSize, tag.BlockSize);
            }
            else if (CmdCode == 0x2B)
            {
                answer.Add(0x0F);
                answer.AddRange(tag.Uid);
                answer.AddRange(new byte[] { tag.Dsfid, tag.Afi, (byte)(tag.BlockCount - 1), (byte)(tag.BlockSize - 1), tag.ICReference });
            }
            else
            {
                return Error(ref ErrorCode, NotSupported);
            }
            answer.CopyTo(ResBuf);
            ResLen = (byte)answer.Count;
            ErrorCode = 0;
            return Ok;
        }

        public static int TransparentRead(ref byte ComAdr, byte CmdCode, byte ParaLen, byte[] Para, ref byte ResLen, byte[] ResBuf, ref byte ErrorCode, int PortHandle)
        {
            return Transparent(ComAdr, CmdCode, ParaLen, Para, ref ResLen, ResBuf, ref ErrorCode, PortHandle);
        }

        public static int TransparentWrite(ref byte ComAdr, byte[] ID, byte CmdCode, byte ParaLen, byte[] Para, ref byte ResLen, byte[] ResBuf, ref byte ErrorCode, int PortHandle)
        {
            if (ID == null || ID.Length != 4)
                return LengthError;
            return Transparent(ComAdr, CmdCode, ParaLen, Para, ref ResLen, ResBuf, ref ErrorCode, PortHandle);
        }

        public static int TransparentCustomizedCmd(ref byte ComAdr, byte[] ResponseTime, byte CmdCode, byte ParaLen, byte[] Para, ref byte ResLen, byte[] ResBuf, ref byte ErrorCode, int PortHandle)
        {
            if (ResponseTime == null || ResponseTime.Length != 2)
                return LengthError;
            return Transparent(ComAdr, CmdCode, ParaLen, Para, ref ResLen, ResBuf, ref ErrorCode, PortHandle);
        }
    }
}
