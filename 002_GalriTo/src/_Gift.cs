/*
 * Declares the managed view of a dual COM interface that the runtime binds to an external
 * component; none of its members has a managed body, so the CLR forwards every call to the COM
 * object behind it. Most members are parameterless getters that return values as BSTR strings. The
 * rest are bool checks, calls that return VARIANTs, and a few calls that take strings by
 * reference. Early-bound callers reach members through vtable slots taken from declaration order,
 * while late-bound callers use each DispId, so both must match the component's type library.
 */
namespace GalriTo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport plus this Guid tells the runtime that the interface is defined in COM under that
    /// IID. The Guid must equal the component's IID, or casting the COM object to this interface
    /// fails with InvalidCastException. FDual makes it reachable through both vtable and IDispatch,
    /// FHidden keeps it out of type-library browsers, and FNonExtensible fixes the dispatch set at
    /// these members.
    /// </summary>
    [ComImport, Guid("7ABA8397-D246-4970-86D9-B9B2CEAF2660"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Gift
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime says the runtime supplies the body by routing
        /// the call to the COM object; every member repeats this pair, and the order of the
        /// attributes on a line has no effect. The DispId is the identifier IDispatch callers pass
        /// to Invoke, not a slot index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030035)]
        string GetTroutD();
        [DispId(0x60030036), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetAuth();
        [DispId(0x60030037), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetRespCode();
        /// <summary>
        /// A bool in a COM interface marshals as VARIANT_BOOL by default, so any nonzero value from
        /// the component becomes true and zero becomes false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030038)]
        bool GetCaptured();
        /// <summary>
        /// Counts and totals come back as strings rather than numbers, and no conversion happens on
        /// this side. Callers must parse them and cope with whatever format or empty value the
        /// component returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030039)]
        string GetPointsCount();
        [DispId(0x6003003a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetPointsTotalAmount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003003b)]
        string GetSaleCount();
        [DispId(0x6003003c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetSaleTotalAmount();
        [DispId(0x6003003d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetTIM();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003003e)]
        string GetTipCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003003f)]
        string GetTipTotalAmount();
        [DispId(0x60030040), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetTransDateTime();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030041)]
        string GetUpdateData();
        [DispId(0x60030042), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetVoidBalance();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030043)]
        string GetVoidCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030044)]
        string GetVoidTotalAmount();
        /// <summary>
        /// Because slots follow declaration order, inserting, removing or reordering any member
        /// here shifts every later slot. Early-bound calls would then land on the wrong method even
        /// though the DispIds still look correct.
        /// </summary>
        [DispId(0x60030045), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetActivationCount();
        [DispId(0x60030046), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetActivationTotalAmount();
        [DispId(0x60030047), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetAddPointsCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030048)]
        string GetAddPointsTotalAmount();
        [DispId(0x60030049), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetAddValueCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003004a)]
        string GetAddValueTotalAmount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003004b)]
        string GetAmountDue();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003004c)]
        string GetAuthAmount();
        [DispId(0x6003004d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetBalanceTransferCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003004e)]
        string GetBalanceTransferTotalAmount();
        [DispId(0x6003004f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetCashBack();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030050)]
        string GetCreditCount();
        [DispId(0x60030051), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetCreditTotalAmount();
        [DispId(0x60030052), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetExp();
        [DispId(0x60030053), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetRefNumber();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030054)]
        string GetResult();
        [DispId(0x60030055), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetRet();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030056)]
        string GetTI();
        [DispId(0x60030057), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetTicket();
        [DispId(0x60030058), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetTransNum();
        [DispId(0x60030059), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetGiftCardIssuer();
        [DispId(0x6003005a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetGiftPin();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003005b)]
        string GetMiscMessage();
        [DispId(0x6003005c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetPointsBalance();
        [DispId(0x6003005d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetPreAuthCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003005e)]
        string GetPreAuthAmount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003005f)]
        string GetPostAuthCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030060)]
        string GetPostAuthAmount();
        [DispId(0x60030061), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetIssuanceCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030062)]
        string GetIssuanceTotalAmount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030063)]
        string GetDeactivateCount();
        [DispId(0x60030064), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetDeactivateTotalAmount();
        [DispId(0x60030065), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetBalanceMergeCount();
        [DispId(0x60030066), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetBalanceMergeTotalAmount();
        [DispId(0x60030067), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetBalanceAdjustCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030068)]
        string GetBalanceAdjustTotalAmount();
        [DispId(0x60030069), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetReportLostStolenCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003006a)]
        string GetReportLostStolenTotalAmount();
        [DispId(0x6003006b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetCashoutCount();
        [DispId(0x6003006c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetCashoutTotalAmount();
        [DispId(0x6003006d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetReactivateCount();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003006e)]
        string GetReactivateTotalAmount();
        /// <summary>
        /// An object return is marshaled from a VARIANT, so the managed type of the result depends
        /// on what the component stores in it; test the runtime type before casting. The same holds
        /// for the next three getters and for Send, Cancel and DeleteUserFiles.
        /// </summary>
        [DispId(0x6003006f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object GetTerminationstatus();
        [DispId(0x60030070), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object GetTransamount();
        [DispId(0x60030071), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object GetPaymentmedia();
        [DispId(0x60030072), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object GetResponseText();
        /// <summary>
        /// The checks are done entirely by the component and only the outcome crosses the boundary;
        /// what each one examines is decided on the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030073)]
        bool VerifyMerchantNumber();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030074)]
        bool VerifyProcessor();
        /// <summary>
        /// FileType is passed by reference with In and Out, so a value the component writes back
        /// replaces the caller's variable. Optional with DefaultParameterValue lets C# callers omit
        /// it, in which case FileType.TTYPE_INP is sent. DispIds here are not consecutive; they
        /// need only be unique and match the type library, so never renumber them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030075)]
        object Send([In, Out, Optional, DefaultParameterValue(FileType.TTYPE_INP)] ref FileType FileType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030077)]
        object Cancel();
        [DispId(0x60030078), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object DeleteUserFiles();
        /// <summary>
        /// CardNumber travels as a BSTR by reference, so the component may overwrite the caller's
        /// string. It is Optional but has no DefaultParameterValue, unlike Send's argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030079)]
        string GetGiftCardType([In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string CardNumber);
        [DispId(0x6003007a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetErrorCode();
        [DispId(0x6003007b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetErrorDesc();
        /// <summary>
        /// Data is not optional, so every call must supply it. C# lets callers of a ComImport
        /// interface omit the ref keyword and pass a plain value, but then any text the component
        /// writes back lands in a temporary and is lost.
        /// </summary>
        [DispId(0x6003007c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short GetParseData([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Data);
        [DispId(0x6003007d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetXMLResponse();
        /// <summary>
        /// VerifyAmount and VerifyAmount2 take no arguments, so whatever they check must already be
        /// held by the component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003007e)]
        bool VerifyAmount();
        [DispId(0x6003007f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool VerifyAmount2();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030080)]
        bool VerifyGiftCard([In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string CardNumber);
        [DispId(0x60030081), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ValidCardLength([In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string CardNumber);
        /// <summary>
        /// Returns only the component's answer as a VARIANT_BOOL; nothing on the managed side
        /// checks the file system.
        /// </summary>
        [DispId(0x60030082), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PccSysExists();
        /// <summary>
        /// No member sets PreserveSig, so the HRESULT of every call, including this void one, is
        /// checked by the runtime. A failing HRESULT is thrown as a COMException or a mapped
        /// exception type instead of being returned.
        /// </summary>
        [DispId(0x60030083), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003008a)]
        bool Abort();
        [DispId(0x6003008b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ValidDate();
        [DispId(0x6003008c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool VerifyExpDate();
        /// <summary>
        /// Like the count and total getters, the balance comes back as a string and has to be
        /// parsed by the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003008d)]
        string GetGiftCardBalance();
        /// <summary>
        /// CardIssuer is a required by-reference BSTR, so the component can replace the caller's
        /// value while it answers the check.
        /// </summary>
        [DispId(0x6003008e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ValidIssuer([In, Out, MarshalAs(UnmanagedType.BStr)] ref string CardIssuer);
        /// <summary>
        /// Returns as a string the request text the component builds, which pairs with
        /// GetXMLResponse when a caller needs both sides of an exchange.
        /// </summary>
        [DispId(0x60030092), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetXMLRequest();
        /// <summary>
        /// All four certificate strings are marshaled as BSTRs by reference and none is optional,
        /// so each call must supply all four. Any of them may come back changed. Callers that omit
        /// ref on this ComImport method pass temporaries, which discard anything written back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030093)]
        object SetSSLCertificate([In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateLocation, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateIssuedBy, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateSerialNumber);
    }
}
