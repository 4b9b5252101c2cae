/*
 * Declares the managed view of a COM component: two error records, a set of numbered enumerations,
 * and two dispatch-capable interfaces whose calls the runtime forwards to the underlying COM
 * object. None of these members contains logic. Each one exists to match a native layout, a
 * dispatch identifier or a numeric value that the component uses. Strings cross the boundary as
 * BSTRs and loosely typed results cross as VARIANTs, which appear in C# as string and object. The
 * bindings are matched by position, identifier and value, so changing a field order, method order,
 * DispId or enum number compiles cleanly but can break interop at run time.
 */
namespace GalriTo {
    /// <summary>
    /// Error record passed by value across the COM boundary. Sequential layout keeps the fields in
    /// declaration order, and Pack=4 caps their alignment at four bytes. The int-sized Type
    /// therefore comes first, followed by the three string pointers. Reordering or inserting a
    /// field shifts every later offset that native code reads.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("3495F1E6-5CB0-497F-BEC4-8B6B94162856")]
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    public struct RespError {
        
        /// <summary>
        /// Takes RespErrType values. A default-constructed struct holds 0, which is RESP_ERR_CLR.
        /// </summary>
        public RespErrType Type;
        
        /// <summary>
        /// Marshalled as a BSTR, so native code sees a length-prefixed wide-character string
        /// pointer. A null string crosses as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Reason;
        
        /// <summary>
        /// Also a BSTR. Like Reason, it is null in a default-constructed struct, so readers should
        /// check it before use.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Line;
        
        /// <summary>
        /// Same BSTR marshalling as Reason and Line. It is the last field, so appending a field
        /// after it leaves the earlier offsets unchanged.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Source;
    }

    /// <summary>
    /// Same shape and packing as RespError, differing only in the enum type of its first field.
    /// Both enums are int-sized, so the two records have identical size and field offsets.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("135E35C3-6A76-44F7-ABAF-FF186DDF121E")]
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    public struct TranError {
        
        /// <summary>
        /// Takes TranErrType values. A default-constructed struct holds TRAN_ERR_CLR.
        /// </summary>
        public TranErrType Type;
        
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Reason;
        
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Line;
        
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Source;
    }

    /// <summary>
    /// Values 0 through 8 share both numbers and name suffixes with TranErrType, so for those codes
    /// a cast through int converts one to the other. For example,
    /// (TranErrType)(int)RespErrType.RESP_ERR_INVALID_USER gives TRAN_ERR_INVALID_USER, because
    /// both are 6. Value 9 exists only here, and casting it gives an unnamed TranErrType value.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B77D878D-3D81-4F47-88A7-B055306F7F46")]
    public enum RespErrType {
        
        RESP_ERR_CLR = 0,
        
        RESP_ERR_FILE_NOTFOUND = 1,
        
        RESP_ERR_FILE_INVALID = 2,
        
        RESP_ERR_FILE_OPENFAIL = 3,
        
        RESP_ERR_FILE_WRITEFAIL = 4,
        
        RESP_ERR_XML_LOAD_INCPLT = 5,
        
        RESP_ERR_INVALID_USER = 6,
        
        RESP_ERR_INVALID_ACTION = 7,
        
        RESP_ERR_INVALID_RESPTYPE = 8,
        
        RESP_ERR_GENERAL_ERROR = 9,
    }

    /// <summary>
    /// Parallel to RespErrType but without a value 9. Its explicit numbers must stay aligned with
    /// those of RespErrType for cross-casting to keep working.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("18427310-738C-427F-A014-42770CC163B6")]
    public enum TranErrType {
        
        TRAN_ERR_CLR = 0,
        
        TRAN_ERR_FILE_NOTFOUND = 1,
        
        TRAN_ERR_FILE_INVALID = 2,
        
        TRAN_ERR_FILE_OPENFAIL = 3,
        
        TRAN_ERR_FILE_WRITEFAIL = 4,
        
        TRAN_ERR_XML_LOAD_INCPLT = 5,
        
        TRAN_ERR_INVALID_USER = 6,
        
        TRAN_ERR_INVALID_ACTION = 7,
        
        TRAN_ERR_INVALID_RESPTYPE = 8,
    }

    /// <summary>
    /// The numbering skips 2, so this enum is not a contiguous range. (TRespType)2 is a value with
    /// no name, and Enum.IsDefined returns false for it. Loops or range checks over 0 to 3 must
    /// allow for that gap.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("26282E6C-9B53-480A-8BB9-2981F78BFCBD")]
    public enum TRespType {
        
        TRESP_CLR = 0,

        TRESP_INP = 1,

        TRESP_XML = 3,
    }

    /// <summary>
    /// Every member carries an explicit number from 0 to 3. Reordering the lines is harmless, but
    /// changing a number changes the integer that any interop call carries for that member.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("839AA20D-2086-4159-BE90-757F64A60241")]
    public enum TxnMethodType {
        
        TM_DLL_FILE = 0,
        
        TM_COM = 1,
        
        TM_GUI = 2,
        
        TM_DLL_TCP = 3,
    }

    /// <summary>
    /// Zero is TTYPE_CLR, the value an unassigned field or a default struct of this type holds.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("5E25BE49-0CC6-4BD3-97D3-A00DF5CD0A0E")]
    public enum RespFileType {
        
        TTYPE_CLR = 0,
        
        TTYPE_OUT = 1,
        
        TTYPE_OUX = 2,
    }

    /// <summary>
    /// Contiguous values 0 to 5. Because the numbers are implicit in order only by coincidence of
    /// being written explicitly, keep them explicit when adding members.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("A1165DE2-A604-4B9B-A257-31325270A404")]
    public enum ServicesType {
        
        MICR = 0,
        
        COD = 1,
        
        DL = 2,
        
        DI = 3,
        
        SPS = 4,
        
        ECA = 5,
    }

    /// <summary>
    /// Contiguous explicit values 0 to 3, with PROC as the default.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B5DEF3B9-ACCD-49F4-AE2C-71DE5BC299B7")]
    public enum Status {
        
        PROC = 0,
        
        BTOUT = 1,
        
        RTOUT = 2,
        
        RECL = 3,
    }

    /// <summary>
    /// The mixed-case name Batchinp sits among upper-case names. Enum.Parse must match that exact
    /// case unless it is asked to ignore case.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C3F34989-4665-4A97-9B38-00BBCAD9607D")]
    public enum SysStat {
        
        NORUN = 0,
        
        Batchinp = 1,
        
        BAKUP = 2,
        
        RUNOK = 3,
    }

    /// <summary>
    /// Imports an existing COM interface rather than defining a new one. ComImport and the GUID
    /// tell the runtime to query the COM object for this interface. With no InterfaceType
    /// attribute, the interface is treated as dual, so early-bound calls use vtable slots in
    /// declaration order. Method order here must therefore match the native interface, while the
    /// DispIds serve late-bound calls. The DispId sequence has gaps (after 1610809407 the next is
    /// 1610809409), so identifiers cannot be inferred from position.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    [System.Runtime.InteropServices.GuidAttribute("E3F84DA8-C6F5-4A9E-8C72-24F52C63732B")]
    public interface _Batch {
        
        /// <summary>
        /// InternalCall gives the method no managed body. The runtime forwards each call to the COM
        /// object, and a failure HRESULT surfaces as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809387)]
        void Refresh();
        
        /// <summary>
        /// The count comes back as BSTR text, not as a number. Callers that need arithmetic must
        /// parse it, for example with int.Parse, and handle empty or non-numeric text themselves.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809388)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetItemCount();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809389)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetBatches();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809390)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetRespCode();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809391)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetBalance();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809392)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetStatus();
        
        /// <summary>
        /// A bool on a COM interface without MarshalAs is marshalled as VARIANT_BOOL, where -1
        /// means true and 0 means false. The runtime converts it to a managed bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809393)]
        bool GetProcessed();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809394)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetBatchNumber();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809395)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetResult();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809396)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetErrorDesc();
        
        /// <summary>
        /// Returns a plain int rather than one of the error enums above. Cast it to one of them
        /// only where the values are known to match.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809397)]
        int GetErrorCode();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809398)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetXMLRequest();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809399)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetMerchantNumber();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809400)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetProcessor();
        
        /// <summary>
        /// Like GetItemCount, this count is returned as text and must be parsed before any numeric
        /// use.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809401)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetRecordCount();
        
        /// <summary>
        /// UnmanagedType.Struct on an object return means a VARIANT. The managed object's runtime
        /// type follows the variant tag the component sets, so callers should test the type before
        /// casting.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809402)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetTerminationstatus();
        
        /// <summary>
        /// Optional lets late-bound callers omit Record. Because Record is passed by ref, the
        /// component may overwrite the caller's variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809403)]
        bool GetAccepted([System.Runtime.InteropServices.Optional] ref short Record);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809404)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetSettleNumber();
        
        /// <summary>
        /// Returned as a VARIANT-backed object like GetTerminationstatus, so the amount's numeric
        /// type is decided by the component, not here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809405)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetSettleAmount();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809406)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetXMLResponse();
        
        /// <summary>
        /// Also returns a VARIANT. Its type and content are set by the component, so inspect it
        /// before treating it as a status or count.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809407)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object DeleteUserFiles();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809409)]
        bool PccSysExists();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809414)]
        void Clear();

        /// <summary>
        /// When the argument is omitted it defaults to FileType.TTYPE_INP. The parameter is ref, so
        /// the component can write back to it, and C# allows passing a plain value to a ref
        /// parameter on a COM-imported interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809417)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object Send([System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValue(GalriTo.FileType.TTYPE_INP)] ref FileType FileType);
        
        /// <summary>
        /// Index is a 16-bit short, so values above 32767 cannot be passed. It is passed by ref, so
        /// the callee may change the caller's variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809418)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetSystemInfo(ref short Index);
        
        /// <summary>
        /// Returns a short, matching the width of the Index parameter of GetSystemInfo.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809419)]
        short GetNumberIndexs();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809421)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetMerchantInfo();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809423)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetFileExt();
    }

    /// <summary>
    /// Uses the same import pattern as _Batch, with its own GUID. Its DispIds run without gaps from
    /// 1610809347 to 1610809357, and declaration order still defines the vtable slots for
    /// early-bound calls.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    [System.Runtime.InteropServices.GuidAttribute("F39026B3-2C6F-4925-851F-06B0C7C9AD58")]
    public interface _AuthReport {
        
        /// <summary>
        /// GetIndex returns int, while GetReportCount and GetReportRecord use short, whose maximum
        /// is 32767. Code that moves a value between them must check the range first.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        int GetIndex();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        short GetReportCount();
        
        /// <summary>
        /// Record is passed by ref, so the callee may change the caller's variable as well as
        /// returning a short result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        short GetReportRecord(ref short Record);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetReportCard();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetReportItem();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetReportIssuer();
        
        /// <summary>
        /// The expiry date arrives as BSTR text, with no date typing applied at this boundary.
        /// Parsing its format is left to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetReportExpDate();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809354)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetReportTransType();
        
        /// <summary>
        /// The amount is text as well, so converting it to decimal requires parsing and a choice of
        /// culture by the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809355)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetReportAmount();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809356)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetReportTransNumber();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809357)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetReportAppCode();
    }
}
