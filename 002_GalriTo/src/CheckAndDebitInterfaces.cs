/*
 * Declares two COM dual interfaces, _Check and _Debit, through which managed code calls an
 * external COM component after casting one of its objects to them. Every member is a call into
 * that component. String results come back as BSTRs that the marshaler turns into managed strings,
 * object results come back as VARIANTs, and ref strings are copied in and back out. No state is
 * kept on the managed side, because whatever the getters report lives in the COM object. Both
 * interfaces use the FileType enum for the Send argument.
 */
using System.Runtime.InteropServices;

namespace GalriTo
{
    /// <summary>
    /// ComImport means there is no implementation here. When code casts a COM object to _Check, the
    /// runtime queries that object for this GUID, and the cast throws InvalidCastException if the
    /// object does not support it. With no InterfaceType attribute the interface is dual, so calls
    /// bind through vtable slots in declaration order. Reordering, adding or removing members would
    /// call the wrong slot.
    /// </summary>
    [ComImport]
    [Guid("C21228E7-1CF7-4593-88C2-A414C74D65CC")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Check
    {
        /// <summary>
        /// The DispId must match the dispatch number the component assigns to this member for
        /// late-bound callers. The same numbers reappear in _Debit without conflict, because
        /// dispatch IDs are scoped to a single interface.
        /// </summary>
        [DispId(1610809398)]
        void Refresh();

        /// <summary>
        /// BStr return marshaling makes the runtime convert the returned BSTR into a managed string
        /// and free the native copy. A null BSTR arrives as null.
        /// </summary>
        [DispId(1610809399)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTroutD();

        [DispId(1610809400)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetRespCode();

        [DispId(1610809401)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetResult();

        [DispId(1610809402)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetReference();

        [DispId(1610809403)]
        bool GetApproved();

        [DispId(1610809404)]
        bool GetCaptured();

        [DispId(1610809405)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAuth();

        [DispId(1610809406)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTraceID();

        [DispId(1610809407)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetImageStatus();

        [DispId(1610809408)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetResultCode();

        [DispId(1610809409)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTransNum();

        [DispId(1610809410)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetReturnCheckNote();

        [DispId(1610809411)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetReturnCheckFee();

        [DispId(1610809412)]
        int GetErrorCode();

        [DispId(1610809413)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetErrorDesc();

        [DispId(1610809414)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetXMLRequest();

        /// <summary>
        /// UnmanagedType.Struct on an object return means the value is a VARIANT. The caller
        /// receives whatever boxed type the component puts in it, with an empty VARIANT arriving as
        /// null, so it must check the type before casting.
        /// </summary>
        [DispId(1610809415)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetTerminationstatus();

        [DispId(1610809416)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetTransamount();

        [DispId(1610809417)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetPaymentmedia();

        [DispId(1610809418)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetResponseText();

        [DispId(1610809419)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetXMLResponse();

        [DispId(1610809421)]
        bool VerifyAmount();

        /// <summary>
        /// FileType is passed by reference and the call may change it. Because the interface is
        /// COM-imported, C# callers can leave the argument out, and TTYPE_INP is then sent.
        /// </summary>
        [DispId(1610809422)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Send([In, Out, Optional, DefaultParameterValue(FileType.TTYPE_INP)] ref FileType FileType);

        [DispId(1610809423)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Cancel();

        [DispId(1610809424)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object DeleteUserFiles();

        [DispId(1610809427)]
        void Clear();

        [DispId(1610809433)]
        bool PccSysExists();

        /// <summary>
        /// All four certificate strings are in/out BSTRs. The component may overwrite any of them,
        /// and the new values are copied back into the caller's variables when the call returns.
        /// </summary>
        [DispId(1610809436)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object SetSSLCertificate(
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateName,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateLocation,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateIssuedBy,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateSerialNumber);
    }

    /// <summary>
    /// _Debit follows the same marshaling rules as _Check but is a separate interface with its own
    /// GUID, so an object may support one, both or neither. Members with the same names as in
    /// _Check are distinct slots here and are not shared with it.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("9E88A241-A2DE-4F47-80CE-590D0765F56A")]
    public interface _Debit
    {
        [DispId(1610809387)]
        bool GetApproved();

        [DispId(1610809388)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTI();

        [DispId(1610809389)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetMSI();

        [DispId(1610809390)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTermFee();

        [DispId(1610809391)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTraceNum();

        [DispId(1610809392)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAvlBalance();

        [DispId(1610809393)]
        bool GetCaptured();

        [DispId(1610809394)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTroutD();

        [DispId(1610809395)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTransNum();

        [DispId(1610809396)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetEBTFoodBalance();

        [DispId(1610809397)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetEBTCashBalance();

        /// <summary>
        /// Unlike the string getters above, these amount and number getters return VARIANTs. The
        /// managed type of each result is set by the component, not by this declaration.
        /// </summary>
        [DispId(1610809398)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetAuthAmount();

        [DispId(1610809399)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetAmountDue();

        [DispId(1610809400)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetDCAvailBalance();

        [DispId(1610809401)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetTraceNumber();

        [DispId(1610809402)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetTransactionReferenceNumber();

        [DispId(1610809403)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetSurchargeAmount();

        [DispId(1610809404)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetTerminationstatus();

        [DispId(1610809405)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetTransamount();

        [DispId(1610809406)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetPaymentmedia();

        [DispId(1610809407)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetResponseText();

        [DispId(1610809408)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetErrorDesc();

        [DispId(1610809409)]
        int GetErrorCode();

        [DispId(1610809410)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object DeleteUserFiles();

        [DispId(1610809412)]
        bool PccSysExists();

        [DispId(1610809415)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object ClearVariables();

        [DispId(1610809416)]
        void Clear();

        [DispId(1610809417)]
        void UserControl_InitProperties();

        [DispId(1610809418)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetMerchantInfo();

        /// <summary>
        /// Here GetAuth and GetResult return VARIANTs, whereas the _Check members with the same
        /// names return strings, so code that handles both interfaces cannot treat their results
        /// alike.
        /// </summary>
        [DispId(1610809419)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetAuth();

        [DispId(1610809420)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetRefNumber();

        [DispId(1610809421)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetResult();

        [DispId(1610809422)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetXMLResponse();

        /// <summary>
        /// Same signature and default as _Check.Send, but it sits at a different DispId and vtable
        /// slot, so a call through one interface reaches only that interface's method.
        /// </summary>
        [DispId(1610809423)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Send([In, Out, Optional, DefaultParameterValue(FileType.TTYPE_INP)] ref FileType FileType);

        [DispId(1610809424)]
        bool VerifyAmount();

        [DispId(1610809427)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAuxRespCode();

        /// <summary>
        /// compareCSN is an in/out BSTR, so the component can rewrite the caller's string as well
        /// as returning a separate string result.
        /// </summary>
        [DispId(1610809428)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetPOSSequenceNumber([In, Out, MarshalAs(UnmanagedType.BStr)] ref string compareCSN);

        [DispId(1610809429)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetXMLRequest();

        /// <summary>
        /// Declared last, so it occupies the final vtable slot of _Debit. Any member inserted above
        /// it would shift its slot and break calls against the existing component.
        /// </summary>
        [DispId(1610809430)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object SetSSLCertificate(
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateName,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateLocation,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateIssuedBy,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateSerialNumber);
    }
}
