/*
 * Declares a COM interface that the runtime binds to an unmanaged component, so managed code can
 * call its members directly or by dispatch ID. The InternalCall attributes mean the methods have
 * no C# bodies, and COM interop supplies each call. Parameters and return values cross the
 * boundary as the MarshalAs attributes state: BSTR strings, IDispatch and VARIANT objects, and
 * CURRENCY amounts. The operations return bool, and separate getters return int, string and
 * decimal values.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace GalriTo
{
    /// <summary>
    /// ComImport ties this interface to the existing COM type with this Guid, and the flags must
    /// match its type library. The interface is dual and the order of members sets the vtable
    /// slots, so reordering, inserting or removing a member misdirects calls.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)
    , Guid("A09C6CE0-362C-43FD-9899-CC3CCB370746")]
    public interface _OffLine
    {
        /// <summary>
        /// CallBack crosses as an IDispatch pointer passed by ref in both directions, so the
        /// component may replace the caller's reference.
        /// </summary>
        [DispId(1610809353)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Connect([MarshalAs(UnmanagedType.IDispatch), In, Out] ref object CallBack);

        [DispId(1610809354)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Disconnect();

        /// <summary>
        /// BCHFile is Optional and In/Out, so callers that honour optional parameters may leave it
        /// out, and the component may overwrite the caller's string on return.
        /// </summary>
        [DispId(1610809355)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ProcessFile([MarshalAs(UnmanagedType.BStr), In, Out, Optional] ref string BCHFile);

        [DispId(1610809356)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetErrorCode();

        [DispId(1610809357)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetErrorDesc();

        [DispId(1610809358)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool GetTotals([MarshalAs(UnmanagedType.BStr), In, Out, Optional] ref string BCHFile);

        [DispId(1610809359)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetCard();

        [DispId(1610809360)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetItem();

        [DispId(1610809361)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetCount();

        [DispId(1610809362)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetRecords();

        /// <summary>
        /// CURRENCY is a 64-bit integer scaled by 10,000, so the decimal keeps four fractional
        /// digits: a raw 1234500 arrives as 123.45.
        /// </summary>
        [DispId(1610809363)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Currency)]
        decimal GetBalance();

        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetExpDate();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTransType();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAmount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTicket();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809368)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAppCode();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809369)]
        int GetIndex();

        /// <summary>
        /// Late-bound callers use these DispIds, so each one must equal the component's. The
        /// sequence goes from 1610809370 to 1610809372.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809370)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetBchFile();

        /// <summary>
        /// Record crosses as a VARIANT in both directions, so the object the caller holds
        /// afterwards may differ from the one it passed in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809372)]
        bool GetRecord([MarshalAs(UnmanagedType.Struct), In, Out] ref object Record, [MarshalAs(UnmanagedType.BStr), In, Out, Optional] ref string BCHFile);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809373)]
        bool UpdateRecord([MarshalAs(UnmanagedType.Struct), In, Out] ref object Record, [MarshalAs(UnmanagedType.BStr), In, Out, Optional] ref string BCHFile);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809374)]
        bool EraseFile([MarshalAs(UnmanagedType.BStr), In, Out, Optional] ref string BCHFile);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809375)]
        bool Compact([MarshalAs(UnmanagedType.BStr), In, Out, Optional] ref string BCHFile);

        /// <summary>
        /// All four certificate strings are In/Out by ref, and the result comes back as a VARIANT
        /// unpacked into object.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(1610809376)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        object SetSSLCertificate([MarshalAs(UnmanagedType.BStr), In, Out] ref string CertificateName, [MarshalAs(UnmanagedType.BStr), In, Out] ref string CertificateLocation, [MarshalAs(UnmanagedType.BStr), In, Out] ref string CertificateIssuedBy, [MarshalAs(UnmanagedType.BStr), In, Out] ref string CertificateSerialNumber);
    }
}
