/*
 * Names two communication modes: File_Transfer is 0, TCPIP is 1.
 */
using System;
using System.Runtime.InteropServices;

namespace GalriTo
{
    [Guid("48C3FD64-1033-4C19-8826-E530C7CF0A9C")]
    public enum CommMethod
    {
        File_Transfer,
        TCPIP
    }
}
