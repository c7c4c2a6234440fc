using System;

// Serial line signals as the Mono serial helper reports and sets them.
[Flags]
internal enum PortSettings
{
    None = 0,
    Cd = 1,
    Cts = 2,
    Dsr = 4,
    Dtr = 8,
    Rts = 16
}

// Two-bit control modes held in the serial device control block.
internal enum RtsControlMode
{
    Disable = 0,
    Enable = 1,
    Handshake = 2,
    Toggle = 3
}

internal enum DtrControlMode
{
    Disable = 0,
    Enable = 1,
    Handshake = 2
}

// Arguments of the Windows CreateFile call that opens a serial device.
[Flags]
internal enum FileAccessFlags : uint
{
    GENERIC_READ = 0x80000000,
    GENERIC_WRITE = 0x40000000
}

[Flags]
internal enum FileShareMode : uint
{
    None = 0,
    FILE_SHARE_READ = 1,
    FILE_SHARE_WRITE = 2
}

internal enum CreationDisposition : uint
{
    CREATE_NEW = 1,
    CREATE_ALWAYS = 2,
    OPEN_EXISTING = 3,
    OPEN_ALWAYS = 4,
    TRUNCATE_EXISTING = 5
}

[Flags]
internal enum FileFlags : uint
{
    None = 0,
    FILE_FLAG_OVERLAPPED = 0x40000000
}
