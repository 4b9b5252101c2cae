/*
 * Lists seven file types used by Send; TTYPE_CLR is 0, and TTYPE_INP, value 1, is Send's default.
 */
using System;
using System.Runtime.InteropServices;

namespace GalriTo
{
    [Guid("2A892376-5059-4198-9514-B2121B0C34D8")]
    public enum FileType
    {
        TTYPE_BCH = 5,
        TTYPE_CLR = 0,
        TTYPE_DUP = 6,
        TTYPE_INF = 4,
        TTYPE_INP = 1,
        TTYPE_PRO = 2,
        TTYPE_XML = 3
    }
}
